' Stand-in for SQL Server Express: one client connection in the TDS protocol (MS-TDS 7.4), with the
' NTLM exchange of Integrated Security, SQL batches and sp_executesql calls.
Public Class TdsVerbindung
    Private ReadOnly Strom As Stream
    Private ReadOnly Server As SqlExpressServer
    Private ReadOnly Ist_Benutzerinstanz As Boolean
    Private Db As Datenbank
    Private Login As Byte()
    Private Paketnummer As Byte

    Private Const PaketGröße As Integer = 4096
    Friend Shared ReadOnly Sortierung() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(ByVal Strom As Stream, ByVal Server As SqlExpressServer, ByVal Ist_Benutzerinstanz As Boolean)
        Me.Strom = Strom
        Me.Server = Server
        Me.Ist_Benutzerinstanz = Ist_Benutzerinstanz
    End Sub

    Public Sub Bedienen()
        Try
            Do
                Dim Typ As Byte
                Dim Daten() As Byte = Nachricht_lesen(Typ)
                If Daten Is Nothing Then Exit Do
                Select Case Typ
                    Case &H12 ' PRELOGIN
                        Senden(&H4, Prelogin_Antwort())
                    Case &H10 ' LOGIN7
                        Login = Daten
                        Dim SSPI() As Byte = Ausschnitt(Daten, 78, 1)
                        If SSPI.Length > 0 Then
                            Dim t As New TokenSchreiber()
                            t.Byte1(&HED)
                            Dim Antwort() As Byte = Ntlm.Antwort(SSPI)
                            t.UShort2(Antwort.Length)
                            t.Bytes(Antwort)
                            Senden(&H4, t.Fertig())
                        Else
                            ' Without SSPI data the login completes without any check of user name
                            ' or password, whereas SQL Server rejects an unknown or wrong SQL
                            ' login.
                            Login_abschließen()
                        End If
                    Case &H11 ' SSPI: NTLM AUTHENTICATE, ohne Prüfung angenommen
                        Login_abschließen()
                    Case &H1 ' SQL-Batch
                        Dim Leser As New TdsLeser(Daten)
                        Leser.Kopfzeilen_überspringen()
                        Dim t As New TokenSchreiber()
                        Db.Ausführen(Leser.Rest_als_Unicode(), New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), t, False)
                        Senden(&H4, t.Fertig())
                    Case &H3 ' RPC
                        Senden(&H4, Rpc(Daten))
                    Case &H6 ' Attention
                        Dim t As New TokenSchreiber()
                        t.Done(&HFD, &H20, 0, 0)
                        Senden(&H4, t.Fertig())
                    Case &HE ' Transaction Manager
                        Dim t As New TokenSchreiber()
                        ' A transaction request gets only a DONE: nothing is begun, committed or
                        ' rolled back, and no transaction descriptor comes back. SQL Server
                        ' answers a begin with an ENVCHANGE that carries one.
                        t.Done(&HFD, 0, 0, 0)
                        Senden(&H4, t.Fertig())
                End Select
            Loop
        Finally
            If Db IsNot Nothing Then Db.Schließen()
            Strom.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Liest eine ganze Nachricht: Pakete mit 8 Byte Kopf, bis das Statusbit "Ende der Nachricht"
    ''' gesetzt ist. Nothing, wenn der Client die Verbindung geschlossen hat.
    ''' </summary>
    Private Function Nachricht_lesen(ByRef Typ As Byte) As Byte()
        Dim Daten As New MemoryStream()
        Do
            Dim Kopf() As Byte = Lesen(8)
            If Kopf Is Nothing Then Return Nothing
            Typ = Kopf(0)
            Dim Länge As Integer = (CInt(Kopf(2)) << 8) Or Kopf(3)
            Dim Inhalt() As Byte = Lesen(Länge - 8)
            If Inhalt Is Nothing Then Return Nothing
            Daten.Write(Inhalt, 0, Inhalt.Length)
            If (Kopf(1) And 1) = 1 Then Return Daten.ToArray()
        Loop
    End Function

    Private Function Lesen(ByVal Anzahl As Integer) As Byte()
        Dim Puffer(Anzahl - 1) As Byte
        Dim Gelesen As Integer = 0
        While Gelesen < Anzahl
            Dim n As Integer = Strom.Read(Puffer, Gelesen, Anzahl - Gelesen)
            If n <= 0 Then Return Nothing
            Gelesen += n
        End While
        Return Puffer
    End Function

    Private Sub Senden(ByVal Typ As Byte, ByVal Daten() As Byte)
        Dim Position As Integer = 0
        Do
            Dim Teil As Integer = Math.Min(PaketGröße - 8, Daten.Length - Position)
            Dim Letztes As Boolean = Position + Teil >= Daten.Length
            Dim Paket(Teil + 7) As Byte
            Paket(0) = Typ
            Paket(1) = If(Letztes, CByte(1), CByte(0))
            Paket(2) = CByte((Teil + 8) >> 8)
            Paket(3) = CByte((Teil + 8) And 255)
            ' Every connection reports session id 52, whereas SQL Server gives each session its
            ' own.
            Paket(5) = 52
            Paket(6) = Paketnummer
            Paketnummer = CByte((Paketnummer + 1) And 255)
            Array.Copy(Daten, Position, Paket, 8, Teil)
            Strom.Write(Paket, 0, Paket.Length)
            Position += Teil
            If Letztes Then Exit Do
        Loop
        Strom.Flush()
    End Sub

    Private Shared Function Prelogin_Antwort() As Byte()
        ' VERSION, ENCRYPTION = nicht unterstützt, INSTOPT, THREADID (leer), MARS aus
        Dim Optionen()() As Byte = {New Byte() {10, 50, 6, 64, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim Kopf As New List(Of Byte)
        Dim Inhalt As New List(Of Byte)
        Dim Anfang As Integer = Optionen.Length * 5 + 1
        For i As Integer = 0 To Optionen.Length - 1
            Dim Offset As Integer = Anfang + Inhalt.Count
            Kopf.AddRange(New Byte() {CByte(i), CByte(Offset >> 8), CByte(Offset And 255), 0, CByte(Optionen(i).Length)})
            Inhalt.AddRange(Optionen(i))
        Next
        Kopf.Add(&HFF)
        Kopf.AddRange(Inhalt)
        Return Kopf.ToArray()
    End Function

    ''' <summary>
    ''' Offset und Länge eines Felds von LOGIN7 (Zeichen bei Text, Bytes bei SSPI).
    ''' </summary>
    Private Shared Function Ausschnitt(ByVal Daten() As Byte, ByVal Feld As Integer, ByVal Breite As Integer) As Byte()
        Dim Offset As Integer = BitConverter.ToUInt16(Daten, Feld)
        Dim Länge As Integer = BitConverter.ToUInt16(Daten, Feld + 2) * Breite
        Dim Ergebnis(Länge - 1) As Byte
        Array.Copy(Daten, Offset, Ergebnis, 0, Länge)
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Schickt die Login-Antwort. Verlangt der Client über TCP eine Benutzerinstanz, nennt sie ihm
    ''' deren Pipe; dort wird die Datenbankdatei aus AttachDbFilename geöffnet.
    ''' </summary>
    Private Sub Login_abschließen()
        Dim t As New TokenSchreiber()
        Dim Datei As String = Encoding.Unicode.GetString(Ausschnitt(Login, 82, 2))
        Dim Benutzerinstanz_verlangt As Boolean = (Login(27) And 4) <> 0 And Not Ist_Benutzerinstanz
        If Datei <> "" And Not Benutzerinstanz_verlangt Then
            Try
                Db = New Datenbank(Datei.Replace("\"c, "/"c))
            Catch ex As Exception
                t.Fehler(15350, "Die Datenbankdatei """ & Datei & """ konnte nicht angefügt werden. " & ex.Message)
                t.Done(&HFD, 2, 0, 0)
                Senden(&H4, t.Fertig())
                Return
            End Try
        End If
        ' The reported database is always Vokabelliste, whatever file was attached or named in the
        ' login.
        t.Umgebung(1, "Vokabelliste", "master")
        t.Byte1(&HE3) : t.UShort2(3 + Sortierung.Length) : t.Byte1(7) : t.Byte1(CByte(Sortierung.Length)) : t.Bytes(Sortierung) : t.Byte1(0)
        t.Umgebung(4, PaketGröße.ToString(), PaketGröße.ToString())
        If Benutzerinstanz_verlangt Then t.Umgebung(19, Server.Pipename, "")
        Dim Programm As String = "Microsoft SQL Server"
        t.Byte1(&HAD) : t.UShort2(10 + Programm.Length * 2)
        t.Byte1(1) : t.Bytes(New Byte() {&H74, 0, 0, 4}) : t.BText(Programm) : t.Bytes(New Byte() {10, 50, 6, 64})
        t.Done(&HFD, 0, 0, 0)
        Senden(&H4, t.Fertig())
    End Sub

    ''' <summary>
    ''' RPC-Aufruf; der Client schickt parametrisierte Befehle als sp_executesql (@stmt, @params,
    ''' dann die Werte).
    ''' </summary>
    Private Function Rpc(ByVal Daten() As Byte) As Byte()
        Dim Leser As New TdsLeser(Daten)
        Leser.Kopfzeilen_überspringen()
        Dim Namenslänge As Integer = Leser.UShort2()
        ' The procedure name or id is read and dropped, so whatever procedure is called, its first
        ' parameter runs as a batch as if sp_executesql had been called. SQL Server runs the
        ' procedure that was named.
        If Namenslänge = &HFFFF Then Leser.UShort2() Else Leser.Unicode(Namenslänge)
        Leser.UShort2() ' Optionen
        Dim Befehl As String = ""
        Dim Werte As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim Nummer As Integer = 0
        While Not Leser.Ende
            Dim Name As String = Leser.Unicode(Leser.Byte1())
            Leser.Byte1() ' Status
            Dim Wert As Object = Leser.Wert()
            If Nummer = 0 Then
                Befehl = CStr(Wert)
            ElseIf Nummer > 1 Then
                Werte(Name) = Wert
            End If
            Nummer += 1
        End While
        Dim t As New TokenSchreiber()
        Db.Ausführen(Befehl, Werte, t, True)
        Return t.Fertig()
    End Function
End Class

''' <summary>
''' Liest die Datentypen, die der Client in RPC-Parametern schickt.
''' </summary>
Public Class TdsLeser
    Private ReadOnly Daten() As Byte
    Private Position As Integer

    Public Sub New(ByVal Daten() As Byte)
        Me.Daten = Daten
    End Sub

    Public ReadOnly Property Ende As Boolean
        Get
            Return Position >= Daten.Length
        End Get
    End Property

    Public Sub Kopfzeilen_überspringen()
        Position += BitConverter.ToInt32(Daten, Position)
    End Sub

    Public Function Byte1() As Integer
        Position += 1
        Return Daten(Position - 1)
    End Function

    Public Function UShort2() As Integer
        Position += 2
        Return BitConverter.ToUInt16(Daten, Position - 2)
    End Function

    Public Function Bytes(ByVal Anzahl As Integer) As Byte()
        Dim Ergebnis(Anzahl - 1) As Byte
        Array.Copy(Daten, Position, Ergebnis, 0, Anzahl)
        Position += Anzahl
        Return Ergebnis
    End Function

    Public Function Unicode(ByVal Zeichen As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(Zeichen * 2))
    End Function

    Public Function Rest_als_Unicode() As String
        Return Unicode((Daten.Length - Position) \ 2)
    End Function

    Public Function Wert() As Object
        Dim Typ As Integer = Byte1()
        Select Case Typ
            Case &H26, &H68, &H6D ' INTN, BITN, FLTN
                Byte1()
                Dim Länge As Integer = Byte1()
                Dim b() As Byte = Bytes(Länge)
                Select Case Länge
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CLng(b(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                    Case 4 : Return If(Typ = &H6D, CObj(CDbl(BitConverter.ToSingle(b, 0))), CObj(CLng(BitConverter.ToInt32(b, 0))))
                    Case Else : Return If(Typ = &H6D, CObj(BitConverter.ToDouble(b, 0)), CObj(BitConverter.ToInt64(b, 0)))
                End Select
            Case &H6F ' DATETIMEN
                Byte1()
                Dim Länge As Integer = Byte1()
                If Länge = 0 Then Return DBNull.Value
                Dim b() As Byte = Bytes(Länge)
                If Länge = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return Datenbank.Datum_aus_Tds(BitConverter.ToInt32(b, 0), BitConverter.ToUInt32(b, 4))
            Case &HE7, &HEF, &HA7, &HAF ' NVARCHAR, NCHAR, VARCHAR, CHAR
                Dim Höchstlänge As Integer = UShort2()
                Bytes(5)
                Dim Text() As Byte
                If Höchstlänge = &HFFFF Then
                    Dim Gesamt As Long = BitConverter.ToInt64(Bytes(8), 0)
                    If Gesamt = -1 Then Return DBNull.Value
                    Dim Teile As New MemoryStream()
                    Do
                        Dim Teil As Integer = BitConverter.ToInt32(Bytes(4), 0)
                        If Teil = 0 Then Exit Do
                        Teile.Write(Bytes(Teil), 0, Teil)
                    Loop
                    Text = Teile.ToArray()
                Else
                    Dim Länge As Integer = UShort2()
                    If Länge = &HFFFF Then Return DBNull.Value
                    Text = Bytes(Länge)
                End If
                If Typ = &HE7 Or Typ = &HEF Then Return Encoding.Unicode.GetString(Text)
                Return Encoding.GetEncoding(28591).GetString(Text)
            Case Else
                ' Other parameter types, such as decimal, binary or uniqueidentifier, end in this
                ' exception, while SQL Server accepts them.
                Throw New NotSupportedException("TDS-Datentyp 0x" & Hex(Typ) & " wird nicht unterstützt.")
        End Select
    End Function
End Class

''' <summary>
''' Baut die Tokens einer Antwort auf.
''' </summary>
Public Class TokenSchreiber
    Private ReadOnly Daten As New MemoryStream()

    Public Sub Byte1(ByVal Wert As Integer)
        Daten.WriteByte(CByte(Wert))
    End Sub

    Public Sub UShort2(ByVal Wert As Integer)
        Bytes(BitConverter.GetBytes(CUShort(Wert)))
    End Sub

    Public Sub Bytes(ByVal Wert() As Byte)
        Daten.Write(Wert, 0, Wert.Length)
    End Sub

    ''' <summary>B_VARCHAR: Länge in Zeichen als Byte, dann UCS-2.</summary>
    Public Sub BText(ByVal Text As String)
        Byte1(Text.Length)
        Bytes(Encoding.Unicode.GetBytes(Text))
    End Sub

    Public Sub Umgebung(ByVal Art As Integer, ByVal Neu As String, ByVal Alt As String)
        Byte1(&HE3)
        UShort2(3 + 2 * (Neu.Length + Alt.Length))
        Byte1(Art)
        BText(Neu)
        BText(Alt)
    End Sub

    Public Sub Done(ByVal Token As Integer, ByVal Status As Integer, ByVal Befehl As Integer, ByVal Anzahl As Long)
        Byte1(Token)
        UShort2(Status)
        UShort2(Befehl)
        Bytes(BitConverter.GetBytes(Anzahl))
    End Sub

    Public Sub Fehler(ByVal Nummer As Integer, ByVal Meldung As String)
        Dim Server As String = "SQLEXPRESS"
        Byte1(&HAA)
        UShort2(4 + 1 + 1 + 2 + Meldung.Length * 2 + 1 + Server.Length * 2 + 1 + 4)
        Bytes(BitConverter.GetBytes(Nummer))
        Byte1(1)
        Byte1(16)
        UShort2(Meldung.Length)
        Bytes(Encoding.Unicode.GetBytes(Meldung))
        BText(Server)
        BText("")
        Bytes(BitConverter.GetBytes(1))
    End Sub

    Public Function Fertig() As Byte()
        Return Daten.ToArray()
    End Function
End Class
