Imports System.IO
Imports Englisch_Vokabel_Lernprogramm.My
Imports Mono.Data.Sqlite

''' <summary>
''' Startet den Platzhalter für SQL Server Express einmal je Testlauf und legt für jeden Test eine
''' frische Vokabelliste.mdf aus dem Schema des Programms an.
''' </summary>
Public Module Umgebung
    Private Server As SqlExpress.SqlExpressServer

    Public Sub Beenden()
        SqlClient.SqlConnection.ClearAllPools()
        If Server IsNot Nothing Then Server.Beenden()
    End Sub

    Public Function Neue_Datenbank() As String
        If Server Is Nothing Then
            Server = New SqlExpress.SqlExpressServer()
            Server.Starten()
        End If
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "evl-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Ordner)
        Dim Datei As String = Path.Combine(Ordner, "Vokabelliste.mdf")
        SqlExpress.Datenbank.Erstellen(Datei, File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(Umgebung).Assembly.Location), "Vokabelliste.sql")))
        MySettings.Default.Datenbankpfad = Datei
        Return Datei
    End Function

    ''' <summary>Liest oder ändert die Datenbankdatei direkt, an Programm und Platzhalter vorbei.</summary>
    Public Function Sql(ByVal Datei As String, ByVal Befehl As String) As List(Of Object())
        Dim Ergebnis As New List(Of Object())
        Using Verbindung As New SqliteConnection("Data Source=" & Datei & ";Version=3;Default Timeout=30")
            Verbindung.Open()
            Using Cmd As SqliteCommand = Verbindung.CreateCommand()
                Cmd.CommandText = Befehl
                Using Leser As SqliteDataReader = Cmd.ExecuteReader()
                    While Leser.Read()
                        Dim Zeile(Leser.FieldCount - 1) As Object
                        Leser.GetValues(Zeile)
                        Ergebnis.Add(Zeile)
                    End While
                End Using
            End Using
        End Using
        Return Ergebnis
    End Function
End Module

''' <summary>Hilfen für Tests mit Datenbank.</summary>
Public Module Datenbankhilfen
    ''' <summary>Zeigt das Hauptfenster (Load) und verbindet wie der erste Timer_Tick.</summary>
    Public Function Verbundenes_Hauptfenster() As Form1
        Dim f As Form1 = MyProject.Forms.Form1
        f.Show()
        Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
        Return f
    End Function

    ''' <summary>Legt ein Wort an (Wortart 1) und gibt seine Vokabel_ID zurück.</summary>
    Public Function Wort(ByVal Datei As String, ByVal Englisch As String, ByVal Deutsch As String, ByVal Fach As Integer, Optional ByVal Tage_her As Integer = -1, Optional ByVal Wdh As Integer = 0) As Integer
        Dim Datum As String = If(Tage_her < 0, "NULL", "'" & Date.Now.AddDays(-Tage_her).ToString("yyyy-MM-dd HH:mm:ss") & ".000" & "'")
        Sql(Datei, "INSERT INTO Vokabeln (Englisch, Deutsch, Wortart_ID, Fach_En, Fach_De, Datum_letzte_Abfrage_En, Datum_letzte_Abfrage_De, Wdh_En, Wdh_De) VALUES ('" &
            Englisch & "', '" & Deutsch & "', 1, '" & Fach & "', '" & Fach & "', " & Datum & ", " & Datum & ", '" & Wdh & "', '" & Wdh & "')")
        Return CInt(Sql(Datei, "SELECT max(Vokabel_ID) FROM Vokabeln")(0)(0))
    End Function
End Module

''' <summary>Hilfen für die Abfrage im Hauptfenster.</summary>
Public Module Abfragehilfen
    ''' <summary>Das Textfeld einer Spalte (txtEng, txtDeu, txtFach, …) in Zeile 1 bis 10.</summary>
    Public Function Textfeld(ByVal f As Form1, ByVal Spalte As String, ByVal Zeile As Integer) As TextBox
        Return CType(f.Controls.Find(Spalte & Zeile, True)(0), TextBox)
    End Function

    ''' <summary>
    ''' Trägt zu jeder gezeigten Vorgabe die Antwort aus Lösungen ein, außer für die Wörter in Falsch.
    ''' </summary>
    Public Sub Antworten_eintragen(ByVal f As Form1, ByVal Lösungen As Dictionary(Of String, String), ParamArray Falsch() As String)
        Dim Vorgabe As String = If(f.cbDeutsch.Checked, "txtEng", "txtDeu")
        Dim Antwort As String = If(f.cbDeutsch.Checked, "txtDeu", "txtEng")
        For i As Integer = 1 To 10
            Dim Gezeigt As String = Textfeld(f, Vorgabe, i).Text
            If Gezeigt = "" Then Continue For
            Textfeld(f, Antwort, i).Text = If(Array.IndexOf(Falsch, Gezeigt) >= 0, "falsch", Lösungen(Gezeigt))
        Next
    End Sub
End Module

''' <summary>
''' Alle Tests teilen sich den Oberflächen-Thread und den Platzhalter; am Ende des Laufs werden die
''' Verbindungen geschlossen und der Platzhalter beendet.
''' </summary>
<CollectionDefinition("Programm")>
Public Class Programmsammlung
    Implements ICollectionFixture(Of Laufende)
End Class

Public Class Laufende
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Umgebung.Beenden()
    End Sub
End Class
