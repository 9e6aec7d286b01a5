Imports System.IO
Imports Englisch_Vokabel_Lernprogramm.My
Imports Mono.Data.Sqlite

''' <summary>
''' Startet den Platzhalter für SQL Server Express einmal je Testlauf und legt für jeden Test eine
''' frische Vokabelliste.mdf aus dem Schema des Programms an.
''' </summary>
Public Module Umgebung
    Private Server As SqlExpress.SqlExpressServer

    Public Function Neue_Datenbank() As String
        If Server Is Nothing Then
            Server = New SqlExpress.SqlExpressServer()
            Server.Starten()
        End If
        Dim Ordner As String = Path.Combine(Path.GetTempPath(), "evl-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Ordner)
        Dim Datei As String = Path.Combine(Ordner, "Vokabelliste.mdf")
        SqlExpress.Datenbank.Erstellen(Datei, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Vokabelliste.sql")))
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
