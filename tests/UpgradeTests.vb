Imports System.IO.Compression

Public Class UpgradeTests

    <Fact>
    Public Sub Without_Path_Txt_Says_Not_Available_And_Does_Nothing_Else()
        Dim folder = Programs.New_Folder()
        Dim before = Directory.GetFileSystemEntries(folder).Length

        Dim output = Programs.Run(folder, "Upgrade.exe")

        Assert.Equal("MessageBox Aggiornamento: Aggiornamento Non Disponibile", output.Trim())
        Assert.Equal(before, Directory.GetFileSystemEntries(folder).Length)
    End Sub

    ''' <summary>Runs Upgrade.exe in a new folder whose path.txt names ZIP_NAME and Riavvio.exe, against
    ''' the update host stand-in serving a zip "upd.zip" of nuovo.txt and Riavvio.exe (a copy of Tests.exe).</summary>
    Private Function Run_Update(ByVal zip_name As String, ByRef folder As String) As String
        folder = Programs.New_Folder()
        Dim served = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(served, "content"))
        File.WriteAllText(Path.Combine(served, "content", "nuovo.txt"), "versione nuova")
        File.Copy(Path.Combine(folder, "Tests.exe"), Path.Combine(served, "content", "Riavvio.exe"))
        ZipFile.CreateFromDirectory(Path.Combine(served, "content"), Path.Combine(served, "upd.zip"))
        File.WriteAllLines(Path.Combine(folder, "path.txt"), {folder, zip_name, "Riavvio.exe"})
        Dim port = Programs.Free_Port()
        Using host = Programs.Start_Server(Programs.Stub("update_host.py") & " " & served & " " & port, port)
            Run_Update = Programs.Run(folder, "Upgrade.exe", http_proxy:="http://127.0.0.1:" & port & "/")
            host.Kill()
        End Using
    End Function

    <Fact>
    Public Sub Update_Unzips_Deletes_The_Zip_And_Path_Txt_And_Restarts_The_Program()
        Dim folder As String = Nothing
        Run_Update("upd.zip", folder)

        Assert.Equal("versione nuova", File.ReadAllText(Path.Combine(folder, "nuovo.txt")))
        Assert.False(File.Exists(Path.Combine(folder, "upd.zip")))
        Assert.False(File.Exists(Path.Combine(folder, "path.txt")))
        For i = 1 To 100
            If File.Exists(Path.Combine(folder, "started.txt")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(Path.Combine(folder, "started.txt")))
    End Sub

    <Fact>
    Public Sub A_Zip_The_Host_Lacks_Gives_The_Download_Error_And_Unzips_Nothing()
        Dim folder As String = Nothing
        Dim output = Run_Update("manca.zip", folder)

        Assert.Equal("MessageBox Aggiornamento: Errore Nello Scarico File di Aggiornamento", output.Trim())
        Assert.False(File.Exists(Path.Combine(folder, "nuovo.txt")))
        Assert.False(File.Exists(Path.Combine(folder, "Riavvio.exe")))
    End Sub

End Class
