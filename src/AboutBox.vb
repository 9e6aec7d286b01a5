Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Formular initialisieren

        ' Titel von "Info über <Formulartitel>" (in Entwicklungsumgebung festgelegt) festlegen.
        ' Anwendungstitel über MyApplication-Klasse abrufen
        Dim ApplicationTitle As String
        ' An empty title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Info über {0}", ApplicationTitle)
        ' Informationen zur Anwendung initialisieren; stammen aus Assemblyinfo, dies könnte direkt hier stehen aber so ist es einfacher zu ändern
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelVersion.Text = Me.LabelVersion.Text.Remove(Me.LabelVersion.Text.Length - 2, 2)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    ''' <summary>
    ''' Esc closes the form as well, because this button is also the CancelButton with DialogResult
    ''' Cancel.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
