Partial Class F_Base
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Base))
        Me.Lbl_Stato = New System.Windows.Forms.Label()
        Me.Lbl_DescStato = New System.Windows.Forms.Label()
        Me.Text_Chat = New System.Windows.Forms.TextBox()
        Me.Zip = New AxEvvoDor.AxEvvotraZIPCtrl()
        Me.Frm_GrafSmile = New System.Windows.Forms.GroupBox()
        Me.Cmd_FotoSmile = New System.Windows.Forms.Button()
        Me.Cmd_MouseSmile = New System.Windows.Forms.Button()
        Me.Lbl_CordSmile = New System.Windows.Forms.Label()
        Me.Pan_LegSmile = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lbl_LegSmile2 = New System.Windows.Forms.Label()
        Me.Lbl_LegSmile1 = New System.Windows.Forms.Label()
        Me.Cmd_SmileZM = New System.Windows.Forms.Button()
        Me.Cmd_SmileZP = New System.Windows.Forms.Button()
        Me.Pan_GrafSmile = New System.Windows.Forms.Panel()
        Me.Lbl_SmileDatiNonDisp = New System.Windows.Forms.Label()
        Me.Graf_Smile = New AxecGraphOcx.AxecGraph()
        Me.Frm_GrafRPCPond = New System.Windows.Forms.GroupBox()
        Me.Cmd_FotoPond = New System.Windows.Forms.Button()
        Me.Cmd_MousePond = New System.Windows.Forms.Button()
        Me.Hsc_Pond = New System.Windows.Forms.HScrollBar()
        Me.Lbl_CordVolPond = New System.Windows.Forms.Label()
        Me.Pan_LegPond = New System.Windows.Forms.Panel()
        Me.Lbl_LegPond3 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Lbl_LegPond2 = New System.Windows.Forms.Label()
        Me.Cmd_VolaPondZM = New System.Windows.Forms.Button()
        Me.Cmd_VolaPondZP = New System.Windows.Forms.Button()
        Me.Pan_GrafVolaPond = New System.Windows.Forms.Panel()
        Me.Lbl_VolPondDatiNonDisp = New System.Windows.Forms.Label()
        Me.Graf_VolaPond = New AxecGraphOcx.AxecGraph()
        Me.Frm_Dati = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Cmd_GG_Sup_P = New System.Windows.Forms.Button()
        Me.Cmd_GG_Sup_M = New System.Windows.Forms.Button()
        Me.Cbm_GG_Sup = New System.Windows.Forms.ComboBox()
        Me.Cmd_GG_Inf_P = New System.Windows.Forms.Button()
        Me.Cmd_GG_Inf_M = New System.Windows.Forms.Button()
        Me.Cbm_GG_Inf = New System.Windows.Forms.ComboBox()
        Me.Cmb_Scad = New System.Windows.Forms.ComboBox()
        Me.Frm_GrafDiffOI = New System.Windows.Forms.GroupBox()
        Me.Pan_TkrDiffOI = New System.Windows.Forms.Panel()
        Me.Trk_DiffOI = New System.Windows.Forms.TrackBar()
        Me.Cmd_FotoDiffOI = New System.Windows.Forms.Button()
        Me.Cmd_MouseDiffOI = New System.Windows.Forms.Button()
        Me.Lbl_CordDiffOI = New System.Windows.Forms.Label()
        Me.Pan_LegDiffOI = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Cmd_DiffOIZM = New System.Windows.Forms.Button()
        Me.Cmd_DiffOIZP = New System.Windows.Forms.Button()
        Me.Pan_GrafDiffOI = New System.Windows.Forms.Panel()
        Me.Graf_DiffOI = New AxecGraphOcx.AxecGraph()
        Me.Frm_RipartOI = New System.Windows.Forms.GroupBox()
        Me.Cmd_FotoRipOI = New System.Windows.Forms.Button()
        Me.Cmd_MouseRipOI = New System.Windows.Forms.Button()
        Me.Lbl_CordRipOI = New System.Windows.Forms.Label()
        Me.Pan_LegRipart = New System.Windows.Forms.Panel()
        Me.Lbl_LegRipart3 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Lbl_LegRipart2 = New System.Windows.Forms.Label()
        Me.Cmd_RipartOIZM = New System.Windows.Forms.Button()
        Me.Cmd_RipartOIZP = New System.Windows.Forms.Button()
        Me.Pan_RipartOI = New System.Windows.Forms.Panel()
        Me.Graf_RipartOI = New AxecGraphOcx.AxecGraph()
        Me.Frm_OI = New System.Windows.Forms.GroupBox()
        Me.Pan_TrkOpzOI = New System.Windows.Forms.Panel()
        Me.Trk_OpzOI = New System.Windows.Forms.TrackBar()
        Me.Cmd_FotoOIOpz = New System.Windows.Forms.Button()
        Me.Cmd_MouseOIOpz = New System.Windows.Forms.Button()
        Me.Lbl_CordOIOpz = New System.Windows.Forms.Label()
        Me.Pan_LegOI = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Lbl_LegOI2 = New System.Windows.Forms.Label()
        Me.Lbl_LegOI1 = New System.Windows.Forms.Label()
        Me.Pan_OI = New System.Windows.Forms.Panel()
        Me.Graf_OI = New AxecGraphOcx.AxecGraph()
        Me.Cmd_OIZM = New System.Windows.Forms.Button()
        Me.Cmd_OIZP = New System.Windows.Forms.Button()
        Me.Frm_FutOI = New System.Windows.Forms.GroupBox()
        Me.Lbl_OiFutD2 = New System.Windows.Forms.Label()
        Me.Lbl_OiFutD1 = New System.Windows.Forms.Label()
        Me.Cmd_FotoOIFut = New System.Windows.Forms.Button()
        Me.Cmd_MouseOIFut = New System.Windows.Forms.Button()
        Me.Hsc_OIFut = New System.Windows.Forms.HScrollBar()
        Me.Lbl_CordOIFut = New System.Windows.Forms.Label()
        Me.Pan_LegOIFut = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Lbl_LegOIFut2 = New System.Windows.Forms.Label()
        Me.Lbl_LegOIFut1 = New System.Windows.Forms.Label()
        Me.Pan_FutOI = New System.Windows.Forms.Panel()
        Me.Graf_FutOI = New AxecGraphOcx.AxecGraph()
        Me.Cmd_FutOIZM = New System.Windows.Forms.Button()
        Me.Cmd_FutOIZP = New System.Windows.Forms.Button()
        Me.Frm_GrafSott = New System.Windows.Forms.GroupBox()
        Me.Pan_TrkStorSot = New System.Windows.Forms.Panel()
        Me.Trk_StorSot = New System.Windows.Forms.TrackBar()
        Me.Cmd_FotoStor = New System.Windows.Forms.Button()
        Me.Cmd_MouseStor = New System.Windows.Forms.Button()
        Me.Lbl_CordStor = New System.Windows.Forms.Label()
        Me.Hsc_Stor = New System.Windows.Forms.HScrollBar()
        Me.Pan_GrafSott = New System.Windows.Forms.Panel()
        Me.Graf_Sott = New AxecGraphOcx.AxecGraph()
        Me.Cmd_SottZM = New System.Windows.Forms.Button()
        Me.Cmd_SottZP = New System.Windows.Forms.Button()
        Me.Cmb_Sot = New System.Windows.Forms.ComboBox()
        Me.Frm_InCariamento = New System.Windows.Forms.GroupBox()
        Me.PBar_CambioSott = New System.Windows.Forms.ProgressBar()
        Me.Lbl_InCaricamento = New System.Windows.Forms.Label()
        Me.Frm_Strat = New System.Windows.Forms.GroupBox()
        Me.Pan_TrkStrat = New System.Windows.Forms.Panel()
        Me.Trk_Strat = New System.Windows.Forms.TrackBar()
        Me.Pan_Strat = New System.Windows.Forms.Panel()
        Me.Graf_Strat = New AxecGraphOcx.AxecGraph()
        Me.Cmd_FotoStrat = New System.Windows.Forms.Button()
        Me.Cmd_MouseStrat = New System.Windows.Forms.Button()
        Me.Lbl_CordStrat = New System.Windows.Forms.Label()
        Me.Cmd_StratZM = New System.Windows.Forms.Button()
        Me.Cmd_StratZP = New System.Windows.Forms.Button()
        Me.Cmb_TabDati = New System.Windows.Forms.Button()
        Me.Cmd_End = New System.Windows.Forms.Button()
        Me.Cmd_SelStrat = New System.Windows.Forms.Button()
        Me.Cmd_SelStor = New System.Windows.Forms.Button()
        Me.Cmd_SelDiffOI = New System.Windows.Forms.Button()
        Me.Cmd_SelPond = New System.Windows.Forms.Button()
        Me.Cmd_SelSmile = New System.Windows.Forms.Button()
        Me.Cmd_SelRip = New System.Windows.Forms.Button()
        Me.Cmd_SelOIOpz = New System.Windows.Forms.Button()
        Me.Cmd_SelOIFut = New System.Windows.Forms.Button()
        Me.Cmd_SelTutti = New System.Windows.Forms.Button()
        Me.Tmr_OIFut = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_OIOpz = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Smile = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_DiffOI = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Pond = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Pain = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Strat = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Rip = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Stor = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Lbl_LedConn = New System.Windows.Forms.Label()
        Me.Tmr_Connessione = New System.Windows.Forms.Timer(Me.components)
        Me.Frm_OIRatio = New System.Windows.Forms.GroupBox()
        Me.Rad_RatioOiVol2 = New System.Windows.Forms.RadioButton()
        Me.Rad_RatioOiVol1 = New System.Windows.Forms.RadioButton()
        Me.Cmd_FotoOIRatio = New System.Windows.Forms.Button()
        Me.Cmd_MouseOIRatio = New System.Windows.Forms.Button()
        Me.Hsc_OIRatio = New System.Windows.Forms.HScrollBar()
        Me.Lbl_CordOIRatio = New System.Windows.Forms.Label()
        Me.Pan_LegOIRatio = New System.Windows.Forms.Panel()
        Me.Lbl_LegOIRatio3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Lbl_LegOIRatio2 = New System.Windows.Forms.Label()
        Me.Cmd_OIRatioZM = New System.Windows.Forms.Button()
        Me.Cmd_OIRatioZP = New System.Windows.Forms.Button()
        Me.Pan_GrafOIRatio = New System.Windows.Forms.Panel()
        Me.Graf_OIRatio = New AxecGraphOcx.AxecGraph()
        Me.Cmd_SelOIRatio = New System.Windows.Forms.Button()
        Me.Tmr_OIRatio = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Sock = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Zip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_GrafSmile.SuspendLayout()
        Me.Pan_LegSmile.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_GrafSmile.SuspendLayout()
        CType(Me.Graf_Smile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_GrafRPCPond.SuspendLayout()
        Me.Pan_LegPond.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_GrafVolaPond.SuspendLayout()
        CType(Me.Graf_VolaPond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_GrafDiffOI.SuspendLayout()
        Me.Pan_TkrDiffOI.SuspendLayout()
        CType(Me.Trk_DiffOI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_LegDiffOI.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_GrafDiffOI.SuspendLayout()
        CType(Me.Graf_DiffOI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_RipartOI.SuspendLayout()
        Me.Pan_LegRipart.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_RipartOI.SuspendLayout()
        CType(Me.Graf_RipartOI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_OI.SuspendLayout()
        Me.Pan_TrkOpzOI.SuspendLayout()
        CType(Me.Trk_OpzOI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_LegOI.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_OI.SuspendLayout()
        CType(Me.Graf_OI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_FutOI.SuspendLayout()
        Me.Pan_LegOIFut.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_FutOI.SuspendLayout()
        CType(Me.Graf_FutOI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_GrafSott.SuspendLayout()
        Me.Pan_TrkStorSot.SuspendLayout()
        CType(Me.Trk_StorSot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_GrafSott.SuspendLayout()
        CType(Me.Graf_Sott, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_InCariamento.SuspendLayout()
        Me.Frm_Strat.SuspendLayout()
        Me.Pan_TrkStrat.SuspendLayout()
        CType(Me.Trk_Strat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Strat.SuspendLayout()
        CType(Me.Graf_Strat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_OIRatio.SuspendLayout()
        Me.Pan_LegOIRatio.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_GrafOIRatio.SuspendLayout()
        CType(Me.Graf_OIRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_Stato
        '
        Me.Lbl_Stato.AutoSize = True
        Me.Lbl_Stato.Location = New System.Drawing.Point(264, 32)
        Me.Lbl_Stato.Name = "Lbl_Stato"
        Me.Lbl_Stato.Size = New System.Drawing.Size(67, 13)
        Me.Lbl_Stato.TabIndex = 13
        Me.Lbl_Stato.Text = "...................."
        '
        'Lbl_DescStato
        '
        Me.Lbl_DescStato.AutoSize = True
        Me.Lbl_DescStato.Location = New System.Drawing.Point(195, 32)
        Me.Lbl_DescStato.Name = "Lbl_DescStato"
        Me.Lbl_DescStato.Size = New System.Drawing.Size(63, 13)
        Me.Lbl_DescStato.TabIndex = 12
        Me.Lbl_DescStato.Text = "Stato Conn."
        '
        'Text_Chat
        '
        Me.Text_Chat.BackColor = System.Drawing.Color.White
        Me.Text_Chat.Location = New System.Drawing.Point(12, 29)
        Me.Text_Chat.Multiline = True
        Me.Text_Chat.Name = "Text_Chat"
        Me.Text_Chat.ReadOnly = True
        Me.Text_Chat.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_Chat.Size = New System.Drawing.Size(170, 81)
        Me.Text_Chat.TabIndex = 14
        '
        'Zip
        '
        Me.Zip.Enabled = True
        Me.Zip.Location = New System.Drawing.Point(193, 54)
        Me.Zip.Name = "Zip"
        Me.Zip.OcxState = CType(resources.GetObject("Zip.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Zip.Size = New System.Drawing.Size(37, 31)
        Me.Zip.TabIndex = 15
        '
        'Frm_GrafSmile
        '
        Me.Frm_GrafSmile.Controls.Add(Me.Cmd_FotoSmile)
        Me.Frm_GrafSmile.Controls.Add(Me.Cmd_MouseSmile)
        Me.Frm_GrafSmile.Controls.Add(Me.Lbl_CordSmile)
        Me.Frm_GrafSmile.Controls.Add(Me.Pan_LegSmile)
        Me.Frm_GrafSmile.Controls.Add(Me.Cmd_SmileZM)
        Me.Frm_GrafSmile.Controls.Add(Me.Cmd_SmileZP)
        Me.Frm_GrafSmile.Controls.Add(Me.Pan_GrafSmile)
        Me.Frm_GrafSmile.Location = New System.Drawing.Point(481, 546)
        Me.Frm_GrafSmile.Name = "Frm_GrafSmile"
        Me.Frm_GrafSmile.Size = New System.Drawing.Size(249, 139)
        Me.Frm_GrafSmile.TabIndex = 32
        Me.Frm_GrafSmile.TabStop = False
        Me.Frm_GrafSmile.Text = " Grafico Smile di Volatilità Opzioni"
        '
        'Cmd_FotoSmile
        '
        Me.Cmd_FotoSmile.Image = CType(resources.GetObject("Cmd_FotoSmile.Image"), System.Drawing.Image)
        Me.Cmd_FotoSmile.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoSmile.Location = New System.Drawing.Point(149, 14)
        Me.Cmd_FotoSmile.Name = "Cmd_FotoSmile"
        Me.Cmd_FotoSmile.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoSmile.TabIndex = 100
        Me.Cmd_FotoSmile.UseVisualStyleBackColor = True
        '
        'Cmd_MouseSmile
        '
        Me.Cmd_MouseSmile.Image = CType(resources.GetObject("Cmd_MouseSmile.Image"), System.Drawing.Image)
        Me.Cmd_MouseSmile.Location = New System.Drawing.Point(120, 14)
        Me.Cmd_MouseSmile.Name = "Cmd_MouseSmile"
        Me.Cmd_MouseSmile.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseSmile.TabIndex = 99
        Me.Cmd_MouseSmile.UseVisualStyleBackColor = True
        '
        'Lbl_CordSmile
        '
        Me.Lbl_CordSmile.AutoSize = True
        Me.Lbl_CordSmile.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordSmile.Location = New System.Drawing.Point(194, 18)
        Me.Lbl_CordSmile.Name = "Lbl_CordSmile"
        Me.Lbl_CordSmile.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordSmile.TabIndex = 98
        Me.Lbl_CordSmile.Text = "."
        Me.Lbl_CordSmile.Visible = False
        '
        'Pan_LegSmile
        '
        Me.Pan_LegSmile.Controls.Add(Me.PictureBox1)
        Me.Pan_LegSmile.Controls.Add(Me.Lbl_LegSmile2)
        Me.Pan_LegSmile.Controls.Add(Me.Lbl_LegSmile1)
        Me.Pan_LegSmile.Location = New System.Drawing.Point(16, 97)
        Me.Pan_LegSmile.Name = "Pan_LegSmile"
        Me.Pan_LegSmile.Size = New System.Drawing.Size(117, 28)
        Me.Pan_LegSmile.TabIndex = 95
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 22)
        Me.PictureBox1.TabIndex = 95
        Me.PictureBox1.TabStop = False
        '
        'Lbl_LegSmile2
        '
        Me.Lbl_LegSmile2.AutoSize = True
        Me.Lbl_LegSmile2.Location = New System.Drawing.Point(35, 13)
        Me.Lbl_LegSmile2.Name = "Lbl_LegSmile2"
        Me.Lbl_LegSmile2.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_LegSmile2.TabIndex = 94
        Me.Lbl_LegSmile2.Text = "."
        '
        'Lbl_LegSmile1
        '
        Me.Lbl_LegSmile1.AutoSize = True
        Me.Lbl_LegSmile1.Location = New System.Drawing.Point(35, 1)
        Me.Lbl_LegSmile1.Name = "Lbl_LegSmile1"
        Me.Lbl_LegSmile1.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_LegSmile1.TabIndex = 93
        Me.Lbl_LegSmile1.Text = "."
        '
        'Cmd_SmileZM
        '
        Me.Cmd_SmileZM.Image = CType(resources.GetObject("Cmd_SmileZM.Image"), System.Drawing.Image)
        Me.Cmd_SmileZM.Location = New System.Drawing.Point(33, 14)
        Me.Cmd_SmileZM.Name = "Cmd_SmileZM"
        Me.Cmd_SmileZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_SmileZM.TabIndex = 87
        Me.Cmd_SmileZM.UseVisualStyleBackColor = True
        '
        'Cmd_SmileZP
        '
        Me.Cmd_SmileZP.Image = CType(resources.GetObject("Cmd_SmileZP.Image"), System.Drawing.Image)
        Me.Cmd_SmileZP.Location = New System.Drawing.Point(6, 14)
        Me.Cmd_SmileZP.Name = "Cmd_SmileZP"
        Me.Cmd_SmileZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_SmileZP.TabIndex = 86
        Me.Cmd_SmileZP.UseVisualStyleBackColor = True
        '
        'Pan_GrafSmile
        '
        Me.Pan_GrafSmile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_GrafSmile.Controls.Add(Me.Lbl_SmileDatiNonDisp)
        Me.Pan_GrafSmile.Controls.Add(Me.Graf_Smile)
        Me.Pan_GrafSmile.Location = New System.Drawing.Point(16, 43)
        Me.Pan_GrafSmile.Name = "Pan_GrafSmile"
        Me.Pan_GrafSmile.Size = New System.Drawing.Size(130, 48)
        Me.Pan_GrafSmile.TabIndex = 85
        '
        'Lbl_SmileDatiNonDisp
        '
        Me.Lbl_SmileDatiNonDisp.AutoSize = True
        Me.Lbl_SmileDatiNonDisp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_SmileDatiNonDisp.ForeColor = System.Drawing.Color.Red
        Me.Lbl_SmileDatiNonDisp.Location = New System.Drawing.Point(-18, 17)
        Me.Lbl_SmileDatiNonDisp.Name = "Lbl_SmileDatiNonDisp"
        Me.Lbl_SmileDatiNonDisp.Size = New System.Drawing.Size(167, 15)
        Me.Lbl_SmileDatiNonDisp.TabIndex = 118
        Me.Lbl_SmileDatiNonDisp.Text = "Dati Volatilità Non Disponibili"
        Me.Lbl_SmileDatiNonDisp.Visible = False
        '
        'Graf_Smile
        '
        Me.Graf_Smile.Enabled = True
        Me.Graf_Smile.Location = New System.Drawing.Point(3, 3)
        Me.Graf_Smile.Name = "Graf_Smile"
        Me.Graf_Smile.OcxState = CType(resources.GetObject("Graf_Smile.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_Smile.Size = New System.Drawing.Size(52, 39)
        Me.Graf_Smile.TabIndex = 83
        '
        'Frm_GrafRPCPond
        '
        Me.Frm_GrafRPCPond.Controls.Add(Me.Cmd_FotoPond)
        Me.Frm_GrafRPCPond.Controls.Add(Me.Cmd_MousePond)
        Me.Frm_GrafRPCPond.Controls.Add(Me.Hsc_Pond)
        Me.Frm_GrafRPCPond.Controls.Add(Me.Lbl_CordVolPond)
        Me.Frm_GrafRPCPond.Controls.Add(Me.Pan_LegPond)
        Me.Frm_GrafRPCPond.Controls.Add(Me.Cmd_VolaPondZM)
        Me.Frm_GrafRPCPond.Controls.Add(Me.Cmd_VolaPondZP)
        Me.Frm_GrafRPCPond.Controls.Add(Me.Pan_GrafVolaPond)
        Me.Frm_GrafRPCPond.Location = New System.Drawing.Point(703, 381)
        Me.Frm_GrafRPCPond.Name = "Frm_GrafRPCPond"
        Me.Frm_GrafRPCPond.Size = New System.Drawing.Size(249, 159)
        Me.Frm_GrafRPCPond.TabIndex = 33
        Me.Frm_GrafRPCPond.TabStop = False
        Me.Frm_GrafRPCPond.Text = " Grafico Ratio P/C Volatilità Ponderata "
        '
        'Cmd_FotoPond
        '
        Me.Cmd_FotoPond.Image = CType(resources.GetObject("Cmd_FotoPond.Image"), System.Drawing.Image)
        Me.Cmd_FotoPond.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoPond.Location = New System.Drawing.Point(155, 19)
        Me.Cmd_FotoPond.Name = "Cmd_FotoPond"
        Me.Cmd_FotoPond.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoPond.TabIndex = 113
        Me.Cmd_FotoPond.UseVisualStyleBackColor = True
        '
        'Cmd_MousePond
        '
        Me.Cmd_MousePond.Image = CType(resources.GetObject("Cmd_MousePond.Image"), System.Drawing.Image)
        Me.Cmd_MousePond.Location = New System.Drawing.Point(126, 19)
        Me.Cmd_MousePond.Name = "Cmd_MousePond"
        Me.Cmd_MousePond.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MousePond.TabIndex = 112
        Me.Cmd_MousePond.UseVisualStyleBackColor = True
        '
        'Hsc_Pond
        '
        Me.Hsc_Pond.LargeChange = 1
        Me.Hsc_Pond.Location = New System.Drawing.Point(155, 45)
        Me.Hsc_Pond.Name = "Hsc_Pond"
        Me.Hsc_Pond.Size = New System.Drawing.Size(85, 13)
        Me.Hsc_Pond.TabIndex = 111
        '
        'Lbl_CordVolPond
        '
        Me.Lbl_CordVolPond.AutoSize = True
        Me.Lbl_CordVolPond.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordVolPond.Location = New System.Drawing.Point(197, 23)
        Me.Lbl_CordVolPond.Name = "Lbl_CordVolPond"
        Me.Lbl_CordVolPond.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordVolPond.TabIndex = 97
        Me.Lbl_CordVolPond.Text = "."
        Me.Lbl_CordVolPond.Visible = False
        '
        'Pan_LegPond
        '
        Me.Pan_LegPond.Controls.Add(Me.Lbl_LegPond3)
        Me.Pan_LegPond.Controls.Add(Me.PictureBox3)
        Me.Pan_LegPond.Controls.Add(Me.Lbl_LegPond2)
        Me.Pan_LegPond.Location = New System.Drawing.Point(8, 111)
        Me.Pan_LegPond.Name = "Pan_LegPond"
        Me.Pan_LegPond.Size = New System.Drawing.Size(200, 28)
        Me.Pan_LegPond.TabIndex = 96
        '
        'Lbl_LegPond3
        '
        Me.Lbl_LegPond3.AutoSize = True
        Me.Lbl_LegPond3.Location = New System.Drawing.Point(36, 13)
        Me.Lbl_LegPond3.Name = "Lbl_LegPond3"
        Me.Lbl_LegPond3.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_LegPond3.TabIndex = 97
        Me.Lbl_LegPond3.Text = "Volat.Pond. P."
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 22)
        Me.PictureBox3.TabIndex = 96
        Me.PictureBox3.TabStop = False
        '
        'Lbl_LegPond2
        '
        Me.Lbl_LegPond2.AutoSize = True
        Me.Lbl_LegPond2.Location = New System.Drawing.Point(36, 1)
        Me.Lbl_LegPond2.Name = "Lbl_LegPond2"
        Me.Lbl_LegPond2.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_LegPond2.TabIndex = 94
        Me.Lbl_LegPond2.Text = "Volat.Pond. C."
        '
        'Cmd_VolaPondZM
        '
        Me.Cmd_VolaPondZM.Image = CType(resources.GetObject("Cmd_VolaPondZM.Image"), System.Drawing.Image)
        Me.Cmd_VolaPondZM.Location = New System.Drawing.Point(33, 19)
        Me.Cmd_VolaPondZM.Name = "Cmd_VolaPondZM"
        Me.Cmd_VolaPondZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_VolaPondZM.TabIndex = 92
        Me.Cmd_VolaPondZM.UseVisualStyleBackColor = True
        '
        'Cmd_VolaPondZP
        '
        Me.Cmd_VolaPondZP.Image = CType(resources.GetObject("Cmd_VolaPondZP.Image"), System.Drawing.Image)
        Me.Cmd_VolaPondZP.Location = New System.Drawing.Point(6, 19)
        Me.Cmd_VolaPondZP.Name = "Cmd_VolaPondZP"
        Me.Cmd_VolaPondZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_VolaPondZP.TabIndex = 91
        Me.Cmd_VolaPondZP.UseVisualStyleBackColor = True
        '
        'Pan_GrafVolaPond
        '
        Me.Pan_GrafVolaPond.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_GrafVolaPond.Controls.Add(Me.Lbl_VolPondDatiNonDisp)
        Me.Pan_GrafVolaPond.Controls.Add(Me.Graf_VolaPond)
        Me.Pan_GrafVolaPond.Location = New System.Drawing.Point(8, 48)
        Me.Pan_GrafVolaPond.Name = "Pan_GrafVolaPond"
        Me.Pan_GrafVolaPond.Size = New System.Drawing.Size(128, 57)
        Me.Pan_GrafVolaPond.TabIndex = 90
        '
        'Lbl_VolPondDatiNonDisp
        '
        Me.Lbl_VolPondDatiNonDisp.AutoSize = True
        Me.Lbl_VolPondDatiNonDisp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_VolPondDatiNonDisp.ForeColor = System.Drawing.Color.Red
        Me.Lbl_VolPondDatiNonDisp.Location = New System.Drawing.Point(-19, 21)
        Me.Lbl_VolPondDatiNonDisp.Name = "Lbl_VolPondDatiNonDisp"
        Me.Lbl_VolPondDatiNonDisp.Size = New System.Drawing.Size(167, 15)
        Me.Lbl_VolPondDatiNonDisp.TabIndex = 117
        Me.Lbl_VolPondDatiNonDisp.Text = "Dati Volatilità Non Disponibili"
        Me.Lbl_VolPondDatiNonDisp.Visible = False
        '
        'Graf_VolaPond
        '
        Me.Graf_VolaPond.Enabled = True
        Me.Graf_VolaPond.Location = New System.Drawing.Point(3, 3)
        Me.Graf_VolaPond.Name = "Graf_VolaPond"
        Me.Graf_VolaPond.OcxState = CType(resources.GetObject("Graf_VolaPond.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_VolaPond.Size = New System.Drawing.Size(51, 39)
        Me.Graf_VolaPond.TabIndex = 83
        '
        'Frm_Dati
        '
        Me.Frm_Dati.Location = New System.Drawing.Point(435, 126)
        Me.Frm_Dati.Name = "Frm_Dati"
        Me.Frm_Dati.Size = New System.Drawing.Size(160, 98)
        Me.Frm_Dati.TabIndex = 34
        Me.Frm_Dati.TabStop = False
        Me.Frm_Dati.Text = " Dati Opzioni "
        Me.Frm_Dati.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(748, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 20)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Cmd_GG_Sup_P
        '
        Me.Cmd_GG_Sup_P.Image = CType(resources.GetObject("Cmd_GG_Sup_P.Image"), System.Drawing.Image)
        Me.Cmd_GG_Sup_P.Location = New System.Drawing.Point(847, 82)
        Me.Cmd_GG_Sup_P.Name = "Cmd_GG_Sup_P"
        Me.Cmd_GG_Sup_P.Size = New System.Drawing.Size(23, 21)
        Me.Cmd_GG_Sup_P.TabIndex = 42
        Me.Cmd_GG_Sup_P.UseVisualStyleBackColor = True
        '
        'Cmd_GG_Sup_M
        '
        Me.Cmd_GG_Sup_M.Image = CType(resources.GetObject("Cmd_GG_Sup_M.Image"), System.Drawing.Image)
        Me.Cmd_GG_Sup_M.Location = New System.Drawing.Point(730, 83)
        Me.Cmd_GG_Sup_M.Name = "Cmd_GG_Sup_M"
        Me.Cmd_GG_Sup_M.Size = New System.Drawing.Size(23, 21)
        Me.Cmd_GG_Sup_M.TabIndex = 41
        Me.Cmd_GG_Sup_M.UseVisualStyleBackColor = True
        '
        'Cbm_GG_Sup
        '
        Me.Cbm_GG_Sup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbm_GG_Sup.FormattingEnabled = True
        Me.Cbm_GG_Sup.Location = New System.Drawing.Point(761, 84)
        Me.Cbm_GG_Sup.Name = "Cbm_GG_Sup"
        Me.Cbm_GG_Sup.Size = New System.Drawing.Size(78, 21)
        Me.Cbm_GG_Sup.TabIndex = 40
        '
        'Cmd_GG_Inf_P
        '
        Me.Cmd_GG_Inf_P.Image = CType(resources.GetObject("Cmd_GG_Inf_P.Image"), System.Drawing.Image)
        Me.Cmd_GG_Inf_P.Location = New System.Drawing.Point(701, 84)
        Me.Cmd_GG_Inf_P.Name = "Cmd_GG_Inf_P"
        Me.Cmd_GG_Inf_P.Size = New System.Drawing.Size(23, 21)
        Me.Cmd_GG_Inf_P.TabIndex = 39
        Me.Cmd_GG_Inf_P.UseVisualStyleBackColor = True
        '
        'Cmd_GG_Inf_M
        '
        Me.Cmd_GG_Inf_M.Image = CType(resources.GetObject("Cmd_GG_Inf_M.Image"), System.Drawing.Image)
        Me.Cmd_GG_Inf_M.Location = New System.Drawing.Point(587, 84)
        Me.Cmd_GG_Inf_M.Name = "Cmd_GG_Inf_M"
        Me.Cmd_GG_Inf_M.Size = New System.Drawing.Size(23, 21)
        Me.Cmd_GG_Inf_M.TabIndex = 38
        Me.Cmd_GG_Inf_M.UseVisualStyleBackColor = True
        '
        'Cbm_GG_Inf
        '
        Me.Cbm_GG_Inf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbm_GG_Inf.FormattingEnabled = True
        Me.Cbm_GG_Inf.Location = New System.Drawing.Point(615, 85)
        Me.Cbm_GG_Inf.Name = "Cbm_GG_Inf"
        Me.Cbm_GG_Inf.Size = New System.Drawing.Size(78, 21)
        Me.Cbm_GG_Inf.TabIndex = 37
        '
        'Cmb_Scad
        '
        Me.Cmb_Scad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Scad.FormattingEnabled = True
        Me.Cmb_Scad.Location = New System.Drawing.Point(420, 85)
        Me.Cmb_Scad.Name = "Cmb_Scad"
        Me.Cmb_Scad.Size = New System.Drawing.Size(160, 21)
        Me.Cmb_Scad.TabIndex = 36
        '
        'Frm_GrafDiffOI
        '
        Me.Frm_GrafDiffOI.Controls.Add(Me.Pan_TkrDiffOI)
        Me.Frm_GrafDiffOI.Controls.Add(Me.Cmd_FotoDiffOI)
        Me.Frm_GrafDiffOI.Controls.Add(Me.Cmd_MouseDiffOI)
        Me.Frm_GrafDiffOI.Controls.Add(Me.Lbl_CordDiffOI)
        Me.Frm_GrafDiffOI.Controls.Add(Me.Pan_LegDiffOI)
        Me.Frm_GrafDiffOI.Controls.Add(Me.Cmd_DiffOIZM)
        Me.Frm_GrafDiffOI.Controls.Add(Me.Cmd_DiffOIZP)
        Me.Frm_GrafDiffOI.Controls.Add(Me.Pan_GrafDiffOI)
        Me.Frm_GrafDiffOI.Location = New System.Drawing.Point(264, 381)
        Me.Frm_GrafDiffOI.Name = "Frm_GrafDiffOI"
        Me.Frm_GrafDiffOI.Size = New System.Drawing.Size(211, 155)
        Me.Frm_GrafDiffOI.TabIndex = 73
        Me.Frm_GrafDiffOI.TabStop = False
        Me.Frm_GrafDiffOI.Text = " Grafico Diff. O.I. e Somma Volumi Opzioni "
        '
        'Pan_TkrDiffOI
        '
        Me.Pan_TkrDiffOI.Controls.Add(Me.Trk_DiffOI)
        Me.Pan_TkrDiffOI.Location = New System.Drawing.Point(99, 79)
        Me.Pan_TkrDiffOI.Name = "Pan_TkrDiffOI"
        Me.Pan_TkrDiffOI.Size = New System.Drawing.Size(60, 22)
        Me.Pan_TkrDiffOI.TabIndex = 118
        '
        'Trk_DiffOI
        '
        Me.Trk_DiffOI.Location = New System.Drawing.Point(-5, 0)
        Me.Trk_DiffOI.Name = "Trk_DiffOI"
        Me.Trk_DiffOI.Size = New System.Drawing.Size(71, 45)
        Me.Trk_DiffOI.TabIndex = 119
        '
        'Cmd_FotoDiffOI
        '
        Me.Cmd_FotoDiffOI.Image = CType(resources.GetObject("Cmd_FotoDiffOI.Image"), System.Drawing.Image)
        Me.Cmd_FotoDiffOI.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoDiffOI.Location = New System.Drawing.Point(155, 19)
        Me.Cmd_FotoDiffOI.Name = "Cmd_FotoDiffOI"
        Me.Cmd_FotoDiffOI.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoDiffOI.TabIndex = 102
        Me.Cmd_FotoDiffOI.UseVisualStyleBackColor = True
        '
        'Cmd_MouseDiffOI
        '
        Me.Cmd_MouseDiffOI.Image = CType(resources.GetObject("Cmd_MouseDiffOI.Image"), System.Drawing.Image)
        Me.Cmd_MouseDiffOI.Location = New System.Drawing.Point(126, 19)
        Me.Cmd_MouseDiffOI.Name = "Cmd_MouseDiffOI"
        Me.Cmd_MouseDiffOI.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseDiffOI.TabIndex = 101
        Me.Cmd_MouseDiffOI.UseVisualStyleBackColor = True
        '
        'Lbl_CordDiffOI
        '
        Me.Lbl_CordDiffOI.AutoSize = True
        Me.Lbl_CordDiffOI.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordDiffOI.Location = New System.Drawing.Point(167, 62)
        Me.Lbl_CordDiffOI.Name = "Lbl_CordDiffOI"
        Me.Lbl_CordDiffOI.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordDiffOI.TabIndex = 99
        Me.Lbl_CordDiffOI.Text = "."
        Me.Lbl_CordDiffOI.Visible = False
        '
        'Pan_LegDiffOI
        '
        Me.Pan_LegDiffOI.Controls.Add(Me.Label3)
        Me.Pan_LegDiffOI.Controls.Add(Me.Label4)
        Me.Pan_LegDiffOI.Controls.Add(Me.PictureBox9)
        Me.Pan_LegDiffOI.Controls.Add(Me.Label2)
        Me.Pan_LegDiffOI.Controls.Add(Me.Label1)
        Me.Pan_LegDiffOI.Controls.Add(Me.PictureBox8)
        Me.Pan_LegDiffOI.Location = New System.Drawing.Point(6, 111)
        Me.Pan_LegDiffOI.Name = "Pan_LegDiffOI"
        Me.Pan_LegDiffOI.Size = New System.Drawing.Size(172, 28)
        Me.Pan_LegDiffOI.TabIndex = 96
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(95, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Somma Vol. P"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(95, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Somma Vol. C"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(80, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(10, 22)
        Me.PictureBox9.TabIndex = 98
        Me.PictureBox9.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Diff.OI P"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Diff.OI C"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(10, 22)
        Me.PictureBox8.TabIndex = 95
        Me.PictureBox8.TabStop = False
        '
        'Cmd_DiffOIZM
        '
        Me.Cmd_DiffOIZM.Image = CType(resources.GetObject("Cmd_DiffOIZM.Image"), System.Drawing.Image)
        Me.Cmd_DiffOIZM.Location = New System.Drawing.Point(42, 18)
        Me.Cmd_DiffOIZM.Name = "Cmd_DiffOIZM"
        Me.Cmd_DiffOIZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_DiffOIZM.TabIndex = 92
        Me.Cmd_DiffOIZM.UseVisualStyleBackColor = True
        '
        'Cmd_DiffOIZP
        '
        Me.Cmd_DiffOIZP.Image = CType(resources.GetObject("Cmd_DiffOIZP.Image"), System.Drawing.Image)
        Me.Cmd_DiffOIZP.Location = New System.Drawing.Point(15, 18)
        Me.Cmd_DiffOIZP.Name = "Cmd_DiffOIZP"
        Me.Cmd_DiffOIZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_DiffOIZP.TabIndex = 91
        Me.Cmd_DiffOIZP.UseVisualStyleBackColor = True
        '
        'Pan_GrafDiffOI
        '
        Me.Pan_GrafDiffOI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_GrafDiffOI.Controls.Add(Me.Graf_DiffOI)
        Me.Pan_GrafDiffOI.Location = New System.Drawing.Point(16, 47)
        Me.Pan_GrafDiffOI.Name = "Pan_GrafDiffOI"
        Me.Pan_GrafDiffOI.Size = New System.Drawing.Size(79, 54)
        Me.Pan_GrafDiffOI.TabIndex = 90
        '
        'Graf_DiffOI
        '
        Me.Graf_DiffOI.Enabled = True
        Me.Graf_DiffOI.Location = New System.Drawing.Point(16, 8)
        Me.Graf_DiffOI.Name = "Graf_DiffOI"
        Me.Graf_DiffOI.OcxState = CType(resources.GetObject("Graf_DiffOI.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_DiffOI.Size = New System.Drawing.Size(52, 45)
        Me.Graf_DiffOI.TabIndex = 83
        '
        'Frm_RipartOI
        '
        Me.Frm_RipartOI.Controls.Add(Me.Cmd_FotoRipOI)
        Me.Frm_RipartOI.Controls.Add(Me.Cmd_MouseRipOI)
        Me.Frm_RipartOI.Controls.Add(Me.Lbl_CordRipOI)
        Me.Frm_RipartOI.Controls.Add(Me.Pan_LegRipart)
        Me.Frm_RipartOI.Controls.Add(Me.Cmd_RipartOIZM)
        Me.Frm_RipartOI.Controls.Add(Me.Cmd_RipartOIZP)
        Me.Frm_RipartOI.Controls.Add(Me.Pan_RipartOI)
        Me.Frm_RipartOI.Location = New System.Drawing.Point(264, 546)
        Me.Frm_RipartOI.Name = "Frm_RipartOI"
        Me.Frm_RipartOI.Size = New System.Drawing.Size(211, 139)
        Me.Frm_RipartOI.TabIndex = 75
        Me.Frm_RipartOI.TabStop = False
        Me.Frm_RipartOI.Text = " Ripartizione O.I. Opzioni "
        '
        'Cmd_FotoRipOI
        '
        Me.Cmd_FotoRipOI.Image = CType(resources.GetObject("Cmd_FotoRipOI.Image"), System.Drawing.Image)
        Me.Cmd_FotoRipOI.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoRipOI.Location = New System.Drawing.Point(156, 18)
        Me.Cmd_FotoRipOI.Name = "Cmd_FotoRipOI"
        Me.Cmd_FotoRipOI.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoRipOI.TabIndex = 104
        Me.Cmd_FotoRipOI.UseVisualStyleBackColor = True
        '
        'Cmd_MouseRipOI
        '
        Me.Cmd_MouseRipOI.Image = CType(resources.GetObject("Cmd_MouseRipOI.Image"), System.Drawing.Image)
        Me.Cmd_MouseRipOI.Location = New System.Drawing.Point(127, 18)
        Me.Cmd_MouseRipOI.Name = "Cmd_MouseRipOI"
        Me.Cmd_MouseRipOI.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseRipOI.TabIndex = 103
        Me.Cmd_MouseRipOI.UseVisualStyleBackColor = True
        '
        'Lbl_CordRipOI
        '
        Me.Lbl_CordRipOI.AutoSize = True
        Me.Lbl_CordRipOI.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordRipOI.Location = New System.Drawing.Point(142, 73)
        Me.Lbl_CordRipOI.Name = "Lbl_CordRipOI"
        Me.Lbl_CordRipOI.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordRipOI.TabIndex = 99
        Me.Lbl_CordRipOI.Text = "."
        Me.Lbl_CordRipOI.Visible = False
        '
        'Pan_LegRipart
        '
        Me.Pan_LegRipart.Controls.Add(Me.Lbl_LegRipart3)
        Me.Pan_LegRipart.Controls.Add(Me.PictureBox5)
        Me.Pan_LegRipart.Controls.Add(Me.Lbl_LegRipart2)
        Me.Pan_LegRipart.Location = New System.Drawing.Point(8, 105)
        Me.Pan_LegRipart.Name = "Pan_LegRipart"
        Me.Pan_LegRipart.Size = New System.Drawing.Size(126, 28)
        Me.Pan_LegRipart.TabIndex = 97
        '
        'Lbl_LegRipart3
        '
        Me.Lbl_LegRipart3.AutoSize = True
        Me.Lbl_LegRipart3.Location = New System.Drawing.Point(36, 13)
        Me.Lbl_LegRipart3.Name = "Lbl_LegRipart3"
        Me.Lbl_LegRipart3.Size = New System.Drawing.Size(81, 13)
        Me.Lbl_LegRipart3.TabIndex = 97
        Me.Lbl_LegRipart3.Text = "Ripartizione Put"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 22)
        Me.PictureBox5.TabIndex = 96
        Me.PictureBox5.TabStop = False
        '
        'Lbl_LegRipart2
        '
        Me.Lbl_LegRipart2.AutoSize = True
        Me.Lbl_LegRipart2.Location = New System.Drawing.Point(36, 1)
        Me.Lbl_LegRipart2.Name = "Lbl_LegRipart2"
        Me.Lbl_LegRipart2.Size = New System.Drawing.Size(82, 13)
        Me.Lbl_LegRipart2.TabIndex = 94
        Me.Lbl_LegRipart2.Text = "Ripartizione Call"
        '
        'Cmd_RipartOIZM
        '
        Me.Cmd_RipartOIZM.Image = CType(resources.GetObject("Cmd_RipartOIZM.Image"), System.Drawing.Image)
        Me.Cmd_RipartOIZM.Location = New System.Drawing.Point(41, 19)
        Me.Cmd_RipartOIZM.Name = "Cmd_RipartOIZM"
        Me.Cmd_RipartOIZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_RipartOIZM.TabIndex = 91
        Me.Cmd_RipartOIZM.UseVisualStyleBackColor = True
        '
        'Cmd_RipartOIZP
        '
        Me.Cmd_RipartOIZP.Image = CType(resources.GetObject("Cmd_RipartOIZP.Image"), System.Drawing.Image)
        Me.Cmd_RipartOIZP.Location = New System.Drawing.Point(14, 19)
        Me.Cmd_RipartOIZP.Name = "Cmd_RipartOIZP"
        Me.Cmd_RipartOIZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_RipartOIZP.TabIndex = 90
        Me.Cmd_RipartOIZP.UseVisualStyleBackColor = True
        '
        'Pan_RipartOI
        '
        Me.Pan_RipartOI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_RipartOI.Controls.Add(Me.Graf_RipartOI)
        Me.Pan_RipartOI.Location = New System.Drawing.Point(12, 54)
        Me.Pan_RipartOI.Name = "Pan_RipartOI"
        Me.Pan_RipartOI.Size = New System.Drawing.Size(69, 48)
        Me.Pan_RipartOI.TabIndex = 87
        '
        'Graf_RipartOI
        '
        Me.Graf_RipartOI.Enabled = True
        Me.Graf_RipartOI.Location = New System.Drawing.Point(3, 3)
        Me.Graf_RipartOI.Name = "Graf_RipartOI"
        Me.Graf_RipartOI.OcxState = CType(resources.GetObject("Graf_RipartOI.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_RipartOI.Size = New System.Drawing.Size(52, 39)
        Me.Graf_RipartOI.TabIndex = 83
        '
        'Frm_OI
        '
        Me.Frm_OI.Controls.Add(Me.Pan_TrkOpzOI)
        Me.Frm_OI.Controls.Add(Me.Cmd_FotoOIOpz)
        Me.Frm_OI.Controls.Add(Me.Cmd_MouseOIOpz)
        Me.Frm_OI.Controls.Add(Me.Lbl_CordOIOpz)
        Me.Frm_OI.Controls.Add(Me.Pan_LegOI)
        Me.Frm_OI.Controls.Add(Me.Pan_OI)
        Me.Frm_OI.Controls.Add(Me.Cmd_OIZM)
        Me.Frm_OI.Controls.Add(Me.Cmd_OIZP)
        Me.Frm_OI.Location = New System.Drawing.Point(12, 546)
        Me.Frm_OI.Name = "Frm_OI"
        Me.Frm_OI.Size = New System.Drawing.Size(246, 139)
        Me.Frm_OI.TabIndex = 77
        Me.Frm_OI.TabStop = False
        Me.Frm_OI.Text = " Grafico O.I. Opzioni"
        '
        'Pan_TrkOpzOI
        '
        Me.Pan_TrkOpzOI.Controls.Add(Me.Trk_OpzOI)
        Me.Pan_TrkOpzOI.Location = New System.Drawing.Point(149, 103)
        Me.Pan_TrkOpzOI.Name = "Pan_TrkOpzOI"
        Me.Pan_TrkOpzOI.Size = New System.Drawing.Size(60, 22)
        Me.Pan_TrkOpzOI.TabIndex = 119
        '
        'Trk_OpzOI
        '
        Me.Trk_OpzOI.Location = New System.Drawing.Point(-5, 0)
        Me.Trk_OpzOI.Name = "Trk_OpzOI"
        Me.Trk_OpzOI.Size = New System.Drawing.Size(71, 45)
        Me.Trk_OpzOI.TabIndex = 119
        '
        'Cmd_FotoOIOpz
        '
        Me.Cmd_FotoOIOpz.Image = CType(resources.GetObject("Cmd_FotoOIOpz.Image"), System.Drawing.Image)
        Me.Cmd_FotoOIOpz.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoOIOpz.Location = New System.Drawing.Point(163, 19)
        Me.Cmd_FotoOIOpz.Name = "Cmd_FotoOIOpz"
        Me.Cmd_FotoOIOpz.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoOIOpz.TabIndex = 106
        Me.Cmd_FotoOIOpz.UseVisualStyleBackColor = True
        '
        'Cmd_MouseOIOpz
        '
        Me.Cmd_MouseOIOpz.Image = CType(resources.GetObject("Cmd_MouseOIOpz.Image"), System.Drawing.Image)
        Me.Cmd_MouseOIOpz.Location = New System.Drawing.Point(134, 19)
        Me.Cmd_MouseOIOpz.Name = "Cmd_MouseOIOpz"
        Me.Cmd_MouseOIOpz.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseOIOpz.TabIndex = 105
        Me.Cmd_MouseOIOpz.UseVisualStyleBackColor = True
        '
        'Lbl_CordOIOpz
        '
        Me.Lbl_CordOIOpz.AutoSize = True
        Me.Lbl_CordOIOpz.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordOIOpz.Location = New System.Drawing.Point(192, 20)
        Me.Lbl_CordOIOpz.Name = "Lbl_CordOIOpz"
        Me.Lbl_CordOIOpz.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordOIOpz.TabIndex = 101
        Me.Lbl_CordOIOpz.Text = "."
        Me.Lbl_CordOIOpz.Visible = False
        '
        'Pan_LegOI
        '
        Me.Pan_LegOI.Controls.Add(Me.PictureBox7)
        Me.Pan_LegOI.Controls.Add(Me.Lbl_LegOI2)
        Me.Pan_LegOI.Controls.Add(Me.Lbl_LegOI1)
        Me.Pan_LegOI.Location = New System.Drawing.Point(6, 106)
        Me.Pan_LegOI.Name = "Pan_LegOI"
        Me.Pan_LegOI.Size = New System.Drawing.Size(108, 28)
        Me.Pan_LegOI.TabIndex = 100
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(4, 2)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(10, 22)
        Me.PictureBox7.TabIndex = 95
        Me.PictureBox7.TabStop = False
        '
        'Lbl_LegOI2
        '
        Me.Lbl_LegOI2.AutoSize = True
        Me.Lbl_LegOI2.Location = New System.Drawing.Point(15, 13)
        Me.Lbl_LegOI2.Name = "Lbl_LegOI2"
        Me.Lbl_LegOI2.Size = New System.Drawing.Size(90, 13)
        Me.Lbl_LegOI2.TabIndex = 94
        Me.Lbl_LegOI2.Text = "Open Interest Put"
        '
        'Lbl_LegOI1
        '
        Me.Lbl_LegOI1.AutoSize = True
        Me.Lbl_LegOI1.Location = New System.Drawing.Point(15, 1)
        Me.Lbl_LegOI1.Name = "Lbl_LegOI1"
        Me.Lbl_LegOI1.Size = New System.Drawing.Size(91, 13)
        Me.Lbl_LegOI1.TabIndex = 93
        Me.Lbl_LegOI1.Text = "Open Interest Call"
        '
        'Pan_OI
        '
        Me.Pan_OI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_OI.Controls.Add(Me.Graf_OI)
        Me.Pan_OI.Location = New System.Drawing.Point(26, 49)
        Me.Pan_OI.Name = "Pan_OI"
        Me.Pan_OI.Size = New System.Drawing.Size(69, 48)
        Me.Pan_OI.TabIndex = 98
        '
        'Graf_OI
        '
        Me.Graf_OI.Enabled = True
        Me.Graf_OI.Location = New System.Drawing.Point(3, 4)
        Me.Graf_OI.Name = "Graf_OI"
        Me.Graf_OI.OcxState = CType(resources.GetObject("Graf_OI.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_OI.Size = New System.Drawing.Size(52, 39)
        Me.Graf_OI.TabIndex = 83
        '
        'Cmd_OIZM
        '
        Me.Cmd_OIZM.Image = CType(resources.GetObject("Cmd_OIZM.Image"), System.Drawing.Image)
        Me.Cmd_OIZM.Location = New System.Drawing.Point(43, 20)
        Me.Cmd_OIZM.Name = "Cmd_OIZM"
        Me.Cmd_OIZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_OIZM.TabIndex = 95
        Me.Cmd_OIZM.UseVisualStyleBackColor = True
        '
        'Cmd_OIZP
        '
        Me.Cmd_OIZP.Image = CType(resources.GetObject("Cmd_OIZP.Image"), System.Drawing.Image)
        Me.Cmd_OIZP.Location = New System.Drawing.Point(16, 20)
        Me.Cmd_OIZP.Name = "Cmd_OIZP"
        Me.Cmd_OIZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_OIZP.TabIndex = 94
        Me.Cmd_OIZP.UseVisualStyleBackColor = True
        '
        'Frm_FutOI
        '
        Me.Frm_FutOI.Controls.Add(Me.Lbl_OiFutD2)
        Me.Frm_FutOI.Controls.Add(Me.Lbl_OiFutD1)
        Me.Frm_FutOI.Controls.Add(Me.Cmd_FotoOIFut)
        Me.Frm_FutOI.Controls.Add(Me.Cmd_MouseOIFut)
        Me.Frm_FutOI.Controls.Add(Me.Hsc_OIFut)
        Me.Frm_FutOI.Controls.Add(Me.Lbl_CordOIFut)
        Me.Frm_FutOI.Controls.Add(Me.Pan_LegOIFut)
        Me.Frm_FutOI.Controls.Add(Me.Pan_FutOI)
        Me.Frm_FutOI.Controls.Add(Me.Cmd_FutOIZM)
        Me.Frm_FutOI.Controls.Add(Me.Cmd_FutOIZP)
        Me.Frm_FutOI.Location = New System.Drawing.Point(12, 230)
        Me.Frm_FutOI.Name = "Frm_FutOI"
        Me.Frm_FutOI.Size = New System.Drawing.Size(246, 145)
        Me.Frm_FutOI.TabIndex = 78
        Me.Frm_FutOI.TabStop = False
        Me.Frm_FutOI.Text = " Grafico OI Future"
        '
        'Lbl_OiFutD2
        '
        Me.Lbl_OiFutD2.AutoSize = True
        Me.Lbl_OiFutD2.Location = New System.Drawing.Point(205, 113)
        Me.Lbl_OiFutD2.Name = "Lbl_OiFutD2"
        Me.Lbl_OiFutD2.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_OiFutD2.TabIndex = 117
        Me.Lbl_OiFutD2.Text = "."
        '
        'Lbl_OiFutD1
        '
        Me.Lbl_OiFutD1.AutoSize = True
        Me.Lbl_OiFutD1.Location = New System.Drawing.Point(160, 115)
        Me.Lbl_OiFutD1.Name = "Lbl_OiFutD1"
        Me.Lbl_OiFutD1.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_OiFutD1.TabIndex = 116
        Me.Lbl_OiFutD1.Text = "."
        '
        'Cmd_FotoOIFut
        '
        Me.Cmd_FotoOIFut.Image = CType(resources.GetObject("Cmd_FotoOIFut.Image"), System.Drawing.Image)
        Me.Cmd_FotoOIFut.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoOIFut.Location = New System.Drawing.Point(156, 19)
        Me.Cmd_FotoOIFut.Name = "Cmd_FotoOIFut"
        Me.Cmd_FotoOIFut.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoOIFut.TabIndex = 115
        Me.Cmd_FotoOIFut.UseVisualStyleBackColor = True
        '
        'Cmd_MouseOIFut
        '
        Me.Cmd_MouseOIFut.Image = CType(resources.GetObject("Cmd_MouseOIFut.Image"), System.Drawing.Image)
        Me.Cmd_MouseOIFut.Location = New System.Drawing.Point(127, 19)
        Me.Cmd_MouseOIFut.Name = "Cmd_MouseOIFut"
        Me.Cmd_MouseOIFut.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseOIFut.TabIndex = 114
        Me.Cmd_MouseOIFut.UseVisualStyleBackColor = True
        '
        'Hsc_OIFut
        '
        Me.Hsc_OIFut.LargeChange = 1
        Me.Hsc_OIFut.Location = New System.Drawing.Point(117, 45)
        Me.Hsc_OIFut.Name = "Hsc_OIFut"
        Me.Hsc_OIFut.Size = New System.Drawing.Size(85, 13)
        Me.Hsc_OIFut.TabIndex = 111
        '
        'Lbl_CordOIFut
        '
        Me.Lbl_CordOIFut.AutoSize = True
        Me.Lbl_CordOIFut.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordOIFut.Location = New System.Drawing.Point(205, 16)
        Me.Lbl_CordOIFut.Name = "Lbl_CordOIFut"
        Me.Lbl_CordOIFut.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordOIFut.TabIndex = 105
        Me.Lbl_CordOIFut.Text = "."
        Me.Lbl_CordOIFut.Visible = False
        '
        'Pan_LegOIFut
        '
        Me.Pan_LegOIFut.Controls.Add(Me.PictureBox10)
        Me.Pan_LegOIFut.Controls.Add(Me.Lbl_LegOIFut2)
        Me.Pan_LegOIFut.Controls.Add(Me.Lbl_LegOIFut1)
        Me.Pan_LegOIFut.Location = New System.Drawing.Point(26, 102)
        Me.Pan_LegOIFut.Name = "Pan_LegOIFut"
        Me.Pan_LegOIFut.Size = New System.Drawing.Size(114, 28)
        Me.Pan_LegOIFut.TabIndex = 104
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(4, 2)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(10, 22)
        Me.PictureBox10.TabIndex = 99
        Me.PictureBox10.TabStop = False
        '
        'Lbl_LegOIFut2
        '
        Me.Lbl_LegOIFut2.AutoSize = True
        Me.Lbl_LegOIFut2.Location = New System.Drawing.Point(15, 13)
        Me.Lbl_LegOIFut2.Name = "Lbl_LegOIFut2"
        Me.Lbl_LegOIFut2.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_LegOIFut2.TabIndex = 94
        Me.Lbl_LegOIFut2.Text = "OI Future Totale"
        '
        'Lbl_LegOIFut1
        '
        Me.Lbl_LegOIFut1.AutoSize = True
        Me.Lbl_LegOIFut1.Location = New System.Drawing.Point(15, 1)
        Me.Lbl_LegOIFut1.Name = "Lbl_LegOIFut1"
        Me.Lbl_LegOIFut1.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_LegOIFut1.TabIndex = 93
        Me.Lbl_LegOIFut1.Text = "."
        '
        'Pan_FutOI
        '
        Me.Pan_FutOI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_FutOI.Controls.Add(Me.Graf_FutOI)
        Me.Pan_FutOI.Location = New System.Drawing.Point(26, 48)
        Me.Pan_FutOI.Name = "Pan_FutOI"
        Me.Pan_FutOI.Size = New System.Drawing.Size(69, 48)
        Me.Pan_FutOI.TabIndex = 102
        '
        'Graf_FutOI
        '
        Me.Graf_FutOI.Enabled = True
        Me.Graf_FutOI.Location = New System.Drawing.Point(3, 4)
        Me.Graf_FutOI.Name = "Graf_FutOI"
        Me.Graf_FutOI.OcxState = CType(resources.GetObject("Graf_FutOI.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_FutOI.Size = New System.Drawing.Size(52, 39)
        Me.Graf_FutOI.TabIndex = 83
        '
        'Cmd_FutOIZM
        '
        Me.Cmd_FutOIZM.Image = CType(resources.GetObject("Cmd_FutOIZM.Image"), System.Drawing.Image)
        Me.Cmd_FutOIZM.Location = New System.Drawing.Point(43, 19)
        Me.Cmd_FutOIZM.Name = "Cmd_FutOIZM"
        Me.Cmd_FutOIZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FutOIZM.TabIndex = 99
        Me.Cmd_FutOIZM.UseVisualStyleBackColor = True
        '
        'Cmd_FutOIZP
        '
        Me.Cmd_FutOIZP.Image = CType(resources.GetObject("Cmd_FutOIZP.Image"), System.Drawing.Image)
        Me.Cmd_FutOIZP.Location = New System.Drawing.Point(16, 19)
        Me.Cmd_FutOIZP.Name = "Cmd_FutOIZP"
        Me.Cmd_FutOIZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FutOIZP.TabIndex = 98
        Me.Cmd_FutOIZP.UseVisualStyleBackColor = True
        '
        'Frm_GrafSott
        '
        Me.Frm_GrafSott.Controls.Add(Me.Pan_TrkStorSot)
        Me.Frm_GrafSott.Controls.Add(Me.Cmd_FotoStor)
        Me.Frm_GrafSott.Controls.Add(Me.Cmd_MouseStor)
        Me.Frm_GrafSott.Controls.Add(Me.Lbl_CordStor)
        Me.Frm_GrafSott.Controls.Add(Me.Hsc_Stor)
        Me.Frm_GrafSott.Controls.Add(Me.Pan_GrafSott)
        Me.Frm_GrafSott.Controls.Add(Me.Cmd_SottZM)
        Me.Frm_GrafSott.Controls.Add(Me.Cmd_SottZP)
        Me.Frm_GrafSott.Location = New System.Drawing.Point(12, 381)
        Me.Frm_GrafSott.Name = "Frm_GrafSott"
        Me.Frm_GrafSott.Size = New System.Drawing.Size(246, 155)
        Me.Frm_GrafSott.TabIndex = 79
        Me.Frm_GrafSott.TabStop = False
        Me.Frm_GrafSott.Text = " Grafico Storico Indice"
        '
        'Pan_TrkStorSot
        '
        Me.Pan_TrkStorSot.Controls.Add(Me.Trk_StorSot)
        Me.Pan_TrkStorSot.Location = New System.Drawing.Point(67, 106)
        Me.Pan_TrkStorSot.Name = "Pan_TrkStorSot"
        Me.Pan_TrkStorSot.Size = New System.Drawing.Size(60, 22)
        Me.Pan_TrkStorSot.TabIndex = 115
        '
        'Trk_StorSot
        '
        Me.Trk_StorSot.Location = New System.Drawing.Point(-5, 0)
        Me.Trk_StorSot.Name = "Trk_StorSot"
        Me.Trk_StorSot.Size = New System.Drawing.Size(71, 45)
        Me.Trk_StorSot.TabIndex = 115
        '
        'Cmd_FotoStor
        '
        Me.Cmd_FotoStor.Image = CType(resources.GetObject("Cmd_FotoStor.Image"), System.Drawing.Image)
        Me.Cmd_FotoStor.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoStor.Location = New System.Drawing.Point(149, 19)
        Me.Cmd_FotoStor.Name = "Cmd_FotoStor"
        Me.Cmd_FotoStor.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoStor.TabIndex = 113
        Me.Cmd_FotoStor.UseVisualStyleBackColor = True
        '
        'Cmd_MouseStor
        '
        Me.Cmd_MouseStor.Image = CType(resources.GetObject("Cmd_MouseStor.Image"), System.Drawing.Image)
        Me.Cmd_MouseStor.Location = New System.Drawing.Point(120, 19)
        Me.Cmd_MouseStor.Name = "Cmd_MouseStor"
        Me.Cmd_MouseStor.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseStor.TabIndex = 112
        Me.Cmd_MouseStor.UseVisualStyleBackColor = True
        '
        'Lbl_CordStor
        '
        Me.Lbl_CordStor.AutoSize = True
        Me.Lbl_CordStor.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordStor.Location = New System.Drawing.Point(178, 19)
        Me.Lbl_CordStor.Name = "Lbl_CordStor"
        Me.Lbl_CordStor.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordStor.TabIndex = 111
        Me.Lbl_CordStor.Text = "."
        Me.Lbl_CordStor.Visible = False
        '
        'Hsc_Stor
        '
        Me.Hsc_Stor.LargeChange = 1
        Me.Hsc_Stor.Location = New System.Drawing.Point(88, 79)
        Me.Hsc_Stor.Name = "Hsc_Stor"
        Me.Hsc_Stor.Size = New System.Drawing.Size(85, 13)
        Me.Hsc_Stor.TabIndex = 110
        '
        'Pan_GrafSott
        '
        Me.Pan_GrafSott.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_GrafSott.Controls.Add(Me.Graf_Sott)
        Me.Pan_GrafSott.Location = New System.Drawing.Point(16, 48)
        Me.Pan_GrafSott.Name = "Pan_GrafSott"
        Me.Pan_GrafSott.Size = New System.Drawing.Size(69, 48)
        Me.Pan_GrafSott.TabIndex = 107
        '
        'Graf_Sott
        '
        Me.Graf_Sott.Enabled = True
        Me.Graf_Sott.Location = New System.Drawing.Point(3, 4)
        Me.Graf_Sott.Name = "Graf_Sott"
        Me.Graf_Sott.OcxState = CType(resources.GetObject("Graf_Sott.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_Sott.Size = New System.Drawing.Size(52, 39)
        Me.Graf_Sott.TabIndex = 83
        '
        'Cmd_SottZM
        '
        Me.Cmd_SottZM.Image = CType(resources.GetObject("Cmd_SottZM.Image"), System.Drawing.Image)
        Me.Cmd_SottZM.Location = New System.Drawing.Point(33, 19)
        Me.Cmd_SottZM.Name = "Cmd_SottZM"
        Me.Cmd_SottZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_SottZM.TabIndex = 104
        Me.Cmd_SottZM.UseVisualStyleBackColor = True
        '
        'Cmd_SottZP
        '
        Me.Cmd_SottZP.Image = CType(resources.GetObject("Cmd_SottZP.Image"), System.Drawing.Image)
        Me.Cmd_SottZP.Location = New System.Drawing.Point(6, 19)
        Me.Cmd_SottZP.Name = "Cmd_SottZP"
        Me.Cmd_SottZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_SottZP.TabIndex = 103
        Me.Cmd_SottZP.UseVisualStyleBackColor = True
        '
        'Cmb_Sot
        '
        Me.Cmb_Sot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Sot.FormattingEnabled = True
        Me.Cmb_Sot.Location = New System.Drawing.Point(313, 84)
        Me.Cmb_Sot.Name = "Cmb_Sot"
        Me.Cmb_Sot.Size = New System.Drawing.Size(90, 21)
        Me.Cmb_Sot.TabIndex = 80
        '
        'Frm_InCariamento
        '
        Me.Frm_InCariamento.BackColor = System.Drawing.Color.Khaki
        Me.Frm_InCariamento.Controls.Add(Me.PBar_CambioSott)
        Me.Frm_InCariamento.Controls.Add(Me.Lbl_InCaricamento)
        Me.Frm_InCariamento.Location = New System.Drawing.Point(12, 126)
        Me.Frm_InCariamento.Name = "Frm_InCariamento"
        Me.Frm_InCariamento.Size = New System.Drawing.Size(377, 92)
        Me.Frm_InCariamento.TabIndex = 81
        Me.Frm_InCariamento.TabStop = False
        Me.Frm_InCariamento.Text = " Caricamento Dati Sottostante"
        Me.Frm_InCariamento.Visible = False
        '
        'PBar_CambioSott
        '
        Me.PBar_CambioSott.Location = New System.Drawing.Point(66, 63)
        Me.PBar_CambioSott.Name = "PBar_CambioSott"
        Me.PBar_CambioSott.Size = New System.Drawing.Size(222, 10)
        Me.PBar_CambioSott.TabIndex = 18
        '
        'Lbl_InCaricamento
        '
        Me.Lbl_InCaricamento.AutoSize = True
        Me.Lbl_InCaricamento.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_InCaricamento.ForeColor = System.Drawing.Color.Red
        Me.Lbl_InCaricamento.Location = New System.Drawing.Point(65, 28)
        Me.Lbl_InCaricamento.Name = "Lbl_InCaricamento"
        Me.Lbl_InCaricamento.Size = New System.Drawing.Size(226, 18)
        Me.Lbl_InCaricamento.TabIndex = 0
        Me.Lbl_InCaricamento.Text = "In Caricamento Dati  Eurostoxx"
        '
        'Frm_Strat
        '
        Me.Frm_Strat.Controls.Add(Me.Pan_TrkStrat)
        Me.Frm_Strat.Controls.Add(Me.Pan_Strat)
        Me.Frm_Strat.Controls.Add(Me.Cmd_FotoStrat)
        Me.Frm_Strat.Controls.Add(Me.Cmd_MouseStrat)
        Me.Frm_Strat.Controls.Add(Me.Lbl_CordStrat)
        Me.Frm_Strat.Controls.Add(Me.Cmd_StratZM)
        Me.Frm_Strat.Controls.Add(Me.Cmd_StratZP)
        Me.Frm_Strat.Location = New System.Drawing.Point(481, 230)
        Me.Frm_Strat.Name = "Frm_Strat"
        Me.Frm_Strat.Size = New System.Drawing.Size(249, 145)
        Me.Frm_Strat.TabIndex = 82
        Me.Frm_Strat.TabStop = False
        Me.Frm_Strat.Text = " Grafico Strategia "
        '
        'Pan_TrkStrat
        '
        Me.Pan_TrkStrat.Controls.Add(Me.Trk_Strat)
        Me.Pan_TrkStrat.Location = New System.Drawing.Point(107, 84)
        Me.Pan_TrkStrat.Name = "Pan_TrkStrat"
        Me.Pan_TrkStrat.Size = New System.Drawing.Size(60, 22)
        Me.Pan_TrkStrat.TabIndex = 117
        '
        'Trk_Strat
        '
        Me.Trk_Strat.Location = New System.Drawing.Point(-5, 0)
        Me.Trk_Strat.Name = "Trk_Strat"
        Me.Trk_Strat.Size = New System.Drawing.Size(71, 45)
        Me.Trk_Strat.TabIndex = 117
        '
        'Pan_Strat
        '
        Me.Pan_Strat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_Strat.Controls.Add(Me.Graf_Strat)
        Me.Pan_Strat.Location = New System.Drawing.Point(9, 48)
        Me.Pan_Strat.Name = "Pan_Strat"
        Me.Pan_Strat.Size = New System.Drawing.Size(79, 54)
        Me.Pan_Strat.TabIndex = 110
        '
        'Graf_Strat
        '
        Me.Graf_Strat.Enabled = True
        Me.Graf_Strat.Location = New System.Drawing.Point(16, 8)
        Me.Graf_Strat.Name = "Graf_Strat"
        Me.Graf_Strat.OcxState = CType(resources.GetObject("Graf_Strat.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_Strat.Size = New System.Drawing.Size(52, 45)
        Me.Graf_Strat.TabIndex = 83
        '
        'Cmd_FotoStrat
        '
        Me.Cmd_FotoStrat.Image = CType(resources.GetObject("Cmd_FotoStrat.Image"), System.Drawing.Image)
        Me.Cmd_FotoStrat.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoStrat.Location = New System.Drawing.Point(147, 20)
        Me.Cmd_FotoStrat.Name = "Cmd_FotoStrat"
        Me.Cmd_FotoStrat.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoStrat.TabIndex = 109
        Me.Cmd_FotoStrat.UseVisualStyleBackColor = True
        '
        'Cmd_MouseStrat
        '
        Me.Cmd_MouseStrat.Image = CType(resources.GetObject("Cmd_MouseStrat.Image"), System.Drawing.Image)
        Me.Cmd_MouseStrat.Location = New System.Drawing.Point(118, 20)
        Me.Cmd_MouseStrat.Name = "Cmd_MouseStrat"
        Me.Cmd_MouseStrat.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseStrat.TabIndex = 108
        Me.Cmd_MouseStrat.UseVisualStyleBackColor = True
        '
        'Lbl_CordStrat
        '
        Me.Lbl_CordStrat.AutoSize = True
        Me.Lbl_CordStrat.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordStrat.Location = New System.Drawing.Point(193, 19)
        Me.Lbl_CordStrat.Name = "Lbl_CordStrat"
        Me.Lbl_CordStrat.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordStrat.TabIndex = 107
        Me.Lbl_CordStrat.Text = "."
        Me.Lbl_CordStrat.Visible = False
        '
        'Cmd_StratZM
        '
        Me.Cmd_StratZM.Image = CType(resources.GetObject("Cmd_StratZM.Image"), System.Drawing.Image)
        Me.Cmd_StratZM.Location = New System.Drawing.Point(34, 19)
        Me.Cmd_StratZM.Name = "Cmd_StratZM"
        Me.Cmd_StratZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_StratZM.TabIndex = 104
        Me.Cmd_StratZM.UseVisualStyleBackColor = True
        '
        'Cmd_StratZP
        '
        Me.Cmd_StratZP.Image = CType(resources.GetObject("Cmd_StratZP.Image"), System.Drawing.Image)
        Me.Cmd_StratZP.Location = New System.Drawing.Point(7, 19)
        Me.Cmd_StratZP.Name = "Cmd_StratZP"
        Me.Cmd_StratZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_StratZP.TabIndex = 103
        Me.Cmd_StratZP.UseVisualStyleBackColor = True
        '
        'Cmb_TabDati
        '
        Me.Cmb_TabDati.Location = New System.Drawing.Point(707, 25)
        Me.Cmb_TabDati.Name = "Cmb_TabDati"
        Me.Cmb_TabDati.Size = New System.Drawing.Size(35, 20)
        Me.Cmb_TabDati.TabIndex = 83
        Me.Cmb_TabDati.Text = "Tab"
        Me.Cmb_TabDati.UseVisualStyleBackColor = True
        Me.Cmb_TabDati.Visible = False
        '
        'Cmd_End
        '
        Me.Cmd_End.Image = CType(resources.GetObject("Cmd_End.Image"), System.Drawing.Image)
        Me.Cmd_End.Location = New System.Drawing.Point(878, 82)
        Me.Cmd_End.Name = "Cmd_End"
        Me.Cmd_End.Size = New System.Drawing.Size(23, 21)
        Me.Cmd_End.TabIndex = 84
        Me.Cmd_End.UseVisualStyleBackColor = True
        Me.Cmd_End.Visible = False
        '
        'Cmd_SelStrat
        '
        Me.Cmd_SelStrat.Image = CType(resources.GetObject("Cmd_SelStrat.Image"), System.Drawing.Image)
        Me.Cmd_SelStrat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelStrat.Location = New System.Drawing.Point(459, 57)
        Me.Cmd_SelStrat.Name = "Cmd_SelStrat"
        Me.Cmd_SelStrat.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelStrat.TabIndex = 85
        Me.Cmd_SelStrat.Text = "     Strat"
        Me.Cmd_SelStrat.UseVisualStyleBackColor = True
        '
        'Cmd_SelStor
        '
        Me.Cmd_SelStor.Image = CType(resources.GetObject("Cmd_SelStor.Image"), System.Drawing.Image)
        Me.Cmd_SelStor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelStor.Location = New System.Drawing.Point(588, 57)
        Me.Cmd_SelStor.Name = "Cmd_SelStor"
        Me.Cmd_SelStor.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelStor.TabIndex = 87
        Me.Cmd_SelStor.Text = "    Storico"
        Me.Cmd_SelStor.UseVisualStyleBackColor = True
        '
        'Cmd_SelDiffOI
        '
        Me.Cmd_SelDiffOI.Image = CType(resources.GetObject("Cmd_SelDiffOI.Image"), System.Drawing.Image)
        Me.Cmd_SelDiffOI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelDiffOI.Location = New System.Drawing.Point(652, 57)
        Me.Cmd_SelDiffOI.Name = "Cmd_SelDiffOI"
        Me.Cmd_SelDiffOI.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelDiffOI.TabIndex = 88
        Me.Cmd_SelDiffOI.Text = "     Diff OI"
        Me.Cmd_SelDiffOI.UseVisualStyleBackColor = True
        '
        'Cmd_SelPond
        '
        Me.Cmd_SelPond.Image = CType(resources.GetObject("Cmd_SelPond.Image"), System.Drawing.Image)
        Me.Cmd_SelPond.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelPond.Location = New System.Drawing.Point(714, 57)
        Me.Cmd_SelPond.Name = "Cmd_SelPond"
        Me.Cmd_SelPond.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelPond.TabIndex = 89
        Me.Cmd_SelPond.Text = "   VPond"
        Me.Cmd_SelPond.UseVisualStyleBackColor = True
        '
        'Cmd_SelSmile
        '
        Me.Cmd_SelSmile.Image = CType(resources.GetObject("Cmd_SelSmile.Image"), System.Drawing.Image)
        Me.Cmd_SelSmile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelSmile.Location = New System.Drawing.Point(778, 57)
        Me.Cmd_SelSmile.Name = "Cmd_SelSmile"
        Me.Cmd_SelSmile.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelSmile.TabIndex = 90
        Me.Cmd_SelSmile.Text = "    Smile"
        Me.Cmd_SelSmile.UseVisualStyleBackColor = True
        '
        'Cmd_SelRip
        '
        Me.Cmd_SelRip.Image = CType(resources.GetObject("Cmd_SelRip.Image"), System.Drawing.Image)
        Me.Cmd_SelRip.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelRip.Location = New System.Drawing.Point(844, 57)
        Me.Cmd_SelRip.Name = "Cmd_SelRip"
        Me.Cmd_SelRip.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelRip.TabIndex = 91
        Me.Cmd_SelRip.Text = "    Ripart"
        Me.Cmd_SelRip.UseVisualStyleBackColor = True
        '
        'Cmd_SelOIOpz
        '
        Me.Cmd_SelOIOpz.Image = CType(resources.GetObject("Cmd_SelOIOpz.Image"), System.Drawing.Image)
        Me.Cmd_SelOIOpz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelOIOpz.Location = New System.Drawing.Point(396, 57)
        Me.Cmd_SelOIOpz.Name = "Cmd_SelOIOpz"
        Me.Cmd_SelOIOpz.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelOIOpz.TabIndex = 92
        Me.Cmd_SelOIOpz.Text = "    OI Opz"
        Me.Cmd_SelOIOpz.UseVisualStyleBackColor = True
        '
        'Cmd_SelOIFut
        '
        Me.Cmd_SelOIFut.Image = CType(resources.GetObject("Cmd_SelOIFut.Image"), System.Drawing.Image)
        Me.Cmd_SelOIFut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelOIFut.Location = New System.Drawing.Point(330, 57)
        Me.Cmd_SelOIFut.Name = "Cmd_SelOIFut"
        Me.Cmd_SelOIFut.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelOIFut.TabIndex = 93
        Me.Cmd_SelOIFut.Text = "    OI Fut"
        Me.Cmd_SelOIFut.UseVisualStyleBackColor = True
        '
        'Cmd_SelTutti
        '
        Me.Cmd_SelTutti.Image = CType(resources.GetObject("Cmd_SelTutti.Image"), System.Drawing.Image)
        Me.Cmd_SelTutti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelTutti.Location = New System.Drawing.Point(267, 57)
        Me.Cmd_SelTutti.Name = "Cmd_SelTutti"
        Me.Cmd_SelTutti.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelTutti.TabIndex = 94
        Me.Cmd_SelTutti.Text = "Tutti"
        Me.Cmd_SelTutti.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(964, 25)
        Me.ToolStrip1.TabIndex = 95
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(28, 24)
        Me.PictureBox4.TabIndex = 96
        Me.PictureBox4.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Khaki
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(29, 7)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(80, 13)
        Me.LinkLabel1.TabIndex = 97
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "PelriNex.example"
        '
        'Lbl_LedConn
        '
        Me.Lbl_LedConn.AutoSize = True
        Me.Lbl_LedConn.BackColor = System.Drawing.Color.Red
        Me.Lbl_LedConn.Location = New System.Drawing.Point(695, 145)
        Me.Lbl_LedConn.Name = "Lbl_LedConn"
        Me.Lbl_LedConn.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_LedConn.TabIndex = 99
        Me.Lbl_LedConn.Text = " "
        '
        'Frm_OIRatio
        '
        Me.Frm_OIRatio.Controls.Add(Me.Rad_RatioOiVol2)
        Me.Frm_OIRatio.Controls.Add(Me.Rad_RatioOiVol1)
        Me.Frm_OIRatio.Controls.Add(Me.Cmd_FotoOIRatio)
        Me.Frm_OIRatio.Controls.Add(Me.Cmd_MouseOIRatio)
        Me.Frm_OIRatio.Controls.Add(Me.Hsc_OIRatio)
        Me.Frm_OIRatio.Controls.Add(Me.Lbl_CordOIRatio)
        Me.Frm_OIRatio.Controls.Add(Me.Pan_LegOIRatio)
        Me.Frm_OIRatio.Controls.Add(Me.Cmd_OIRatioZM)
        Me.Frm_OIRatio.Controls.Add(Me.Cmd_OIRatioZP)
        Me.Frm_OIRatio.Controls.Add(Me.Pan_GrafOIRatio)
        Me.Frm_OIRatio.Location = New System.Drawing.Point(736, 236)
        Me.Frm_OIRatio.Name = "Frm_OIRatio"
        Me.Frm_OIRatio.Size = New System.Drawing.Size(236, 139)
        Me.Frm_OIRatio.TabIndex = 100
        Me.Frm_OIRatio.TabStop = False
        Me.Frm_OIRatio.Text = " Grafico O.I. Ratio P/C"
        '
        'Rad_RatioOiVol2
        '
        Me.Rad_RatioOiVol2.AutoSize = True
        Me.Rad_RatioOiVol2.Location = New System.Drawing.Point(126, 63)
        Me.Rad_RatioOiVol2.Name = "Rad_RatioOiVol2"
        Me.Rad_RatioOiVol2.Size = New System.Drawing.Size(56, 17)
        Me.Rad_RatioOiVol2.TabIndex = 125
        Me.Rad_RatioOiVol2.TabStop = True
        Me.Rad_RatioOiVol2.Text = "Volumi"
        Me.Rad_RatioOiVol2.UseVisualStyleBackColor = True
        '
        'Rad_RatioOiVol1
        '
        Me.Rad_RatioOiVol1.AutoSize = True
        Me.Rad_RatioOiVol1.Location = New System.Drawing.Point(126, 48)
        Me.Rad_RatioOiVol1.Name = "Rad_RatioOiVol1"
        Me.Rad_RatioOiVol1.Size = New System.Drawing.Size(42, 17)
        Me.Rad_RatioOiVol1.TabIndex = 124
        Me.Rad_RatioOiVol1.TabStop = True
        Me.Rad_RatioOiVol1.Text = "O.I."
        Me.Rad_RatioOiVol1.UseVisualStyleBackColor = True
        '
        'Cmd_FotoOIRatio
        '
        Me.Cmd_FotoOIRatio.Image = CType(resources.GetObject("Cmd_FotoOIRatio.Image"), System.Drawing.Image)
        Me.Cmd_FotoOIRatio.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Cmd_FotoOIRatio.Location = New System.Drawing.Point(158, 19)
        Me.Cmd_FotoOIRatio.Name = "Cmd_FotoOIRatio"
        Me.Cmd_FotoOIRatio.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_FotoOIRatio.TabIndex = 123
        Me.Cmd_FotoOIRatio.UseVisualStyleBackColor = True
        '
        'Cmd_MouseOIRatio
        '
        Me.Cmd_MouseOIRatio.Image = CType(resources.GetObject("Cmd_MouseOIRatio.Image"), System.Drawing.Image)
        Me.Cmd_MouseOIRatio.Location = New System.Drawing.Point(129, 19)
        Me.Cmd_MouseOIRatio.Name = "Cmd_MouseOIRatio"
        Me.Cmd_MouseOIRatio.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_MouseOIRatio.TabIndex = 122
        Me.Cmd_MouseOIRatio.UseVisualStyleBackColor = True
        '
        'Hsc_OIRatio
        '
        Me.Hsc_OIRatio.LargeChange = 1
        Me.Hsc_OIRatio.Location = New System.Drawing.Point(131, 83)
        Me.Hsc_OIRatio.Name = "Hsc_OIRatio"
        Me.Hsc_OIRatio.Size = New System.Drawing.Size(85, 13)
        Me.Hsc_OIRatio.TabIndex = 121
        '
        'Lbl_CordOIRatio
        '
        Me.Lbl_CordOIRatio.AutoSize = True
        Me.Lbl_CordOIRatio.BackColor = System.Drawing.Color.Red
        Me.Lbl_CordOIRatio.Location = New System.Drawing.Point(177, 47)
        Me.Lbl_CordOIRatio.Name = "Lbl_CordOIRatio"
        Me.Lbl_CordOIRatio.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_CordOIRatio.TabIndex = 120
        Me.Lbl_CordOIRatio.Text = "."
        Me.Lbl_CordOIRatio.Visible = False
        '
        'Pan_LegOIRatio
        '
        Me.Pan_LegOIRatio.Controls.Add(Me.Lbl_LegOIRatio3)
        Me.Pan_LegOIRatio.Controls.Add(Me.PictureBox2)
        Me.Pan_LegOIRatio.Controls.Add(Me.Lbl_LegOIRatio2)
        Me.Pan_LegOIRatio.Location = New System.Drawing.Point(16, 105)
        Me.Pan_LegOIRatio.Name = "Pan_LegOIRatio"
        Me.Pan_LegOIRatio.Size = New System.Drawing.Size(200, 28)
        Me.Pan_LegOIRatio.TabIndex = 119
        '
        'Lbl_LegOIRatio3
        '
        Me.Lbl_LegOIRatio3.AutoSize = True
        Me.Lbl_LegOIRatio3.Location = New System.Drawing.Point(36, 13)
        Me.Lbl_LegOIRatio3.Name = "Lbl_LegOIRatio3"
        Me.Lbl_LegOIRatio3.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_LegOIRatio3.TabIndex = 97
        Me.Lbl_LegOIRatio3.Text = "Volat.Pond. P."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 22)
        Me.PictureBox2.TabIndex = 96
        Me.PictureBox2.TabStop = False
        '
        'Lbl_LegOIRatio2
        '
        Me.Lbl_LegOIRatio2.AutoSize = True
        Me.Lbl_LegOIRatio2.Location = New System.Drawing.Point(36, 1)
        Me.Lbl_LegOIRatio2.Name = "Lbl_LegOIRatio2"
        Me.Lbl_LegOIRatio2.Size = New System.Drawing.Size(75, 13)
        Me.Lbl_LegOIRatio2.TabIndex = 94
        Me.Lbl_LegOIRatio2.Text = "Volat.Pond. C."
        '
        'Cmd_OIRatioZM
        '
        Me.Cmd_OIRatioZM.Image = CType(resources.GetObject("Cmd_OIRatioZM.Image"), System.Drawing.Image)
        Me.Cmd_OIRatioZM.Location = New System.Drawing.Point(36, 19)
        Me.Cmd_OIRatioZM.Name = "Cmd_OIRatioZM"
        Me.Cmd_OIRatioZM.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_OIRatioZM.TabIndex = 116
        Me.Cmd_OIRatioZM.UseVisualStyleBackColor = True
        '
        'Cmd_OIRatioZP
        '
        Me.Cmd_OIRatioZP.Image = CType(resources.GetObject("Cmd_OIRatioZP.Image"), System.Drawing.Image)
        Me.Cmd_OIRatioZP.Location = New System.Drawing.Point(9, 19)
        Me.Cmd_OIRatioZP.Name = "Cmd_OIRatioZP"
        Me.Cmd_OIRatioZP.Size = New System.Drawing.Size(23, 23)
        Me.Cmd_OIRatioZP.TabIndex = 115
        Me.Cmd_OIRatioZP.UseVisualStyleBackColor = True
        '
        'Pan_GrafOIRatio
        '
        Me.Pan_GrafOIRatio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_GrafOIRatio.Controls.Add(Me.Graf_OIRatio)
        Me.Pan_GrafOIRatio.Location = New System.Drawing.Point(6, 46)
        Me.Pan_GrafOIRatio.Name = "Pan_GrafOIRatio"
        Me.Pan_GrafOIRatio.Size = New System.Drawing.Size(68, 57)
        Me.Pan_GrafOIRatio.TabIndex = 114
        '
        'Graf_OIRatio
        '
        Me.Graf_OIRatio.Enabled = True
        Me.Graf_OIRatio.Location = New System.Drawing.Point(7, 3)
        Me.Graf_OIRatio.Name = "Graf_OIRatio"
        Me.Graf_OIRatio.OcxState = CType(resources.GetObject("Graf_OIRatio.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Graf_OIRatio.Size = New System.Drawing.Size(51, 39)
        Me.Graf_OIRatio.TabIndex = 83
        '
        'Cmd_SelOIRatio
        '
        Me.Cmd_SelOIRatio.Image = CType(resources.GetObject("Cmd_SelOIRatio.Image"), System.Drawing.Image)
        Me.Cmd_SelOIRatio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_SelOIRatio.Location = New System.Drawing.Point(522, 54)
        Me.Cmd_SelOIRatio.Name = "Cmd_SelOIRatio"
        Me.Cmd_SelOIRatio.Size = New System.Drawing.Size(60, 20)
        Me.Cmd_SelOIRatio.TabIndex = 101
        Me.Cmd_SelOIRatio.Text = "    OI Rat"
        Me.Cmd_SelOIRatio.UseVisualStyleBackColor = True
        '
        'F_Base
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(964, 697)
        Me.Controls.Add(Me.Cmd_SelOIRatio)
        Me.Controls.Add(Me.Frm_OIRatio)
        Me.Controls.Add(Me.Lbl_LedConn)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Cmd_SelTutti)
        Me.Controls.Add(Me.Cmd_SelOIFut)
        Me.Controls.Add(Me.Cmd_SelOIOpz)
        Me.Controls.Add(Me.Cmd_SelRip)
        Me.Controls.Add(Me.Cmd_SelSmile)
        Me.Controls.Add(Me.Cmd_SelPond)
        Me.Controls.Add(Me.Cmd_SelDiffOI)
        Me.Controls.Add(Me.Cmd_SelStor)
        Me.Controls.Add(Me.Cmd_SelStrat)
        Me.Controls.Add(Me.Cmd_End)
        Me.Controls.Add(Me.Cmb_TabDati)
        Me.Controls.Add(Me.Frm_Strat)
        Me.Controls.Add(Me.Frm_InCariamento)
        Me.Controls.Add(Me.Cmb_Sot)
        Me.Controls.Add(Me.Frm_GrafSott)
        Me.Controls.Add(Me.Frm_FutOI)
        Me.Controls.Add(Me.Frm_OI)
        Me.Controls.Add(Me.Frm_RipartOI)
        Me.Controls.Add(Me.Frm_GrafDiffOI)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Cmd_GG_Sup_P)
        Me.Controls.Add(Me.Cmd_GG_Sup_M)
        Me.Controls.Add(Me.Cbm_GG_Sup)
        Me.Controls.Add(Me.Cmd_GG_Inf_P)
        Me.Controls.Add(Me.Cmd_GG_Inf_M)
        Me.Controls.Add(Me.Cbm_GG_Inf)
        Me.Controls.Add(Me.Cmb_Scad)
        Me.Controls.Add(Me.Frm_Dati)
        Me.Controls.Add(Me.Frm_GrafRPCPond)
        Me.Controls.Add(Me.Frm_GrafSmile)
        Me.Controls.Add(Me.Zip)
        Me.Controls.Add(Me.Text_Chat)
        Me.Controls.Add(Me.Lbl_Stato)
        Me.Controls.Add(Me.Lbl_DescStato)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Base"
        Me.Text = "Option Market Balance"
        CType(Me.Zip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_GrafSmile.ResumeLayout(False)
        Me.Frm_GrafSmile.PerformLayout()
        Me.Pan_LegSmile.ResumeLayout(False)
        Me.Pan_LegSmile.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_GrafSmile.ResumeLayout(False)
        Me.Pan_GrafSmile.PerformLayout()
        CType(Me.Graf_Smile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_GrafRPCPond.ResumeLayout(False)
        Me.Frm_GrafRPCPond.PerformLayout()
        Me.Pan_LegPond.ResumeLayout(False)
        Me.Pan_LegPond.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_GrafVolaPond.ResumeLayout(False)
        Me.Pan_GrafVolaPond.PerformLayout()
        CType(Me.Graf_VolaPond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_GrafDiffOI.ResumeLayout(False)
        Me.Frm_GrafDiffOI.PerformLayout()
        Me.Pan_TkrDiffOI.ResumeLayout(False)
        Me.Pan_TkrDiffOI.PerformLayout()
        CType(Me.Trk_DiffOI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_LegDiffOI.ResumeLayout(False)
        Me.Pan_LegDiffOI.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_GrafDiffOI.ResumeLayout(False)
        CType(Me.Graf_DiffOI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_RipartOI.ResumeLayout(False)
        Me.Frm_RipartOI.PerformLayout()
        Me.Pan_LegRipart.ResumeLayout(False)
        Me.Pan_LegRipart.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_RipartOI.ResumeLayout(False)
        CType(Me.Graf_RipartOI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_OI.ResumeLayout(False)
        Me.Frm_OI.PerformLayout()
        Me.Pan_TrkOpzOI.ResumeLayout(False)
        Me.Pan_TrkOpzOI.PerformLayout()
        CType(Me.Trk_OpzOI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_LegOI.ResumeLayout(False)
        Me.Pan_LegOI.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_OI.ResumeLayout(False)
        CType(Me.Graf_OI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_FutOI.ResumeLayout(False)
        Me.Frm_FutOI.PerformLayout()
        Me.Pan_LegOIFut.ResumeLayout(False)
        Me.Pan_LegOIFut.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_FutOI.ResumeLayout(False)
        CType(Me.Graf_FutOI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_GrafSott.ResumeLayout(False)
        Me.Frm_GrafSott.PerformLayout()
        Me.Pan_TrkStorSot.ResumeLayout(False)
        Me.Pan_TrkStorSot.PerformLayout()
        CType(Me.Trk_StorSot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_GrafSott.ResumeLayout(False)
        CType(Me.Graf_Sott, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_InCariamento.ResumeLayout(False)
        Me.Frm_InCariamento.PerformLayout()
        Me.Frm_Strat.ResumeLayout(False)
        Me.Frm_Strat.PerformLayout()
        Me.Pan_TrkStrat.ResumeLayout(False)
        Me.Pan_TrkStrat.PerformLayout()
        CType(Me.Trk_Strat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Strat.ResumeLayout(False)
        CType(Me.Graf_Strat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_OIRatio.ResumeLayout(False)
        Me.Frm_OIRatio.PerformLayout()
        Me.Pan_LegOIRatio.ResumeLayout(False)
        Me.Pan_LegOIRatio.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_GrafOIRatio.ResumeLayout(False)
        CType(Me.Graf_OIRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
