' Zooms the form's chart frames in and out and tracks which chart is active. Each chart has a
' zoom-in handler that stores its tag in GRAF_ATT, hides every frame, sets its ZOOM_ flag, redraws
' the chart and stretches its frame, panel, buttons and chart to fill the form from the corner at
' POS_FRM(1, 1) and POS_FRM(1, 2). The matching zoom-out handler clears the flag, redraws,
' restores the reduced frames and draws the selection rectangles again. The selection handlers
' tell a first click from a second one using a 300 ms timer and a CLICK_ flag, or go straight to
' the zoomed chart when CTRL_GRAF_GRANDE shows a chart is already big. Cmd_SelTutti_Click reads
' GRAF_ATT and the ZOOM_ flags to undo whichever zoom is on, and the Paint handler redraws the
' selection rectangles.
Imports System.IO.Path
Imports System.Diagnostics.Debug
Imports OptionMarketBalance.M_Variabili
Imports OptionMarketBalance.M_Grafici

Partial Public Class F_Base
    Inherits System.Windows.Forms.Form

#Region " Gestione eventi grafici "
#Region " Differenza OI "

    ''' <summary>
    ''' Zoom-in for the open interest difference chart; the other zoom-in handlers below follow the
    ''' same steps and differ only in their controls, margins and extra parts.
    ''' </summary>
    Private Sub Cmd_DiffOIZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_DiffOIZP.Click

        ' The tag must match a Case in Cmd_SelTutti_Click, or that method cannot find this chart
        ' to zoom it out.
        GRAF_ATT = "DIFFOI"

        ' When no chart is big and the second click has not been recorded, the click goes through
        ' Cmd_SelDiffOI_Click. That handler starts Tmr_DiffOI if it is stopped, or sets
        ' CLICK_DIFFOI if it is already running.
        If CLICK_DIFFOI = False And CTRL_GRAF_GRANDE = False Then
            Cmd_SelDiffOI_Click(sender, e)
        End If
        ' Every frame is hidden first so that only this frame is visible once it is shown at the
        ' end.
        Nasconde_Tutti_Frm()

        ' The flag is set before the redraw, and it stays True until Cmd_DiffOIZM_Click runs,
        ' which is how Cmd_SelTutti_Click knows a zoom-out is needed.
        ZOOM_DIFFOI = True
        Grafico_Differenza_OI(SCAD_ATT)

        ' The frame fills the form from the stored corner, leaving 45 px at the bottom and 15 px
        ' at the right. For example, with Me.Height 800 and POS_FRM(1, 1) 100 the height is 655.
        Frm_GrafDiffOI.Top = POS_FRM(1, 1)
        Frm_GrafDiffOI.Left = POS_FRM(1, 2)
        Frm_GrafDiffOI.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_GrafDiffOI.Width = Me.Width - POS_FRM(1, 2) - 15

        ' The panel sits 40 px down to leave room for the button row, and is 45 px shorter and 10
        ' px narrower than the frame. A 655 px frame gives a 610 px panel.
        Pan_GrafDiffOI.Top = 40
        Pan_GrafDiffOI.Left = 5
        Pan_GrafDiffOI.Height = Frm_GrafDiffOI.Height - 45
        Pan_GrafDiffOI.Width = Frm_GrafDiffOI.Width - 10

        ' The buttons form one row at Top 15, stepping 28 px: 5, 33, 61, 89.
        Cmd_DiffOIZP.Top = 15
        Cmd_DiffOIZP.Left = 5

        Cmd_DiffOIZM.Top = 15
        Cmd_DiffOIZM.Left = 33

        Cmd_MouseDiffOI.Top = 15
        Cmd_MouseDiffOI.Left = 61

        Cmd_FotoDiffOI.Top = 15
        Cmd_FotoDiffOI.Left = 89

        ' The ticker panel starts at 120, just past the last button at 89.
        Pan_TkrDiffOI.Top = 14
        Pan_TkrDiffOI.Left = 120

        Pan_LegDiffOI.Top = 11
        ' The legend is right-aligned with a 5 px margin. A 900 px frame and a 200 px legend give
        ' Left 695.
        Pan_LegDiffOI.Left = (Frm_GrafDiffOI.Width - Pan_LegDiffOI.Width - 5)

        Lbl_CordDiffOI.Top = 45      '15 + 25 + 5
        ' The coordinate label is placed 170 px in from the frame's right edge.
        Lbl_CordDiffOI.Left = Frm_GrafDiffOI.Width - 170

        ' The chart is shifted 10 px up and 5 px left, and made 50 px taller and 25 px wider than
        ' the panel. If it is hosted in the panel, its outer margins therefore fall outside the
        ' visible area; a 610 px panel gives a 660 px chart.
        Graf_DiffOI.Top = -10
        Graf_DiffOI.Left = -5
        Graf_DiffOI.Height = Pan_GrafDiffOI.Height + 50
        Graf_DiffOI.Width = Pan_GrafDiffOI.Width + 25

        ' Only zoom-out stays available while zoomed, so a second zoom-in cannot repeat the
        ' layout.
        Cmd_DiffOIZP.Enabled = False
        Cmd_DiffOIZM.Enabled = True
        ' The frame is shown only after the whole layout is set.
        Frm_GrafDiffOI.Visible = True

    End Sub

    ''' <summary>
    ''' Zoom-out for the difference chart; the other zoom-out handlers below repeat these steps for
    ''' their own chart.
    ''' </summary>
    Private Sub Cmd_DiffOIZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_DiffOIZM.Click

        ' The large frame is hidden and the flag cleared before the redraw, so the chart is drawn
        ' in its normal state.
        Frm_GrafDiffOI.Visible = False
        ZOOM_DIFFOI = False

        Grafico_Differenza_OI(SCAD_ATT)
        ' Inizializzazione_Frm_Ridotti runs after the redraw and puts the reduced frames back.
        Inizializzazione_Frm_Ridotti()

        Cmd_DiffOIZP.Enabled = True
        Cmd_DiffOIZM.Enabled = False
        ' Focus() only moves the focus; it does not raise Cmd_SelTutti's Click, so calling this
        ' handler from Cmd_SelTutti_Click does not re-enter that method.
        Cmd_SelTutti.Focus()

        ' After a 10 unit pause, the selection rectangles are drawn last, once the frames are back
        ' in place.
        Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()

    End Sub

#End Region
#Region " Ripartizione OI "

    ''' <summary>
    ''' Zoom-in for the open interest distribution chart, tagged "RIP"; it has no ticker panel, and
    ''' its coordinate label sits 150 px from the right edge.
    ''' </summary>
    Private Sub Cmd_RipartOIZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_RipartOIZP.Click

        GRAF_ATT = "RIP"

        ' As with the difference chart, this goes through Cmd_SelRip_Click, which starts Tmr_Rip
        ' or sets CLICK_RIP.
        If CLICK_RIP = False And CTRL_GRAF_GRANDE = False Then
            Cmd_SelRip_Click(sender, e)
        End If
        Nasconde_Tutti_Frm()

        ZOOM_RIPOI = True

        Grafico_Ripartizione_OI(SCAD_ATT)

        Frm_RipartOI.Top = POS_FRM(1, 1)
        Frm_RipartOI.Left = POS_FRM(1, 2)
        Frm_RipartOI.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_RipartOI.Width = Me.Width - POS_FRM(1, 2) - 15

        Pan_RipartOI.Top = 40
        Pan_RipartOI.Left = 5
        Pan_RipartOI.Height = Frm_RipartOI.Height - 45
        Pan_RipartOI.Width = Frm_RipartOI.Width - 10

        Cmd_RipartOIZP.Top = 15
        Cmd_RipartOIZP.Left = 5

        Cmd_RipartOIZM.Top = 15
        Cmd_RipartOIZM.Left = 33

        Cmd_MouseRipOI.Top = 15
        Cmd_MouseRipOI.Left = 61

        Cmd_FotoRipOI.Top = 15
        Cmd_FotoRipOI.Left = 89

        Pan_LegRipart.Top = 11
        ' The legend is right-aligned with a 5 px margin.
        Pan_LegRipart.Left = Frm_RipartOI.Width - Pan_LegRipart.Width - 5

        Lbl_CordRipOI.Top = 45      '15 + 25 + 5
        Lbl_CordRipOI.Left = Frm_RipartOI.Width - 150

        Graf_RipartOI.Top = -10
        Graf_RipartOI.Left = -5
        Graf_RipartOI.Height = Pan_RipartOI.Height + 50
        Graf_RipartOI.Width = Pan_RipartOI.Width + 25

        ' The button states are swapped so that only zoom-out is usable.
        Cmd_RipartOIZP.Enabled = False
        Cmd_RipartOIZM.Enabled = True
        Frm_RipartOI.Visible = True

    End Sub

    ''' <summary>
    ''' Zoom-out for the distribution chart: hide, clear ZOOM_RIPOI, redraw, restore the reduced
    ''' frames, then draw the selection rectangles.
    ''' </summary>
    Private Sub Cmd_RipartOIZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_RipartOIZM.Click

        Frm_RipartOI.Visible = False
        ZOOM_RIPOI = False

        Grafico_Ripartizione_OI(SCAD_ATT)
        Inizializzazione_Frm_Ridotti()

        Cmd_RipartOIZP.Enabled = True
        Cmd_RipartOIZM.Enabled = False
        Cmd_SelTutti.Focus()

        Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()

    End Sub

#End Region
#Region " Strategia "

    ''' <summary>
    ''' Zoom-in for the strategy chart, tagged "STRAT". It has no legend, and it redraws with both
    ''' SCAD_ATT and GG_SUP_ATT.
    ''' </summary>
    Private Sub Cmd_StratZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_StratZP.Click

        GRAF_ATT = "STRAT"

        ' The click is routed through Cmd_SelStrat_Click, which starts Tmr_Strat or sets
        ' CLICK_STRAT.
        If CLICK_STRAT = False And CTRL_GRAF_GRANDE = False Then
            Cmd_SelStrat_Click(sender, e)
        End If
        Nasconde_Tutti_Frm()

        ZOOM_STRAT = True
        ' The redraw uses the same two arguments as the zoom-out handler, so both views show the
        ' same inputs.
        Grafico_Strategia(SCAD_ATT, GG_SUP_ATT)

        Frm_Strat.Top = POS_FRM(1, 1)
        Frm_Strat.Left = POS_FRM(1, 2)
        Frm_Strat.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_Strat.Width = Me.Width - POS_FRM(1, 2) - 15

        Pan_Strat.Top = 40
        Pan_Strat.Left = 5
        Pan_Strat.Height = Frm_Strat.Height - 45
        Pan_Strat.Width = Frm_Strat.Width - 10
        ' Only this panel is brought to the front; it has to sit above its sibling controls in the
        ' frame.
        Pan_Strat.BringToFront()

        Cmd_StratZP.Top = 15
        Cmd_StratZP.Left = 5

        Cmd_StratZM.Top = 15
        Cmd_StratZM.Left = 33

        Cmd_MouseStrat.Top = 15
        Cmd_MouseStrat.Left = 61

        Cmd_FotoStrat.Top = 15
        Cmd_FotoStrat.Left = 89

        ' The ticker panel sits after the button row, as in the difference chart.
        Pan_TrkStrat.Top = 14
        Pan_TrkStrat.Left = 120


        Lbl_CordStrat.Top = 45      '15 + 25 + 5
        ' The coordinate label is placed 140 px from the right edge.
        Lbl_CordStrat.Left = Frm_Strat.Width - 140

        Graf_Strat.Top = -10
        Graf_Strat.Left = -5
        Graf_Strat.Height = Pan_Strat.Height + 50
        Graf_Strat.Width = Pan_Strat.Width + 25

        Cmd_StratZP.Enabled = False
        Cmd_StratZM.Enabled = True
        Frm_Strat.Visible = True

    End Sub

    ''' <summary>
    ''' Zoom-out for the strategy chart; it redraws with the same SCAD_ATT and GG_SUP_ATT as the
    ''' zoom-in.
    ''' </summary>
    Private Sub Cmd_StratZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_StratZM.Click

        Frm_Strat.Visible = False
        ZOOM_STRAT = False

        Grafico_Strategia(SCAD_ATT, GG_SUP_ATT)
        Inizializzazione_Frm_Ridotti()

        Cmd_StratZP.Enabled = True
        Cmd_StratZM.Enabled = False
        Cmd_SelTutti.Focus()

        Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()

    End Sub

#End Region
#Region " OI "

    ''' <summary>
    ''' Zoom-in for the options open interest chart, tagged "OIOPZ". Its selection handler is
    ''' Cmd_SelOIOpz_Click.
    ''' </summary>
    Private Sub Cmd_OIZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OIZP.Click

        GRAF_ATT = "OIOPZ"

        If CLICK_OIOPZ = False And CTRL_GRAF_GRANDE = False Then
            Cmd_SelOIOpz_Click(sender, e)
        End If
        Nasconde_Tutti_Frm()

        ZOOM_OI = True
        ' Like the strategy chart, this redraw takes GG_SUP_ATT as well as SCAD_ATT.
        Grafico_OI(SCAD_ATT, GG_SUP_ATT)
        Frm_OI.Top = POS_FRM(1, 1)
        Frm_OI.Left = POS_FRM(1, 2)
        Frm_OI.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_OI.Width = Me.Width - POS_FRM(1, 2) - 15

        Pan_OI.Top = 40
        Pan_OI.Left = 5
        Pan_OI.Height = Frm_OI.Height - 45
        Pan_OI.Width = Frm_OI.Width - 10

        '******** Titolo e tastini *********************************************'
        Cmd_OIZP.Top = 15
        ' The button row uses the same 28 px step as the other charts.
        Cmd_OIZP.Left = 5

        Cmd_OIZM.Top = 15
        Cmd_OIZM.Left = 33

        Cmd_MouseOIOpz.Top = 15
        Cmd_MouseOIOpz.Left = 61

        Cmd_FotoOIOpz.Top = 15
        Cmd_FotoOIOpz.Left = 89

        Pan_TrkOpzOI.Top = 14
        Pan_TrkOpzOI.Left = 120

        Pan_LegOI.Top = 11
        ' The legend is right-aligned 5 px from the frame edge, and the coordinate label below it
        ' sits 150 px in.
        Pan_LegOI.Left = (Frm_OI.Width - Pan_LegOI.Width - 5)

        Lbl_CordOIOpz.Top = 45      '15 + 25 + 5
        Lbl_CordOIOpz.Left = Frm_OI.Width - 150

        Graf_OI.Top = -10
        Graf_OI.Left = -5
        Graf_OI.Height = Pan_OI.Height + 50
        Graf_OI.Width = Pan_OI.Width + 25

        Cmd_OIZP.Enabled = False
        Cmd_OIZM.Enabled = True
        Frm_OI.Visible = True

    End Sub

    ''' <summary>
    ''' Zoom-out for the options open interest chart: hide, clear ZOOM_OI, redraw, restore the
    ''' reduced frames, then draw the rectangles.
    ''' </summary>
    Private Sub Cmd_OIZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OIZM.Click

        Frm_OI.Visible = False
        ZOOM_OI = False

        Grafico_OI(SCAD_ATT, GG_SUP_ATT)
        Inizializzazione_Frm_Ridotti()

        Cmd_OIZP.Enabled = True
        Cmd_OIZM.Enabled = False
        Cmd_SelTutti.Focus()

        Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()

    End Sub

#End Region
#Region " OI Future "

    ''' <summary>
    ''' Zoom-in for the futures open interest chart, tagged "OIFUT". Unlike most charts here, it
    ''' adds a horizontal scrollbar under the panel and two labels next to the buttons.
    ''' </summary>
    Private Sub Cmd_FutOIZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_FutOIZP.Click

        GRAF_ATT = "OIFUT"

        ' The click is routed through Cmd_SelOIFut_Click, which starts Tmr_OIFut or sets
        ' CLICK_OIFUT.
        If CLICK_OIFUT = False And CTRL_GRAF_GRANDE = False Then
            Cmd_SelOIFut_Click(sender, e)
        End If
        Nasconde_Tutti_Frm()

        ZOOM_OIFUT = True
        Grafico_OI_Future(SCAD_ATT)

        Frm_FutOI.Top = POS_FRM(1, 1)
        Frm_FutOI.Left = POS_FRM(1, 2)
        Frm_FutOI.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_FutOI.Width = Me.Width - POS_FRM(1, 2) - 15

        Pan_FutOI.Top = 40
        Pan_FutOI.Left = 5
        ' The extra 25 px leaves room for Hsc_OIFut. A 655 px frame gives a 585 px panel, so the
        ' panel runs from 40 to 625.
        Pan_FutOI.Height = Frm_FutOI.Height - 45 - 25
        Pan_FutOI.Width = Frm_FutOI.Width - 10

        '******** Titolo e tastini *********************************************'
        Cmd_FutOIZP.Top = 15
        Cmd_FutOIZP.Left = 5

        Cmd_FutOIZM.Top = 15
        Cmd_FutOIZM.Left = 33

        Cmd_MouseOIFut.Top = 15
        Cmd_MouseOIFut.Left = 61

        Cmd_FotoOIFut.Top = 15
        Cmd_FotoOIFut.Left = 89

        Pan_LegOIFut.Top = 11
        ' This legend keeps a 10 px right margin instead of 5.
        Pan_LegOIFut.Left = Frm_FutOI.Width - Pan_LegOIFut.Width - 10

        Hsc_OIFut.Height = 15
        ' The scrollbar is pinned 5 px above the frame bottom. A 655 px frame puts it at Top 635,
        ' which is 10 px below the panel.
        Hsc_OIFut.Top = Frm_FutOI.Height - Hsc_OIFut.Height - 5
        Hsc_OIFut.Left = 5
        Hsc_OIFut.Width = Frm_FutOI.Width - 10
        ' It is brought to the front so the oversized chart cannot cover it.
        Hsc_OIFut.BringToFront()

        Lbl_OiFutD1.Top = 12
        Lbl_OiFutD1.Left = 130
        ' Both labels sit at Left 130, stacked at Top 12 and 24, and take their background from
        ' COLOR(0).
        Lbl_OiFutD1.BackColor = COLOR(0)

        Lbl_OiFutD2.Top = 24
        Lbl_OiFutD2.Left = 130
        Lbl_OiFutD2.BackColor = COLOR(0)

        Lbl_CordOIFut.Top = 45      '15 + 25 + 5
        ' The coordinate label sits 170 px from the right edge.
        Lbl_CordOIFut.Left = Frm_FutOI.Width - 170

        Graf_FutOI.Top = -10
        Graf_FutOI.Left = -5
        Graf_FutOI.Height = Pan_FutOI.Height + 50
        Graf_FutOI.Width = Pan_FutOI.Width + 25

        Cmd_FutOIZP.Enabled = False
        Cmd_FutOIZM.Enabled = True
        Frm_FutOI.Visible = True

    End Sub

    ''' <summary>
    ''' Zoom-out for the futures open interest chart; it restores the reduced frames after the
    ''' redraw.
    ''' </summary>
    Private Sub Cmd_FutOIZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_FutOIZM.Click

        Frm_FutOI.Visible = False
        ZOOM_OIFUT = False

        Grafico_OI_Future(SCAD_ATT)
        Inizializzazione_Frm_Ridotti()

        Cmd_FutOIZP.Enabled = True
        Cmd_FutOIZM.Enabled = False
        Cmd_SelTutti.Focus()

        Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()

    End Sub

#End Region
#Region " Sottostante "

    ''' <summary>
    ''' Zoom-in for the underlying chart, tagged "STOR". It has a scrollbar like the futures chart
    ''' and a ticker panel like the difference chart.
    ''' </summary>
    Private Sub Cmd_SottZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SottZP.Click

        GRAF_ATT = "STOR"

        ' The click is routed through Cmd_SelStor_Click, which starts Tmr_Stor or sets CLICK_STOR.
        If CLICK_STOR = False And CTRL_GRAF_GRANDE = False Then
            Cmd_SelStor_Click(sender, e)
        End If
        Nasconde_Tutti_Frm()
        ZOOM_SOTT = True

        ' Grafico_Sottostante takes no expiry argument, unlike the other chart routines here.
        Grafico_Sottostante()

        Frm_GrafSott.Top = POS_FRM(1, 1)
        Frm_GrafSott.Left = POS_FRM(1, 2)
        Frm_GrafSott.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_GrafSott.Width = Me.Width - POS_FRM(1, 2) - 15

        Pan_GrafSott.Top = 40
        Pan_GrafSott.Left = 5
        ' This panel is 25 px shorter to leave room for Hsc_Stor, as in the futures chart.
        Pan_GrafSott.Height = Frm_GrafSott.Height - 45 - 25
        Pan_GrafSott.Width = Frm_GrafSott.Width - 10

        Cmd_SottZP.Top = 15
        Cmd_SottZP.Left = 5

        Cmd_SottZM.Top = 15
        Cmd_SottZM.Left = 33

        Cmd_MouseStor.Top = 15
        Cmd_MouseStor.Left = 61

        Cmd_FotoStor.Top = 15
        Cmd_FotoStor.Left = 89

        Hsc_Stor.Height = 15
        ' The scrollbar sits 5 px above the frame bottom and is brought to the front so the chart
        ' cannot cover it.
        Hsc_Stor.Top = Frm_GrafSott.Height - Hsc_Stor.Height - 5
        Hsc_Stor.Left = 5
        Hsc_Stor.Width = Frm_GrafSott.Width - 10
        Hsc_Stor.BringToFront()

        Pan_TrkStorSot.Top = 14
        Pan_TrkStorSot.Left = 120

        Lbl_CordStor.Top = 45      '15 + 25 + 5
        Lbl_CordStor.Left = Frm_GrafSott.Width - 150

        Graf_Sott.Top = -10
        Graf_Sott.Left = -5
        Graf_Sott.Height = Pan_GrafSott.Height + 50
        Graf_Sott.Width = Pan_GrafSott.Width + 25

        Cmd_SottZP.Enabled = False
        Cmd_SottZM.Enabled = True
        Frm_GrafSott.Visible = True

    End Sub

    ''' <summary>
    ''' Zoom-out for the underlying chart; the redraw again takes no arguments.
    ''' </summary>
    Private Sub Cmd_SottZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SottZM.Click

        Frm_GrafSott.Visible = False
        ZOOM_SOTT = False

        Grafico_Sottostante()
        Inizializzazione_Frm_Ridotti()

        Cmd_SottZP.Enabled = True
        Cmd_SottZM.Enabled = False
        Cmd_SelTutti.Focus()

        Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()

    End Sub

#End Region

    ''' <summary>
    ''' Undoes the zoom of the active chart, then clears the active-chart state. It is Public, so it
    ''' can be called from outside this file as well as by its button.
    ''' </summary>
    Public Sub Cmd_SelTutti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelTutti.Click

        ' GRAF_ATT selects the chart, and its ZOOM_ flag decides whether a zoom-out is needed. An
        ' empty or unknown tag matches no Case, and only the resets below run.
        Select Case GRAF_ATT

            ' The SMILE, POND and OIRATIO cases call zoom-out handlers that are defined outside
            ' this file.
            Case "SMILE"

                If ZOOM_SMILE = True Then
                    Cmd_SmileZM_Click(sender, e)
                End If

            Case "POND"

                If ZOOM_POND = True Then
                    Cmd_VolaPondZM_Click(sender, e)
                End If

            Case "DIFFOI"

                If ZOOM_DIFFOI = True Then
                    Cmd_DiffOIZM_Click(sender, e)
                End If

            Case "RIP"

                If ZOOM_RIPOI = True Then
                    Cmd_RipartOIZM_Click(sender, e)
                End If

            Case "STRAT"

                If ZOOM_STRAT = True Then
                    Cmd_StratZM_Click(sender, e)
                End If

            Case "OIOPZ"

                If ZOOM_OI = True Then
                    Cmd_OIZM_Click(sender, e)
                End If

            Case "OIFUT"

                If ZOOM_OIFUT = True Then
                    Cmd_FutOIZM_Click(sender, e)
                End If

            Case "STOR"

                If ZOOM_SOTT = True Then
                    Cmd_SottZM_Click(sender, e)
                End If

            Case "OIRATIO"

                If ZOOM_OIRATIO = True Then
                    Cmd_OIRatioZM_Click(sender, e)
                End If

        End Select

        ' Clearing the tag after the zoom-out means a second call finds no active chart.
        GRAF_ATT = ""
        Resetta_Zoom_Grafici()

        ' The selection rectangles are reset after the zoom state is reset.
        Resetta_Rettangoli_Selezione_Grafico_Attivo()

    End Sub

#Region " + OI Future "

    ''' <summary>
    ''' Selection for the futures open interest chart. The other selection handlers below follow the
    ''' same steps, each with its own timer, CLICK_ flag and zoom-in handler.
    ''' </summary>
    Private Sub Cmd_SelOIFut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelOIFut.Click

        ' This call runs before CTRL_GRAF_GRANDE is read, so the branch below sees the current
        ' value.
        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        ' With no chart big, the click is either the first one or a repeat while the timer is
        ' still running.
        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_OIFut.Enabled = False Then
                ' The first click arms a 300 ms timer. A second click that arrives while the timer
                ' is still enabled sets CLICK_OIFUT instead of restarting it.
                Tmr_OIFut.Interval = 300
                Tmr_OIFut.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_OIFUT = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            ' A chart is already big: its zoom is reset, and this chart is zoomed straight away
            ' without the timer.
            Cmd_FutOIZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + OI Opzioni "

    ''' <summary>
    ''' Selection for the options open interest chart, using Tmr_OIOpz and CLICK_OIOPZ.
    ''' </summary>
    Private Sub Cmd_SelOIOpz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelOIOpz.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_OIOpz.Enabled = False Then
                Tmr_OIOpz.Interval = 300
                Tmr_OIOpz.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_OIOPZ = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_OIZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + Strategia "

    ''' <summary>
    ''' Selection for the strategy chart, using Tmr_Strat and CLICK_STRAT.
    ''' </summary>
    Private Sub Cmd_SelStrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelStrat.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_Strat.Enabled = False Then
                Tmr_Strat.Interval = 300
                Tmr_Strat.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_STRAT = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_StratZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + Sottostante "

    ''' <summary>
    ''' Selection for the underlying chart, using Tmr_Stor and CLICK_STOR.
    ''' </summary>
    Private Sub Cmd_SelStor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelStor.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_Stor.Enabled = False Then
                Tmr_Stor.Interval = 300
                Tmr_Stor.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_STOR = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_SottZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + Differenza OI"

    ''' <summary>
    ''' Selection for the difference chart, using Tmr_DiffOI and CLICK_DIFFOI.
    ''' </summary>
    Private Sub Cmd_SelDiffOI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelDiffOI.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_DiffOI.Enabled = False Then
                Tmr_DiffOI.Interval = 300
                Tmr_DiffOI.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_DIFFOI = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_DiffOIZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + Ponderata"

    ''' <summary>
    ''' Selection for the weighted chart, using Tmr_Pond and CLICK_POND; its zoom-in handler is
    ''' defined outside this file.
    ''' </summary>
    Private Sub Cmd_SelPond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelPond.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_Pond.Enabled = False Then
                Tmr_Pond.Interval = 300
                Tmr_Pond.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_POND = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_VolaPondZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + Smile"

    ''' <summary>
    ''' Selection for the smile chart, using Tmr_Smile and CLICK_SMILE.
    ''' </summary>
    Private Sub Cmd_SelSmile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelSmile.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_Smile.Enabled = False Then
                Tmr_Smile.Interval = 300
                Tmr_Smile.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_SMILE = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_SmileZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + Ripartizione OI"

    ''' <summary>
    ''' Selection for the distribution chart, using Tmr_Rip and CLICK_RIP.
    ''' </summary>
    Private Sub Cmd_SelRip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelRip.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_Rip.Enabled = False Then
                Tmr_Rip.Interval = 300
                Tmr_Rip.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_RIP = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_RipartOIZP_Click(sender, e)
        End If

    End Sub

#End Region
#Region " + OI Ratio"

    ''' <summary>
    ''' Selection for the ratio chart, using Tmr_OIRatio and CLICK_OIRATIO.
    ''' </summary>
    Private Sub Cmd_SelOIRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SelOIRatio.Click

        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        If CTRL_GRAF_GRANDE = False Then
            'PRIMO CLIK, RIAPRO IL GRAFICO 
            If Tmr_OIRatio.Enabled = False Then
                Tmr_OIRatio.Interval = 300
                Tmr_OIRatio.Enabled = True
            Else
                'SECONDO CLIK, ZOOMMO
                CLICK_OIRATIO = True
            End If
        Else
            'UN GRAFICO è GIA' GRANDE, LO RICHIUDO E APRO QUELLO CLICCATO 
            Resetta_Zoom_Grafici()
            Cmd_OIRatioZP_Click(sender, e)
        End If

    End Sub

#End Region
#End Region

    ''' <summary>
    ''' The selection rectangles are redrawn on every repaint of the form, so they come back
    ''' whenever the form is redrawn.
    ''' </summary>
    Private Sub F_Base_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Disegna_Rettangoli_Selezione_Grafico_Attivo()
    End Sub

End Class
