Public Class UpgradeTests

    <Fact>
    Public Sub Without_Path_Txt_Says_Not_Available_And_Does_Nothing_Else()
        Dim folder = Programs.New_Folder()
        ' Counting entries before and after shows that the run created or removed nothing in the
        ' folder.
        Dim before = Directory.GetFileSystemEntries(folder).Length

        Dim output = Programs.Run(folder, "Upgrade.exe")

        Assert.Equal("MessageBox Aggiornamento: Aggiornamento Non Disponibile", output.Trim())
        Assert.Equal(before, Directory.GetFileSystemEntries(folder).Length)
    End Sub

    ''' <summary>Runs Upgrade.exe in a new folder whose path.txt names ZIP_NAME and Riavvio.exe, against
    ''' the update host stand-in serving "upd.zip" (Programs.Start_Update_Host).</summary>
    Private Function Run_Update(ByVal zip_name As String, ByRef folder As String) As String
        folder = Programs.New_Folder()
        File.WriteAllLines(Path.Combine(folder, "path.txt"), {folder, zip_name, "Riavvio.exe"})
        Dim http_proxy As String = Nothing
        ' The host serves only "upd.zip", so zip_name decides the outcome: "manca.zip" leads to
        ' the download error.
        Dim host = Programs.Start_Update_Host("upd.zip", "Riavvio.exe", folder, http_proxy)
        Try
            Return Programs.Run(folder, "Upgrade.exe", http_proxy:=http_proxy)
        Finally
            ' Finally stops the host even when Run throws.
            host.Kill()
        End Try
    End Function

    <Fact>
    Public Sub Update_Unzips_Deletes_The_Zip_And_Path_Txt_And_Restarts_The_Program()
        Dim folder As String = Nothing
        Run_Update("upd.zip", folder)

        Assert.Equal("versione nuova", File.ReadAllText(Path.Combine(folder, "nuovo.txt")))
        Assert.False(File.Exists(Path.Combine(folder, "upd.zip")))
        Assert.False(File.Exists(Path.Combine(folder, "path.txt")))
        ' Riavvio.exe is a copy of Tests.exe, which writes started.txt when started with no
        ' arguments. Waiting for that file shows the program was restarted, possibly after
        ' Upgrade.exe had already ended.
        Assert.True(Peer.Attendi(Function() File.Exists(Path.Combine(folder, "started.txt"))))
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
