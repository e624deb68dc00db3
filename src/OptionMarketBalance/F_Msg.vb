''' <summary>
''' Form whose OK button hands control to M_Avvio.Ctrl_Presenza_Altri_Messaggi_dal_Server; its Load
''' handler does nothing.
''' </summary>
Public Class F_Msg

    Private Sub F_Msg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        M_Avvio.Ctrl_Presenza_Altri_Messaggi_dal_Server()

    End Sub

End Class
