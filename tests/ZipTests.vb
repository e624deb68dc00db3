Imports System.IO.Compression

Public Class ZipTests

    <Fact>
    Public Sub Wrapper_Extracts_Every_Entry_Under_BasePath()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "in", "sub"))
        File.WriteAllText(Path.Combine(folder, "in", "a.txt"), "uno")
        File.WriteAllText(Path.Combine(folder, "in", "sub", "b.dat"), "due")
        ZipFile.CreateFromDirectory(Path.Combine(folder, "in"), Path.Combine(folder, "x.zip"))
        Dim target = Path.Combine(folder, "out")
        Directory.CreateDirectory(target)

        ' The control is placed on a form and initialised between BeginInit and EndInit before any
        ' of its methods are called, the same steps the Windows Forms designer generates for
        ' ActiveX wrappers.
        Using form As New Form, zip As New AxEvvoDor.AxEvvotraZIPCtrl
            CType(zip, ComponentModel.ISupportInitialize).BeginInit()
            form.Controls.Add(zip)
            CType(zip, ComponentModel.ISupportInitialize).EndInit()
            zip.OpenZip(Path.Combine(folder, "x.zip"))
            ' BasePath is set after OpenZip and before extracting. The check on sub/b.dat shows
            ' that entries land beneath it with their folders kept.
            zip.BasePath = target
            zip.ExtractFile2("*.*", "*.*")
            zip.Close()
        End Using

        Assert.Equal("uno", File.ReadAllText(Path.Combine(target, "a.txt")))
        Assert.Equal("due", File.ReadAllText(Path.Combine(target, "sub", "b.dat")))
    End Sub

End Class
