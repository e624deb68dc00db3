Imports System.Diagnostics

''' <summary>Runs a program of this build as a child process in a folder of the test's own.</summary>
Public Class Programs

    ''' <summary>A new folder holding the programs and their parts, with Tests.exe beside them.</summary>
    Public Shared Function New_Folder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' with the Archivi folder that the build makes beside Omb.exe
        Directory.CreateDirectory(Path.Combine(folder, "Archivi"))
        For Each file In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory).Where(Function(f) f.EndsWith(".exe") Or f.EndsWith(".dll"))
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        Return folder
    End Function

    ''' <summary>Runs PROGRAM through the probe in FOLDER until it ends; returns what it wrote, and
    ''' "killed at the time limit" if it did not end by itself. Mono's store of trusted certificates
    ''' is FOLDER's (XDG_CONFIG_HOME), where the update host's stand-in leaves its own.</summary>
    Public Shared Function Run(ByVal folder As String, ByVal program As String, Optional ByVal answer As String = "OK",
                               Optional ByVal seconds As Integer = 60, Optional ByVal http_proxy As String = "",
                               Optional ByVal arguments As String = Nothing) As String
        Dim start As New ProcessStartInfo("mono", "Tests.exe " & If(arguments, "probe " & program)) With {
            .WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardOutput = True,
            .StandardOutputEncoding = Text.Encoding.UTF8}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        start.EnvironmentVariables("LANG") = "it_IT.UTF-8"
        start.EnvironmentVariables("PROBE_ANSWER") = answer
        start.EnvironmentVariables("http_proxy") = http_proxy
        start.EnvironmentVariables("XDG_CONFIG_HOME") = folder
        start.EnvironmentVariables("TEST_CHILD") = "1"
        Using child = Process.Start(start)
            Dim output = child.StandardOutput.ReadToEndAsync()
            Dim killed = Not child.WaitForExit(seconds * 1000)
            If killed Then child.Kill()
            child.WaitForExit()
            ' a program that it started and that still runs holds the output open: then none is returned
            Return If(output.Wait(seconds * 1000), output.Result, "") & If(killed, "killed at the time limit", "")
        End Using
    End Function

    ''' <summary>
    ''' In the test host, runs the calling test of TESTS again in a child process, from a new folder,
    ''' so that Application.StartupPath is that folder as it is for Omb.exe, and returns what it
    ''' wrote ("passed" last when the test's body ran through); in that child it returns Nothing and
    ''' the test's body runs. FOLDER, a folder of New_Folder's, and the child's HTTP_PROXY may be given.
    ''' </summary>
    Public Shared Function In_Child(ByVal tests As Object, Optional ByVal answer As String = "OK", Optional ByVal folder As String = Nothing,
                                    Optional ByVal http_proxy As String = "",
                                    <Runtime.CompilerServices.CallerMemberName> Optional ByVal test As String = "") As String
        If Environment.GetEnvironmentVariable("TEST_CHILD") IsNot Nothing Then Return Nothing
        Return Run(If(folder, New_Folder()), "", answer, 120, http_proxy, "run " & tests.GetType().FullName & " " & test)
    End Function

    ''' <summary>In the test host, runs the calling test in a child and checks that its body ran
    ''' through, then True; in the child, False.</summary>
    Public Shared Function Passed_In_Child(ByVal tests As Object, <Runtime.CompilerServices.CallerMemberName> Optional ByVal test As String = "") As Boolean
        Dim output = In_Child(tests, test:=test)
        If output IsNot Nothing Then Assert.True(output.TrimEnd().EndsWith("passed"), output)
        Return output IsNot Nothing
    End Function

    ''' <summary>A free port on this machine.</summary>
    Public Shared Function Free_Port() As Integer
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Free_Port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
    End Function

    ''' <summary>Starts Debian's python3 with ARGUMENTS (a stand-in server of stubs/, or the FTP
    ''' server of python3-pyftpdlib) and waits until it listens on PORT.</summary>
    Public Shared Function Start_Server(ByVal arguments As String, ByVal port As Integer) As Process
        Start_Server = Process.Start(New ProcessStartInfo("/usr/bin/python3", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        For i = 1 To 100
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                    Exit Function
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Function

    ''' <summary>Starts the update host's stand-in on a free port, serving ZIP_NAME: a zip of nuovo.txt
    ''' and PROGRAM, a copy of Tests.exe (which leaves started.txt when started without arguments).
    ''' HTTP_PROXY gets the address to reach it by; a program run in FOLDER trusts its certificate.</summary>
    Public Shared Function Start_Update_Host(ByVal zip_name As String, ByVal program As String, ByVal folder As String, ByRef http_proxy As String) As Process
        Dim served = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(served, "content"))
        File.WriteAllText(Path.Combine(served, "content", "nuovo.txt"), "versione nuova")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tests.exe"), Path.Combine(served, "content", program))
        IO.Compression.ZipFile.CreateFromDirectory(Path.Combine(served, "content"), Path.Combine(served, zip_name))
        Dim port = Free_Port()
        http_proxy = "http://127.0.0.1:" & port & "/"
        Return Start_Server(Stub("update_host.py") & " " & served & " " & port & " " & folder, port)
    End Function

    ''' <summary>The path of a stand-in of stubs/.</summary>
    Public Shared Function Stub(ByVal name As String) As String
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", name))
    End Function

End Class
