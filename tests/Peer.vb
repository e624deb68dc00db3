Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' The test's own peer on 127.0.0.1:3100 (PORTA_SERVER), playing the server's side after a granted
''' login, and an FTP server (Debian's pyftpdlib) with the data zips. It runs on the program's
''' thread: while it waits, the program's messages are pumped.
''' </summary>
Public Class Peer
    Implements IDisposable

    Private ReadOnly server As New TcpListener(Net.IPAddress.Loopback, 3100)
    Private client As TcpClient
    Private ftp As Process
    Public Ftp_Port As Integer

    Public Sub New()
        server.Start()
    End Sub

    ''' <summary>Pumps the program's messages until CONDITION holds, for 20 seconds at most.</summary>
    Public Shared Function Attendi(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit = Now.AddSeconds(20)
        Do Until condition() Or Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>The next message the program sends.</summary>
    Public Function Ricevi() As String
        Assert.True(Attendi(Function() Connesso() AndAlso client.Available > 0), "nothing received")
        Dim buffer(client.Available - 1) As Byte
        client.GetStream().Read(buffer, 0, buffer.Length)
        Return Encoding.ASCII.GetString(buffer)
    End Function

    Private Function Connesso() As Boolean
        If client Is Nothing AndAlso server.Pending() Then client = server.AcceptTcpClient()
        Return client IsNot Nothing
    End Function

    Public Sub Invia(ByVal testo As String)
        Dim data = Encoding.ASCII.GetBytes(testo)
        client.GetStream().Write(data, 0, data.Length)
    End Sub

    ''' <summary>Whether the program closed its side of the connection.</summary>
    Public Function Chiusa() As Boolean
        Return Attendi(Function() client.Client.Poll(0, SelectMode.SelectRead) AndAlso client.Available = 0)
    End Function

    ''' <summary>The login of Mario, granted with LICENZA days left, up to the data request.</summary>
    Public Sub Accesso(Optional ByVal licenza As String = "30")
        Avvio.Login.Show()
        Avvio.Login.Text_UserID.Text = "Mario"
        Avvio.Login.Cmd_Online.PerformClick()
        Assert.Equal("COMM11*mario**2.02*", Ricevi())
        Invia("COMM12*C001*Mario*Rossi*" & licenza & "*")
        Assert.Equal("COMM38*1*", Ricevi())
    End Sub

    ''' <summary>Serves the data zips of the underlyings by FTP to OI_mario, as the server does.</summary>
    Public Sub Servi_Dati(ByVal ParamArray sottostanti() As String)
        Dim cartella = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each sottostante In sottostanti
            Archivi.Scrivi(sottostante, Path.Combine(cartella, sottostante))
            IO.Compression.ZipFile.CreateFromDirectory(Path.Combine(cartella, sottostante), Path.Combine(cartella, sottostante & ".zip"))
        Next
        Ftp_Port = Programs.Free_Port()
        ftp = Programs.Start_Server("-m pyftpdlib -i 127.0.0.1 -p " & Ftp_Port & " -d " & cartella & " -u OI_mario -P " & PSW_DOWNLOAD, Ftp_Port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ftp?.Kill()
        client?.Close()
        server.Stop()
    End Sub

End Class
