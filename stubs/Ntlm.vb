' Stand-in for SQL Server Express: the acceptor side of Integrated Security. It answers the client's
' NTLM NEGOTIATE (inside SPNEGO) with an NTLM CHALLENGE; the login that follows is accepted as it is.
Public Module Ntlm
    Private ReadOnly NtlmOid() As Byte = {&H6, &HA, &H2B, &H6, &H1, &H4, &H1, &H82, &H37, &H2, &H2, &HA}

    Public Function Antwort(ByVal Token() As Byte) As Byte()
        Dim Anfang As Integer = Suchen(Token, Encoding.ASCII.GetBytes("NTLMSSP" & Chr(0)))
        Dim Flags As UInteger = If(Anfang >= 0, BitConverter.ToUInt32(Token, Anfang + 12), 0UI)
        Dim Challenge() As Byte = Challenge_Nachricht(Flags)
        If Anfang = 0 Then Return Challenge
        ' SPNEGO NegTokenResp: accept-incomplete, NTLM, responseToken
        Dim Inhalt As New List(Of Byte) From {&HA0, 3, &HA, 1, 1, &HA1, CByte(NtlmOid.Length)}
        Inhalt.AddRange(NtlmOid)
        Inhalt.AddRange(Der(&HA2, Der(&H4, Challenge)))
        Return Der(&HA1, Der(&H30, Inhalt.ToArray()))
    End Function

    Private Function Challenge_Nachricht(ByVal Client As UInteger) As Byte()
        Const Unicode As UInteger = &H1UI, Ziel As UInteger = &H4UI, NtlmFlag As UInteger = &H200UI, Immer_signieren As UInteger = &H8000UI
        Const Domäne As UInteger = &H10000UI, Zielinfo As UInteger = &H800000UI
        Const Übernommen As UInteger = &H80000UI Or &H20000000UI Or &H80000000UI Or &H40000000UI Or &H10UI Or &H20UI Or &H2000000UI
        Dim Flags As UInteger = Unicode Or Ziel Or NtlmFlag Or Immer_signieren Or Domäne Or Zielinfo Or (Client And Übernommen)
        Dim Name() As Byte = Encoding.Unicode.GetBytes("SQLEXPRESS")
        Dim Info As New List(Of Byte)
        Av(Info, 2, Name)
        ' These target-info names are fixed, whereas a Windows server fills in its own computer
        ' and domain names.
        Av(Info, 1, Encoding.Unicode.GetBytes("LOCALHOST"))
        Av(Info, 4, Encoding.Unicode.GetBytes("localdomain"))
        Av(Info, 3, Encoding.Unicode.GetBytes("localhost"))
        Av(Info, 7, BitConverter.GetBytes(Date.UtcNow.ToFileTimeUtc()))
        Av(Info, 0, New Byte() {})

        Dim Nachricht As New List(Of Byte)(Encoding.ASCII.GetBytes("NTLMSSP" & Chr(0)))
        Nachricht.AddRange(BitConverter.GetBytes(2))
        Feld(Nachricht, Name.Length, 56)
        Nachricht.AddRange(BitConverter.GetBytes(Flags))
        Dim Zufall(7) As Byte
        Call New Random().NextBytes(Zufall)
        Nachricht.AddRange(Zufall)
        Nachricht.AddRange(New Byte(7) {})
        Feld(Nachricht, Info.Count, 56 + Name.Length)
        Nachricht.AddRange(New Byte() {6, 1, &HB1, &H1D, 0, 0, 0, 15})
        Nachricht.AddRange(Name)
        Nachricht.AddRange(Info)
        Return Nachricht.ToArray()
    End Function

    Private Sub Av(ByVal Liste As List(Of Byte), ByVal Art As Short, ByVal Wert() As Byte)
        Liste.AddRange(BitConverter.GetBytes(Art))
        Liste.AddRange(BitConverter.GetBytes(CShort(Wert.Length)))
        Liste.AddRange(Wert)
    End Sub

    Private Sub Feld(ByVal Liste As List(Of Byte), ByVal Länge As Integer, ByVal Offset As Integer)
        Liste.AddRange(BitConverter.GetBytes(CShort(Länge)))
        Liste.AddRange(BitConverter.GetBytes(CShort(Länge)))
        Liste.AddRange(BitConverter.GetBytes(Offset))
    End Sub

    ''' <summary>DER: Tag, Länge (kurz oder lang), Inhalt.</summary>
    Private Function Der(ByVal Tag As Byte, ByVal Inhalt() As Byte) As Byte()
        Dim Ergebnis As New List(Of Byte) From {Tag}
        If Inhalt.Length < 128 Then
            Ergebnis.Add(CByte(Inhalt.Length))
        ElseIf Inhalt.Length < 256 Then
            Ergebnis.AddRange(New Byte() {&H81, CByte(Inhalt.Length)})
        Else
            Ergebnis.AddRange(New Byte() {&H82, CByte(Inhalt.Length >> 8), CByte(Inhalt.Length And 255)})
        End If
        Ergebnis.AddRange(Inhalt)
        Return Ergebnis.ToArray()
    End Function

    Private Function Suchen(ByVal Daten() As Byte, ByVal Muster() As Byte) As Integer
        For i As Integer = 0 To Daten.Length - Muster.Length
            Dim j As Integer = 0
            While j < Muster.Length AndAlso Daten(i + j) = Muster(j)
                j += 1
            End While
            If j = Muster.Length Then Return i
        Next
        Return -1
    End Function
End Module
