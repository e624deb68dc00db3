<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Login
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Text_UserID As System.Windows.Forms.TextBox
    Friend WithEvents Text_Password As System.Windows.Forms.TextBox
    Friend WithEvents Cmd_Online As System.Windows.Forms.Button

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Login))
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.Text_UserID = New System.Windows.Forms.TextBox()
        Me.Text_Password = New System.Windows.Forms.TextBox()
        Me.Cmd_Online = New System.Windows.Forms.Button()
        Me.Lbl_DescNomeCliente = New System.Windows.Forms.Label()
        Me.Lbl_NomeCliente = New System.Windows.Forms.Label()
        Me.Lbl_Relase = New System.Windows.Forms.Label()
        Me.Lbl_DescRelase = New System.Windows.Forms.Label()
        Me.Lbl_Stato = New System.Windows.Forms.Label()
        Me.Lbl_DescStato = New System.Windows.Forms.Label()
        Me.Lbl_CodCliente = New System.Windows.Forms.Label()
        Me.Lbl_DescCodCliente = New System.Windows.Forms.Label()
        Me.Lbl_DescUser = New System.Windows.Forms.Label()
        Me.Lbl_DescPassword = New System.Windows.Forms.Label()
        Me.Cmd_OffLine = New System.Windows.Forms.Button()
        Me.PBar_Avvio = New System.Windows.Forms.ProgressBar()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(1, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(182, 147)
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'Text_UserID
        '
        Me.Text_UserID.BackColor = System.Drawing.Color.LemonChiffon
        Me.Text_UserID.Location = New System.Drawing.Point(283, 82)
        Me.Text_UserID.Name = "Text_UserID"
        Me.Text_UserID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Text_UserID.Size = New System.Drawing.Size(136, 20)
        Me.Text_UserID.TabIndex = 1
        Me.Text_UserID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_Password
        '
        Me.Text_Password.Location = New System.Drawing.Point(418, 50)
        Me.Text_Password.Name = "Text_Password"
        Me.Text_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Text_Password.Size = New System.Drawing.Size(159, 20)
        Me.Text_Password.TabIndex = 3
        Me.Text_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_Password.Visible = False
        '
        'Cmd_Online
        '
        Me.Cmd_Online.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cmd_Online.Location = New System.Drawing.Point(339, 115)
        Me.Cmd_Online.Name = "Cmd_Online"
        Me.Cmd_Online.Size = New System.Drawing.Size(80, 23)
        Me.Cmd_Online.TabIndex = 5
        Me.Cmd_Online.Text = "OnLine"
        '
        'Lbl_DescNomeCliente
        '
        Me.Lbl_DescNomeCliente.AutoSize = True
        Me.Lbl_DescNomeCliente.Location = New System.Drawing.Point(189, 5)
        Me.Lbl_DescNomeCliente.Name = "Lbl_DescNomeCliente"
        Me.Lbl_DescNomeCliente.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_DescNomeCliente.TabIndex = 6
        Me.Lbl_DescNomeCliente.Text = "Licenza in uso a"
        '
        'Lbl_NomeCliente
        '
        Me.Lbl_NomeCliente.AutoSize = True
        Me.Lbl_NomeCliente.Location = New System.Drawing.Point(280, 5)
        Me.Lbl_NomeCliente.Name = "Lbl_NomeCliente"
        Me.Lbl_NomeCliente.Size = New System.Drawing.Size(67, 13)
        Me.Lbl_NomeCliente.TabIndex = 7
        Me.Lbl_NomeCliente.Text = "...................."
        '
        'Lbl_Relase
        '
        Me.Lbl_Relase.AutoSize = True
        Me.Lbl_Relase.Location = New System.Drawing.Point(378, 34)
        Me.Lbl_Relase.Name = "Lbl_Relase"
        Me.Lbl_Relase.Size = New System.Drawing.Size(34, 13)
        Me.Lbl_Relase.TabIndex = 9
        Me.Lbl_Relase.Text = "........."
        '
        'Lbl_DescRelase
        '
        Me.Lbl_DescRelase.AutoSize = True
        Me.Lbl_DescRelase.Location = New System.Drawing.Point(332, 34)
        Me.Lbl_DescRelase.Name = "Lbl_DescRelase"
        Me.Lbl_DescRelase.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_DescRelase.TabIndex = 8
        Me.Lbl_DescRelase.Text = "Relase"
        '
        'Lbl_Stato
        '
        Me.Lbl_Stato.AutoSize = True
        Me.Lbl_Stato.Location = New System.Drawing.Point(281, 57)
        Me.Lbl_Stato.Name = "Lbl_Stato"
        Me.Lbl_Stato.Size = New System.Drawing.Size(67, 13)
        Me.Lbl_Stato.TabIndex = 11
        Me.Lbl_Stato.Text = "...................."
        '
        'Lbl_DescStato
        '
        Me.Lbl_DescStato.AutoSize = True
        Me.Lbl_DescStato.Location = New System.Drawing.Point(190, 57)
        Me.Lbl_DescStato.Name = "Lbl_DescStato"
        Me.Lbl_DescStato.Size = New System.Drawing.Size(63, 13)
        Me.Lbl_DescStato.TabIndex = 10
        Me.Lbl_DescStato.Text = "Stato Conn."
        '
        'Lbl_CodCliente
        '
        Me.Lbl_CodCliente.AutoSize = True
        Me.Lbl_CodCliente.Location = New System.Drawing.Point(280, 34)
        Me.Lbl_CodCliente.Name = "Lbl_CodCliente"
        Me.Lbl_CodCliente.Size = New System.Drawing.Size(46, 13)
        Me.Lbl_CodCliente.TabIndex = 13
        Me.Lbl_CodCliente.Text = "............."
        '
        'Lbl_DescCodCliente
        '
        Me.Lbl_DescCodCliente.AutoSize = True
        Me.Lbl_DescCodCliente.Location = New System.Drawing.Point(189, 34)
        Me.Lbl_DescCodCliente.Name = "Lbl_DescCodCliente"
        Me.Lbl_DescCodCliente.Size = New System.Drawing.Size(64, 13)
        Me.Lbl_DescCodCliente.TabIndex = 12
        Me.Lbl_DescCodCliente.Text = "Cod. Cliente"
        '
        'Lbl_DescUser
        '
        Me.Lbl_DescUser.AutoSize = True
        Me.Lbl_DescUser.Location = New System.Drawing.Point(189, 87)
        Me.Lbl_DescUser.Name = "Lbl_DescUser"
        Me.Lbl_DescUser.Size = New System.Drawing.Size(38, 13)
        Me.Lbl_DescUser.TabIndex = 14
        Me.Lbl_DescUser.Text = "UserId"
        '
        'Lbl_DescPassword
        '
        Me.Lbl_DescPassword.AutoSize = True
        Me.Lbl_DescPassword.Location = New System.Drawing.Point(415, 73)
        Me.Lbl_DescPassword.Name = "Lbl_DescPassword"
        Me.Lbl_DescPassword.Size = New System.Drawing.Size(53, 13)
        Me.Lbl_DescPassword.TabIndex = 15
        Me.Lbl_DescPassword.Text = "Password"
        Me.Lbl_DescPassword.Visible = False
        '
        'Cmd_OffLine
        '
        Me.Cmd_OffLine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cmd_OffLine.Location = New System.Drawing.Point(202, 120)
        Me.Cmd_OffLine.Name = "Cmd_OffLine"
        Me.Cmd_OffLine.Size = New System.Drawing.Size(94, 23)
        Me.Cmd_OffLine.TabIndex = 16
        Me.Cmd_OffLine.Text = "OffLine"
        Me.Cmd_OffLine.Visible = False
        '
        'PBar_Avvio
        '
        Me.PBar_Avvio.Location = New System.Drawing.Point(192, 120)
        Me.PBar_Avvio.Name = "PBar_Avvio"
        Me.PBar_Avvio.Size = New System.Drawing.Size(136, 13)
        Me.PBar_Avvio.TabIndex = 17
        '
        'F_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LemonChiffon
        Me.CancelButton = Me.Cmd_Online
        Me.ClientSize = New System.Drawing.Size(426, 144)
        Me.Controls.Add(Me.PBar_Avvio)
        Me.Controls.Add(Me.Cmd_OffLine)
        Me.Controls.Add(Me.Lbl_DescPassword)
        Me.Controls.Add(Me.Lbl_DescUser)
        Me.Controls.Add(Me.Lbl_CodCliente)
        Me.Controls.Add(Me.Lbl_DescCodCliente)
        Me.Controls.Add(Me.Lbl_Stato)
        Me.Controls.Add(Me.Lbl_DescStato)
        Me.Controls.Add(Me.Lbl_Relase)
        Me.Controls.Add(Me.Lbl_DescRelase)
        Me.Controls.Add(Me.Lbl_NomeCliente)
        Me.Controls.Add(Me.Lbl_DescNomeCliente)
        Me.Controls.Add(Me.Cmd_Online)
        Me.Controls.Add(Me.Text_Password)
        Me.Controls.Add(Me.Text_UserID)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Login"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autenticazione Option Market Balance"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_DescNomeCliente As System.Windows.Forms.Label
    Friend WithEvents Lbl_NomeCliente As System.Windows.Forms.Label
    Friend WithEvents Lbl_Relase As System.Windows.Forms.Label
    Friend WithEvents Lbl_DescRelase As System.Windows.Forms.Label
    Friend WithEvents Lbl_Stato As System.Windows.Forms.Label
    Friend WithEvents Lbl_DescStato As System.Windows.Forms.Label
    Friend WithEvents Lbl_CodCliente As System.Windows.Forms.Label
    Friend WithEvents Lbl_DescCodCliente As System.Windows.Forms.Label
    Friend WithEvents Lbl_DescUser As System.Windows.Forms.Label
    Friend WithEvents Lbl_DescPassword As System.Windows.Forms.Label
    Friend WithEvents Cmd_OffLine As System.Windows.Forms.Button
    Friend WithEvents PBar_Avvio As System.Windows.Forms.ProgressBar
End Class
