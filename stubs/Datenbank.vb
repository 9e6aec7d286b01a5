' Stand-in for SQL Server Express: the attached database file, kept as an SQLite file and run through
' Mono.Data.Sqlite. T-SQL the program uses is mapped onto SQLite; results go back as TDS tokens.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class Datenbank
    Private ReadOnly Verbindung As SqliteConnection
    ''' <summary>
    ''' Datumswerte stehen in einem festen Textformat in SQLite, damit Vergleiche und die
    ''' Gleichheitsprüfungen der Adapter als Textvergleich stimmen.
    ''' </summary>
    Private Const Datumsformat As String = "yyyy-MM-dd HH:mm:ss.fff"

    Public Sub New(ByVal Datei As String)
        If Not File.Exists(Datei) Then Throw New FileNotFoundException("Die Datei existiert nicht.", Datei)
        Verbindung = New SqliteConnection("Data Source=" & Datei & ";Version=3;FailIfMissing=True;Default Timeout=30")
        Verbindung.Open()
        Befehl("PRAGMA foreign_keys = ON").ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Legt die Datenbankdatei neu an und führt das T-SQL-Skript darin aus.
    ''' </summary>
    Public Shared Sub Erstellen(ByVal Datei As String, ByVal Skript As String)
        SqliteConnection.CreateFile(Datei)
        Dim Db As New Datenbank(Datei)
        For Each Anweisung As String In Anweisungen(Abbilden(Skript))
            Db.Befehl(Anweisung).ExecuteNonQuery()
        Next
        Db.Schließen()
    End Sub

    Public Sub Schließen()
        Verbindung.Close()
    End Sub

    Private Function Befehl(ByVal Text As String) As SqliteCommand
        Dim Ergebnis As SqliteCommand = Verbindung.CreateCommand()
        Ergebnis.CommandText = Text
        Return Ergebnis
    End Function

    ''' <summary>
    ''' T-SQL auf SQLite abbilden: SCOPE_IDENTITY(), IDENTITY-Spalten und N'...'.
    ''' </summary>
    Private Shared Function Abbilden(ByVal Sql As String) As String
        ' Only these three T-SQL forms are translated. Any other T-SQL reaches SQLite unchanged
        ' and either fails or does what SQLite defines, not what SQL Server would do.
        Sql = Regex.Replace(Sql, "SCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        Sql = Regex.Replace(Sql, "\bint\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", RegexOptions.IgnoreCase)
        Return Regex.Replace(Sql, "\bN'", "'")
    End Function

    ''' <summary>
    ''' Teilt einen Batch an den Semikolons außerhalb von Zeichenketten.
    ''' </summary>
    Private Shared Function Anweisungen(ByVal Sql As String) As List(Of String)
        Dim Ergebnis As New List(Of String)
        Dim Anfang As Integer = 0
        Dim In_Text As Boolean = False
        For i As Integer = 0 To Sql.Length
            If i < Sql.Length AndAlso Sql(i) = "'"c Then In_Text = Not In_Text
            If i = Sql.Length OrElse (Sql(i) = ";"c And Not In_Text) Then
                Dim Teil As String = Sql.Substring(Anfang, i - Anfang).Trim()
                If Teil <> "" Then Ergebnis.Add(Teil)
                Anfang = i + 1
            End If
        Next
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Führt einen Batch aus und schreibt Ergebnismengen, Zeilenzahlen und Fehler als Tokens.
    ''' Bei einem RPC (sp_executesql) enden die Anweisungen mit DONEINPROC, der Aufruf mit DONEPROC.
    ''' </summary>
    Public Sub Ausführen(ByVal Sql As String, ByVal Werte As Dictionary(Of String, Object), ByVal t As TokenSchreiber, ByVal Rpc As Boolean)
        Dim Liste As List(Of String) = Anweisungen(Abbilden(Sql))
        Dim Token As Integer = If(Rpc, &HFF, &HFD)
        Dim Fehlerstatus As Integer = 0
        For i As Integer = 0 To Liste.Count - 1
            Dim Weitere As Integer = If(Rpc Or i < Liste.Count - 1, 1, 0)
            Try
                Dim Cmd As SqliteCommand = Befehl(Liste(i))
                For Each Name As Match In Regex.Matches(Liste(i), "@\w+")
                    If Werte.ContainsKey(Name.Value) And Not Cmd.Parameters.Contains(Name.Value) Then
                        Dim Wert As Object = Werte(Name.Value)
                        If TypeOf Wert Is Date Then Wert = CDate(Wert).ToString(Datumsformat, CultureInfo.InvariantCulture)
                        Cmd.Parameters.Add(New SqliteParameter(Name.Value, Wert))
                    End If
                Next
                Dim Art As String = Liste(i).Split(" "c, CChar(vbCr), CChar(vbLf), CChar(vbTab))(0).ToUpperInvariant()
                If Art = "SELECT" Then
                    Dim Anzahl As Integer = Ergebnismenge(Cmd, t)
                    t.Done(Token, &H10 Or Weitere, &HC1, Anzahl)
                Else
                    Dim Anzahl As Integer = Cmd.ExecuteNonQuery()
                    Dim Befehlsart As Integer = Array.IndexOf(New String() {"INSERT", "DELETE", "UPDATE"}, Art)
                    If Befehlsart >= 0 Then
                        t.Done(Token, &H10 Or Weitere, &HC3 + Befehlsart, Anzahl)
                    Else
                        t.Done(Token, Weitere, 0, 0)
                    End If
                End If
            Catch ex As Exception
                ' Every failure goes out as error 50000 (state 1, severity 16) with SQLite's own
                ' message, and Exit For skips the rest of the batch. SQL Server instead sends its
                ' own number for each error, and after a statement-level error such as a
                ' constraint violation it goes on with the next statement.
                t.Fehler(50000, ex.Message)
                Fehlerstatus = 2
                t.Done(Token, 2 Or If(Rpc, 1, 0), 0, 0)
                Exit For
            End Try
        Next
        If Liste.Count = 0 And Not Rpc Then t.Done(&HFD, 0, 0, 0)
        If Rpc Then
            t.Byte1(&H79)
            t.Bytes(BitConverter.GetBytes(0))
            t.Done(&HFE, Fehlerstatus, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Liest alle Zeilen, legt danach die TDS-Typen der Spalten fest (Datum, Ganzzahl, Kommazahl
    ''' oder Text) und schreibt COLMETADATA und die Zeilen.
    ''' </summary>
    Private Function Ergebnismenge(ByVal Cmd As SqliteCommand, ByVal t As TokenSchreiber) As Integer
        Dim Zeilen As New List(Of Object())
        Dim Namen As New List(Of String)
        Dim Typen As New List(Of String)
        Using Leser As SqliteDataReader = Cmd.ExecuteReader()
            For i As Integer = 0 To Leser.FieldCount - 1
                Namen.Add(Leser.GetName(i))
                Typen.Add(Leser.GetDataTypeName(i).ToLowerInvariant())
            Next
            While Leser.Read()
                Dim Zeile(Leser.FieldCount - 1) As Object
                For i As Integer = 0 To Leser.FieldCount - 1
                    Zeile(i) = Leser.GetValue(i)
                    If TypeOf Zeile(i) Is String AndAlso Typen(i).Contains("date") Then
                        Zeile(i) = Date.ParseExact(CStr(Zeile(i)), Datumsformat, CultureInfo.InvariantCulture)
                    End If
                Next
                Zeilen.Add(Zeile)
            End While
        End Using

        t.Byte1(&H81)
        t.UShort2(Namen.Count)
        For i As Integer = 0 To Namen.Count - 1
            ' Column types come from SQLite's declared type and from the values actually read, not
            ' from a table schema as in SQL Server. So an undeclared column without rows goes out
            ' as nvarchar, decimals go out as float, and every text column goes out as
            ' nvarchar(8000).
            Typen(i) = Spaltentyp(Typen(i), Zeilen, i)
            t.Bytes(BitConverter.GetBytes(0))
            t.UShort2(&H9)
            Select Case Typen(i)
                Case "datum" : t.Byte1(&H6F) : t.Byte1(8)
                Case "int" : t.Byte1(&H26) : t.Byte1(4)
                Case "bigint" : t.Byte1(&H26) : t.Byte1(8)
                Case "float" : t.Byte1(&H6D) : t.Byte1(8)
                Case Else : t.Byte1(&HE7) : t.UShort2(8000) : t.Bytes(TdsVerbindung.Sortierung)
            End Select
            t.BText(Namen(i))
        Next
        For Each Zeile As Object() In Zeilen
            t.Byte1(&HD1)
            For i As Integer = 0 To Zeile.Length - 1
                Dim Wert As Object = Zeile(i)
                Dim Leer As Boolean = Wert Is Nothing OrElse TypeOf Wert Is DBNull
                Select Case Typen(i)
                    Case "datum"
                        If Leer Then
                            t.Byte1(0)
                        Else
                            Dim Tage As Integer, Ticks As UInteger
                            Datum_nach_Tds(CDate(Wert), Tage, Ticks)
                            t.Byte1(8) : t.Bytes(BitConverter.GetBytes(Tage)) : t.Bytes(BitConverter.GetBytes(Ticks))
                        End If
                    Case "int", "bigint", "float"
                        If Leer Then
                            t.Byte1(0)
                        ElseIf Typen(i) = "int" Then
                            t.Byte1(4) : t.Bytes(BitConverter.GetBytes(CInt(Wert)))
                        ElseIf Typen(i) = "bigint" Then
                            t.Byte1(8) : t.Bytes(BitConverter.GetBytes(CLng(Wert)))
                        Else
                            t.Byte1(8) : t.Bytes(BitConverter.GetBytes(CDbl(Wert)))
                        End If
                    Case Else
                        If Leer Then
                            t.UShort2(&HFFFF)
                        Else
                            Dim Text() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(Wert, CultureInfo.InvariantCulture))
                            t.UShort2(Text.Length) : t.Bytes(Text)
                        End If
                End Select
            Next
        Next
        Return Zeilen.Count
    End Function

    Private Shared Function Spaltentyp(ByVal Deklariert As String, ByVal Zeilen As List(Of Object()), ByVal Spalte As Integer) As String
        If Deklariert.Contains("date") Then Return "datum"
        Dim Typ As String = If(Deklariert.Contains("int"), "int", "")
        For Each Zeile As Object() In Zeilen
            Dim Wert As Object = Zeile(Spalte)
            If TypeOf Wert Is Long Or TypeOf Wert Is Integer Or TypeOf Wert Is Short Or TypeOf Wert Is Byte Then
                If Typ = "" Then Typ = "int"
                If Typ = "int" AndAlso (CLng(Wert) > Integer.MaxValue Or CLng(Wert) < Integer.MinValue) Then Typ = "bigint"
            ElseIf TypeOf Wert Is Double Or TypeOf Wert Is Single Or TypeOf Wert Is Decimal Then
                If Typ <> "text" Then Typ = "float"
            ElseIf Not (Wert Is Nothing OrElse TypeOf Wert Is DBNull) Then
                Typ = "text"
            End If
        Next
        Return If(Typ = "", "text", Typ)
    End Function

    ''' <summary>
    ''' DATETIME: Tage seit 1900-01-01 und Dreihundertstelsekunden seit Mitternacht.
    ''' </summary>
    Public Shared Sub Datum_nach_Tds(ByVal Wert As Date, ByRef Tage As Integer, ByRef Ticks As UInteger)
        Tage = (Wert.Date - New Date(1900, 1, 1)).Days
        Ticks = CUInt(Math.Round(Wert.TimeOfDay.TotalMilliseconds * 0.3))
        If Ticks >= 300UI * 86400UI Then
            Tage += 1
            Ticks = 0
        End If
    End Sub

    Public Shared Function Datum_aus_Tds(ByVal Tage As Integer, ByVal Ticks As UInteger) As Date
        Return New Date(1900, 1, 1).AddDays(Tage).AddMilliseconds(Math.Round(Ticks / 0.3))
    End Function
End Class
