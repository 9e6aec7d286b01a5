' Stand-in for SQL Server Express (instance SQLEXPRESS) on this machine, for the program's
' System.Data.SqlClient connections. It answers the instance lookup on UDP 1434, the login over TCP
' and over the user-instance socket, and hands every query on to SQLite (Datenbank.vb).
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Programm
    ''' <summary>
    ''' Ohne Argumente läuft der Server, bis er beendet wird. "--create Datei.mdf Skript.sql" legt
    ''' eine Datenbankdatei an und führt das Skript darin aus, wie CREATE DATABASE mit sqlcmd.
    ''' </summary>
    Public Function Main(ByVal args() As String) As Integer
        If args.Length = 3 AndAlso args(0) = "--create" Then
            Datenbank.Erstellen(args(1), File.ReadAllText(args(2)))
            Return 0
        End If
        Dim Instanz As New SqlExpressServer()
        Instanz.Starten()
        Console.WriteLine("SQLEXPRESS bereit, TCP-Port " & Instanz.Port)
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function
End Module

Public Class SqlExpressServer
    Private Tcp As TcpListener
    Private Udp As UdpClient
    Private Benutzerinstanz As Socket
    Private Socketpfad As String
    ''' <summary>
    ''' Name der Benutzerinstanz, wie ihn der Client als Named Pipe öffnet; Mono bildet ihn auf
    ''' Socketpfad ab.
    ''' </summary>
    Friend Pipename As String

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Tcp.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Starten()
        Tcp = New TcpListener(IPAddress.Loopback, 0)
        Tcp.Start()
        Udp = New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))

        Dim Ordner As String = "sqlexpress-" & Process.GetCurrentProcess().Id
        Socketpfad = "/tmp/" & Ordner & "/tsql/query"
        Pipename = "\\.\pipe\\tmp\" & Ordner & "\tsql\query"
        Directory.CreateDirectory(Path.GetDirectoryName(Socketpfad))
        File.Delete(Socketpfad)
        Benutzerinstanz = New Socket(AddressFamily.Unix, SocketType.Stream, ProtocolType.Unspecified)
        Benutzerinstanz.Bind(New Mono.Unix.UnixEndPoint(Socketpfad))
        Benutzerinstanz.Listen(16)

        Hintergrund(AddressOf Instanzen_melden)
        Hintergrund(Sub()
                        Do
                            Dim Client As TcpClient = Tcp.AcceptTcpClient()
                            Hintergrund(Sub() Call New TdsVerbindung(Client.GetStream(), Me, False).Bedienen())
                        Loop
                    End Sub)
        Hintergrund(Sub()
                        Do
                            Dim Client As Socket = Benutzerinstanz.Accept()
                            Hintergrund(Sub() Call New TdsVerbindung(New NetworkStream(Client, True), Me, True).Bedienen())
                        Loop
                    End Sub)
    End Sub

    Public Sub Beenden()
        Tcp.Stop()
        Udp.Close()
        Benutzerinstanz.Close()
        File.Delete(Socketpfad)
    End Sub

    Private Shared Sub Hintergrund(ByVal Arbeit As ThreadStart)
        Dim t As New Thread(Sub()
                                Try
                                    Arbeit()
                                Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is IOException
                                End Try
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>
    ''' SQL Server Resolution Protocol: beantwortet die Frage nach der Instanz SQLEXPRESS mit ihrem
    ''' TCP-Port.
    ''' </summary>
    Private Sub Instanzen_melden()
        Do
            Dim Absender As New IPEndPoint(IPAddress.Any, 0)
            Dim Anfrage() As Byte = Udp.Receive(Absender)
            If Anfrage.Length = 0 OrElse Anfrage(0) < 2 OrElse Anfrage(0) > 4 Then Continue Do
            Dim Text As String = "ServerName;" & Environment.MachineName & ";InstanceName;SQLEXPRESS;IsClustered;No;Version;10.50.1600.1;tcp;" & Port & ";;"
            Dim Antwort As New List(Of Byte) From {5, CByte(Text.Length And 255), CByte(Text.Length >> 8)}
            Antwort.AddRange(Encoding.ASCII.GetBytes(Text))
            Udp.Send(Antwort.ToArray(), Antwort.Count, Absender)
        Loop
    End Sub
End Class
