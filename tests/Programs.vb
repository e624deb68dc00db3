Imports System.Diagnostics

''' <summary>Runs a program of this build as a child process in a folder of the test's own.</summary>
Public Class Programs

    ''' <summary>A new folder holding the programs and their parts, with Tests.exe beside them.</summary>
    Public Shared Function New_Folder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For Each file In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory).Where(Function(f) f.EndsWith(".exe") Or f.EndsWith(".dll"))
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        Return folder
    End Function

    ''' <summary>Runs PROGRAM through the probe in FOLDER until it ends; returns what it wrote.</summary>
    Public Shared Function Run(ByVal folder As String, ByVal program As String, Optional ByVal answer As String = "OK", Optional ByVal seconds As Integer = 60) As String
        Dim start As New ProcessStartInfo("mono", "Tests.exe probe " & program) With {
            .WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        start.EnvironmentVariables("PROBE_ANSWER") = answer
        Using child = Process.Start(start)
            Dim output = child.StandardOutput.ReadToEndAsync()
            If Not child.WaitForExit(seconds * 1000) Then child.Kill()
            child.WaitForExit()
            Return output.Result
        End Using
    End Function

End Class
