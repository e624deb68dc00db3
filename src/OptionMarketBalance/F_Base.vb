' Designer-side part of a Windows Forms window: it declares the buttons, timers, track bars,
' labels, panels and chart as WithEvents fields so that handlers written with Handles clauses can
' bind to their events. It also holds Boolean flags, all False when the form is created. The
' constructor must run InitializeComponent before any of these fields are used. Dispose releases
' the designer's component container and then lets the base form finish its own teardown.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_Base
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Cmd_SelPond As System.Windows.Forms.Button
    Friend WithEvents Cmd_SelSmile As System.Windows.Forms.Button
    Friend WithEvents Cmd_SelRip As System.Windows.Forms.Button
    Friend WithEvents Cmd_SelOIOpz As System.Windows.Forms.Button
    Friend WithEvents Cmd_SelOIFut As System.Windows.Forms.Button
    Friend WithEvents Cmd_SelTutti As System.Windows.Forms.Button
    ''' <summary>
    ''' Each Windows Forms timer raises Tick on the UI thread, so its handlers can touch these
    ''' controls directly without marshalling.
    ''' </summary>
    Friend WithEvents Tmr_OIFut As System.Windows.Forms.Timer
    Friend WithEvents Tmr_OIOpz As System.Windows.Forms.Timer
    Friend WithEvents Tmr_Smile As System.Windows.Forms.Timer
    Friend WithEvents Tmr_DiffOI As System.Windows.Forms.Timer
    Friend WithEvents Tmr_Pond As System.Windows.Forms.Timer
    Friend WithEvents Tmr_Pain As System.Windows.Forms.Timer
    Friend WithEvents Tmr_Strat As System.Windows.Forms.Timer
    Friend WithEvents Tmr_Rip As System.Windows.Forms.Timer
    Friend WithEvents Tmr_Stor As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_LedConn As System.Windows.Forms.Label
    Friend WithEvents Tmr_Connessione As System.Windows.Forms.Timer
    Friend WithEvents Lbl_OiFutD1 As System.Windows.Forms.Label
    Friend WithEvents Frm_OIRatio As System.Windows.Forms.GroupBox
    Friend WithEvents Cmd_FotoOIRatio As System.Windows.Forms.Button
    Friend WithEvents Cmd_MouseOIRatio As System.Windows.Forms.Button
    Friend WithEvents Hsc_OIRatio As System.Windows.Forms.HScrollBar
    Friend WithEvents Lbl_CordOIRatio As System.Windows.Forms.Label
    Friend WithEvents Pan_LegOIRatio As System.Windows.Forms.Panel
    Friend WithEvents Lbl_LegOIRatio3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_LegOIRatio2 As System.Windows.Forms.Label
    Friend WithEvents Cmd_OIRatioZM As System.Windows.Forms.Button
    Friend WithEvents Cmd_OIRatioZP As System.Windows.Forms.Button
    Friend WithEvents Pan_GrafOIRatio As System.Windows.Forms.Panel
    ''' <summary>
    ''' The chart is a hosted ActiveX wrapper type, so it lives inside the Pan_GrafOIRatio panel
    ''' like any other WinForms control.
    ''' </summary>
    Friend WithEvents Graf_OIRatio As AxecGraphOcx.AxecGraph
    Friend WithEvents Cmd_SelOIRatio As System.Windows.Forms.Button
    Friend WithEvents Tmr_OIRatio As System.Windows.Forms.Timer
    Friend WithEvents Pan_TkrDiffOI As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each TrackBar is paired with its own Panel field, so a track bar and its panel are separate
    ''' controls that can be shown, hidden or moved separately.
    ''' </summary>
    Friend WithEvents Trk_DiffOI As System.Windows.Forms.TrackBar
    Friend WithEvents Pan_TrkOpzOI As System.Windows.Forms.Panel
    Friend WithEvents Trk_OpzOI As System.Windows.Forms.TrackBar
    Friend WithEvents Pan_TrkStorSot As System.Windows.Forms.Panel
    Friend WithEvents Trk_StorSot As System.Windows.Forms.TrackBar
    Friend WithEvents Pan_TrkStrat As System.Windows.Forms.Panel
    Friend WithEvents Trk_Strat As System.Windows.Forms.TrackBar
    Friend WithEvents Lbl_OiFutD2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_VolPondDatiNonDisp As System.Windows.Forms.Label
    Friend WithEvents Lbl_SmileDatiNonDisp As System.Windows.Forms.Label
    Friend WithEvents Rad_RatioOiVol2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RatioOiVol1 As System.Windows.Forms.RadioButton
    Friend WithEvents PBar_CambioSott As System.Windows.Forms.ProgressBar
    Friend WithEvents Tmr_Sock As System.Windows.Forms.Timer

    'FLAG PER IL CALCOLO DEI SUP PER I GRAFICI IN TEMPO REALE
    Dim CALC_SUP As Boolean

    'FLAG X DETERMINARE DA DOVE PROVIENE IL REFRESH DEL GRAFICO
    Dim CLICK_OIFUT As Boolean
    ''' <summary>
    ''' Like CALC_SUP, these flags are plain Dim fields, so they are private to the form and start
    ''' False until code sets them.
    ''' </summary>
    Dim CLICK_OIOPZ As Boolean
    Dim CLICK_DIFFOI As Boolean
    Dim CLICK_SMILE As Boolean
    Dim CLICK_POND As Boolean
    Dim CLICK_STOR As Boolean
    Dim CLICK_STRAT As Boolean
    Dim CLICK_RIP As Boolean

    Dim CLICK_OIRATIO As Boolean

    Dim CTRL_GRAF_GRANDE As Boolean

    ''' <summary>
    ''' InitializeComponent must run first; until then every WithEvents field above is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' components is touched only on an explicit Dispose call, not during finalization, and
            ' is skipped when the designer never created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
