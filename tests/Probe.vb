''' <summary>
''' "Tests.exe probe PROGRAM.exe" runs PROGRAM in this process, from the folder Tests.exe was copied
''' to, so a test can start it as a child process; "Tests.exe run CLASS TEST" runs one test's body
''' there (Programs.In_Child) and ends with "passed" or the failure. Each message box shown is
''' written to the console as "MessageBox caption: text" and answered with PROBE_ANSWER (Yes, No,
''' ...; default OK). Started with no arguments, as a program that another one starts, it writes
''' started.txt in its own folder, the one its parts are loaded from.
''' </summary>
Module Probe

    Sub Main(ByVal args() As String)
        If args.Length = 0 Then
            File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "started.txt"), "")
            Exit Sub
        End If
        Console.OutputEncoding = Text.Encoding.UTF8
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick, AddressOf Answer_Message_Boxes
        watch.Start()
        If args(0) = "run" Then
            Try
                Dim test = Type.GetType(args(1))
                test.GetMethod(args(2)).Invoke(Activator.CreateInstance(test), Nothing)
                Console.WriteLine("passed")
            Catch ex As Reflection.TargetInvocationException
                Console.WriteLine(ex.InnerException.ToString())
            End Try
            End
        End If
        Dim program = Reflection.Assembly.LoadFrom(args(1))
        program.EntryPoint.Invoke(Nothing, If(program.EntryPoint.GetParameters().Length = 0, Nothing, New Object() {New String() {}}))
    End Sub

    Private Sub Answer_Message_Boxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
            Console.WriteLine("MessageBox " & box.Text & ": " & text)
            Dim answer = Environment.GetEnvironmentVariable("PROBE_ANSWER")
            box.DialogResult = [Enum].Parse(GetType(DialogResult), If(answer, "OK"))
        Next
    End Sub

End Module
