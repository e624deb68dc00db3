Public Class UpgradeTests

    <Fact>
    Public Sub Without_Path_Txt_Says_Not_Available_And_Does_Nothing_Else()
        Dim folder = Programs.New_Folder()
        Dim before = Directory.GetFileSystemEntries(folder).Length

        Dim output = Programs.Run(folder, "Upgrade.exe")

        Assert.Equal("MessageBox Aggiornamento: Aggiornamento Non Disponibile", output.Trim())
        Assert.Equal(before, Directory.GetFileSystemEntries(folder).Length)
    End Sub

End Class
