' Stand-in for Process.Start with a document, compiled into the program (src/ includes this file):
' Mono's runtime here does not hand a document to the desktop's opener (it reports "Access denied");
' this one hands it to xdg-open, as Windows hands it to the program registered for it. A missing
' document fails as it does on Windows.
Public Class Process
    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        If Not IO.File.Exists(fileName) Then Throw New ComponentModel.Win32Exception(2)
        Return System.Diagnostics.Process.Start("xdg-open", """" & fileName.Replace("\"c, "/"c) & """")
    End Function
End Class
