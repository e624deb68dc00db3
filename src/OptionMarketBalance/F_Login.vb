''' <summary>
''' Sets shared release, server and archive values on load, then resets the status labels and the
''' progress bar. The online button, or Return in the user field, rejects an empty user id, stores
''' it in lowercase, flags the session online and opens the client socket connection. The offline
''' button only clears that flag.
''' </summary>
Public Class F_Login

  Private Sub F_Login_Load(sender As Object, e As EventArgs) Handles Me.Load

    RELASE = "2.02"
    PORTA_SERVER = 3100
    IP_SERVER = My.Settings.IP_SERVER
    PSW_DOWNLOAD = "PSW_DOWNLOAD_PLACEHOLDER"
    CD_ARCHIVI = "Archivi"


    Call COLORI()

    Lbl_Relase.Text = RELASE
    Lbl_Stato.Text = "Non Connesso"
    Lbl_Stato.ForeColor = COLOR(4)
    Lbl_NomeCliente.Text = ""
    Lbl_CodCliente.Text = ""

    PBar_Avvio.Minimum = 0
    PBar_Avvio.Maximum = 100
    PBar_Avvio.Value = 0

  End Sub

  Private Sub Cmd_Online_Click(sender As Object, e As EventArgs) Handles Cmd_Online.Click
    If Text_UserID.Text = "" Then
      MessageBox.Show("Inserire UserId", "Errore Credenziali", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If

    ONLINE = True
    USERID = Text_UserID.Text
    USERID = LCase(USERID)
    PBar_Avvio.Value = 5

    Call Connessione_ClientSock()

  End Sub

  Private Sub Cmd_OffLine_Click(sender As Object, e As EventArgs) Handles Cmd_OffLine.Click
    ONLINE = False
  End Sub

  Private Sub Text_UserID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_UserID.KeyPress
    If e.KeyChar = Chr(Keys.Return) Then
      ' Return goes through the same empty-id check, and marking the key handled keeps it from
      ' reaching the text box.
      Call Cmd_Online_Click(sender, e)
      e.Handled = True
    End If
  End Sub

End Class
