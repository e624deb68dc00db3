' Gives the chart panels of the form their mouse readouts, crosshair toggles, slider redraws, a
' data-frame toggle and zoom in/out for three charts. The mouse-move handlers turn the cursor's x
' coordinate into an index into form-level arrays filled elsewhere (X_GRAF_*, Y_GRAF_*, S_CLOSE).
' They write a coordinate label and a tooltip, and SOT_ATT picks the number format. Each crosshair
' button keeps a PUNT_GRAF_* flag at 0 or 1 in step with its chart. Zoom-in sets GRAF_ATT and a
' ZOOM_* flag before redrawing, then lays the frame out to fill the form from POS_FRM(1,1) and
' POS_FRM(1,2). Zoom-out clears the flag, redraws and restores the reduced layout.
Imports AxecGraphOcx
Imports VB = Microsoft.VisualBasic

Partial Public Class F_Base
    Inherits System.Windows.Forms.Form


#Region "EVENTI"


    ''' <summary>
    ''' Uses the integer part of the cursor x as a direct index, so x = 3.7 reads X_GRAF_OI(3).
    ''' Ordinata is the chart's y under the cursor, not a data value. VB.Int rounds down, so any x
    ''' below 1 fails the &gt; 0 test and element 0 is never shown.
    ''' </summary>
    Private Sub Graf_OI_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_OI.MouseMoveEvent
        Dim Ascissa As Double : Dim Ordinata As Double

        Ascissa = e.x
        Ordinata = e.y

        ' The label is brought forward and shown on every move, even when the cursor is out of
        ' range and the text is only cleared.
        Lbl_CordOIOpz.BringToFront() : Lbl_CordOIOpz.Visible = True

        ' The check uses <= UBound because the index is not shifted, which makes the last strike
        ' reachable.
        If VB.Int(Ascissa) > 0 And VB.Int(Ascissa) <= UBound(X_GRAF_OI) Then
            ' Only SOT_ATT 1 to 4 are handled: case 4 prints the strike with one decimal, while 1
            ' to 3 print it as stored. Any other value leaves the label and tooltip as they were.
            Select Case SOT_ATT
                Case Is = 1 : Lbl_CordOIOpz.Text = "Strike:" & X_GRAF_OI(VB.Int(Ascissa)) & "  OI:" & Format(Ordinata, "0")
                Case Is = 2 : Lbl_CordOIOpz.Text = "Strike:" & X_GRAF_OI(VB.Int(Ascissa)) & "  OI.:" & Format(Ordinata, "0")
                Case Is = 3 : Lbl_CordOIOpz.Text = "Strike:" & X_GRAF_OI(VB.Int(Ascissa)) & "  OI.:" & Format(Ordinata, "0")
                Case Is = 4 : Lbl_CordOIOpz.Text = "Strike:" & Format(X_GRAF_OI(VB.Int(Ascissa)), "0.0") & "  OI:" & Format(Ordinata, "0")
            End Select

            Select Case SOT_ATT
                ' The tooltip reads Y_GRAF_OI_P and Y_GRAF_OI_C at the same index as the strike,
                ' so both arrays must be at least as long as X_GRAF_OI.
                Case Is = 1 : Graf_OI.SetTooltip("Strike:" & X_GRAF_OI(VB.Int(Ascissa)) & "  Put:" & Y_GRAF_OI_P(VB.Int(Ascissa)) & "  Call:" & Y_GRAF_OI_C(VB.Int(Ascissa)))
                Case Is = 2 : Graf_OI.SetTooltip("Strike:" & X_GRAF_OI(VB.Int(Ascissa)) & "  Put:" & Y_GRAF_OI_P(VB.Int(Ascissa)) & "  Call:" & Y_GRAF_OI_C(VB.Int(Ascissa)))
                Case Is = 3 : Graf_OI.SetTooltip("Strike:" & X_GRAF_OI(VB.Int(Ascissa)) & "  Put:" & Y_GRAF_OI_P(VB.Int(Ascissa)) & "  Call:" & Y_GRAF_OI_C(VB.Int(Ascissa)))
                Case Is = 4 : Graf_OI.SetTooltip("Strike:" & Format(X_GRAF_OI(VB.Int(Ascissa)), "0.0") & "  Put:" & Y_GRAF_OI_P(VB.Int(Ascissa)) & "  Call:" & Y_GRAF_OI_C(VB.Int(Ascissa)))
            End Select

        Else
            ' Only the label is cleared here; the tooltip keeps its last text.
            Lbl_CordOIOpz.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' This chart reads element index + 1, so the test is strict &lt; UBound to keep index + 1 in
    ''' bounds. With UBound 10, x = 9.2 reads element 10, while x = 10.0 fails and clears the label.
    ''' </summary>
    Private Sub Graf_Sott_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_Sott.MouseMoveEvent
        Dim Ascissa As Double : Dim Ordinata As Double

        Ascissa = e.x
        Ordinata = e.y

        Lbl_CordStor.BringToFront() : Lbl_CordStor.Visible = True

        If VB.Int(Ascissa) > 0 And VB.Int(Ascissa) < UBound(X_GRAF_STOR) Then
            Select Case SOT_ATT
                ' SOT_ATT 1, 2 and 3 show the cursor y with no decimals; 4 shows two.
                Case Is = 1, 2, 3 : Lbl_CordStor.Text = "Data:" & X_GRAF_STOR(VB.Int(Ascissa) + 1) & "  Val.:" & Format(Ordinata, "0")
                Case Is = 4 : Lbl_CordStor.Text = "Data:" & X_GRAF_STOR(VB.Int(Ascissa) + 1) & "  Val.:" & Format(Ordinata, "0.00")
            End Select

            Select Case SOT_ATT
                ' The close comes from S_CLOSE at the same shifted index, so S_CLOSE must run
                ' parallel to X_GRAF_STOR.
                Case Is = 1, 2, 3 : Graf_Sott.SetTooltip("Data:" & X_GRAF_STOR(VB.Int(Ascissa) + 1) & "  Close:" & Format(S_CLOSE(VB.Int(Ascissa) + 1), "0"))
                Case Is = 4 : Graf_Sott.SetTooltip("Data:" & X_GRAF_STOR(VB.Int(Ascissa) + 1) & "  Close:" & Format(S_CLOSE(VB.Int(Ascissa) + 1), "0.00"))
            End Select

        Else
            Lbl_CordStor.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Same index + 1 shift and strict bound as the underlying chart. There is no SOT_ATT branch,
    ''' so the OI is always formatted with no decimals.
    ''' </summary>
    Private Sub Graf_FutOI_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_FutOI.MouseMoveEvent
        Dim Ascissa As Double : Dim Ordinata As Double

        Ascissa = e.x
        Ordinata = e.y

        Lbl_CordOIFut.BringToFront() : Lbl_CordOIFut.Visible = True

        If VB.Int(Ascissa) > 0 And VB.Int(Ascissa) < UBound(X_GRAF_OIFUT) Then
            Lbl_CordOIFut.Text = "Data:" & X_GRAF_OIFUT(VB.Int(Ascissa) + 1) & "  OI Fut.:" & Format(Ordinata, "0")
            ' The tooltip puts the expiry OI and the total OI for the same date side by side.
            Graf_FutOI.SetTooltip("Data:" & X_GRAF_OIFUT(VB.Int(Ascissa) + 1) & "  OI Fut.Scad.:" & Y_GRAF_OIFUT_SCAD(VB.Int(Ascissa) + 1) & "  OI Fut.Tot.:" & Y_GRAF_OIFUT_TOT(VB.Int(Ascissa) + 1))
        Else
            Lbl_CordOIFut.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Index is unshifted with an inclusive bound, as on the OI chart. This chart sets only the
    ''' label, never a tooltip.
    ''' </summary>
    Private Sub Graf_Strat_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_Strat.MouseMoveEvent
        Dim Ascissa As Double : Dim Ordinata As Double

        Ascissa = e.x
        Ordinata = e.y

        Lbl_CordStrat.BringToFront() : Lbl_CordStrat.Visible = True
        ' SelectXaxis is called on each move before the label is built.
        Graf_Strat.SelectXaxis()

        If VB.Int(Ascissa) > 0 And VB.Int(Ascissa) <= UBound(X_GRAF_STRAT) Then
            Select Case SOT_ATT
                Case Is = 1 : Lbl_CordStrat.Text = "Strike:" & X_GRAF_STRAT(VB.Int(Ascissa)) & "  Val.:" & Format(Ordinata, "0.0")
                Case Is = 2 : Lbl_CordStrat.Text = "Strike:" & X_GRAF_STRAT(VB.Int(Ascissa)) & "  Val.:" & Format(Ordinata, "0.0")
                Case Is = 3 : Lbl_CordStrat.Text = "Strike:" & X_GRAF_STRAT(VB.Int(Ascissa)) & "  Val.:" & Format(Ordinata, "0.0")
                ' Only case 4 formats the strike with one decimal; the value is shown with one
                ' decimal in all four cases.
                Case Is = 4 : Lbl_CordStrat.Text = "Strike:" & Format(X_GRAF_STRAT(VB.Int(Ascissa)), "0.0") & "  Val.:" & Format(Ordinata, "0.0")
            End Select
        Else
            Lbl_CordStrat.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Shifted index + 1 with a strict bound, as on the date-based charts; the label always shows
    ''' the cursor y with two decimals.
    ''' </summary>
    Private Sub Graf_OIRatio_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_OIRatio.MouseMoveEvent
        Dim Ascissa As Double : Dim Ordinata As Double

        Ascissa = e.x
        Ordinata = e.y

        Lbl_CordOIRatio.BringToFront() : Lbl_CordOIRatio.Visible = True

        If VB.Int(Ascissa) > 0 And VB.Int(Ascissa) < UBound(X_GRAF_OIRATIO) Then
            Lbl_CordOIRatio.Text = "Data:" & X_GRAF_OIRATIO(VB.Int(Ascissa) + 1) & "  Ratio:" & Format(Ordinata, "0.00")
            ' Both branches read the same arrays; the radio button only changes the captions
            ' between OI and volume.
            If Rad_RatioOiVol1.Checked Then
                Graf_OIRatio.SetTooltip("Data:" & X_GRAF_OIRATIO(VB.Int(Ascissa) + 1) & "  OI.R.P/C:" & Format(Y_GRAF_RATIO_PC(VB.Int(Ascissa) + 1), "0.0") & "  OI Tot.Call:" & Y_GRAF_OI_TOT_SCAD_C(VB.Int(Ascissa) + 1) & "  OI Tot.Put:" & Y_GRAF_OI_TOT_SCAD_P(VB.Int(Ascissa) + 1))
            Else
                Graf_OIRatio.SetTooltip("Data:" & X_GRAF_OIRATIO(VB.Int(Ascissa) + 1) & "  Vol.R.P/C:" & Format(Y_GRAF_RATIO_PC(VB.Int(Ascissa) + 1), "0.0") & "  Vol.Tot.Call:" & Y_GRAF_OI_TOT_SCAD_C(VB.Int(Ascissa) + 1) & "  Vol.Tot.Put:" & Y_GRAF_OI_TOT_SCAD_P(VB.Int(Ascissa) + 1))
            End If
        Else
            ' As on the other charts, the tooltip is left as it was when the cursor leaves the
            ' range.
            Lbl_CordOIRatio.Text = ""
        End If

    End Sub
#End Region

    ''' <summary>
    ''' PUNT_GRAF_SMILE mirrors the crosshair state. Any value other than 0 counts as on, so the
    ''' next click turns the crosshair off and resets the flag to 0.
    ''' </summary>
    Private Sub Cmd_SmileMouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseSmile.Click
        If PUNT_GRAF_SMILE = 0 Then
            Graf_Smile.SetCrossHair(1)
            PUNT_GRAF_SMILE = 1
        Else
            Graf_Smile.SetCrossHair(0)
            PUNT_GRAF_SMILE = 0
        End If
    End Sub

    ''' <summary>
    ''' Same toggle, pairing Graf_DiffOI with PUNT_GRAF_DIFFOI.
    ''' </summary>
    Private Sub Cmd_MouseDiffOI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseDiffOI.Click
        If PUNT_GRAF_DIFFOI = 0 Then
            Graf_DiffOI.SetCrossHair(1)
            PUNT_GRAF_DIFFOI = 1
        Else
            Graf_DiffOI.SetCrossHair(0)
            PUNT_GRAF_DIFFOI = 0
        End If
    End Sub

    ''' <summary>
    ''' The flag name does not match the chart name: this one drives Graf_RipartOI.
    ''' </summary>
    Private Sub Cmd_MouseRipOI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseRipOI.Click
        If PUNT_GRAF_RIPOI = 0 Then
            Graf_RipartOI.SetCrossHair(1)
            PUNT_GRAF_RIPOI = 1
        Else
            Graf_RipartOI.SetCrossHair(0)
            PUNT_GRAF_RIPOI = 0
        End If
    End Sub

    Private Sub Cmd_MouseOIOpz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseOIOpz.Click
        If PUNT_GRAF_OIOPZ = 0 Then
            Graf_OI.SetCrossHair(1)
            PUNT_GRAF_OIOPZ = 1
        Else
            Graf_OI.SetCrossHair(0)
            PUNT_GRAF_OIOPZ = 0
        End If
    End Sub

    ''' <summary>
    ''' Here the flag is PUNT_GRAF_STOR and the chart is Graf_Sott.
    ''' </summary>
    Private Sub Cmd_MouseStor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseStor.Click
        If PUNT_GRAF_STOR = 0 Then
            Graf_Sott.SetCrossHair(1)
            PUNT_GRAF_STOR = 1
        Else
            Graf_Sott.SetCrossHair(0)
            PUNT_GRAF_STOR = 0
        End If
    End Sub

    Private Sub Cmd_MouseOIFut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseOIFut.Click
        If PUNT_GRAF_OIFUT = 0 Then
            Graf_FutOI.SetCrossHair(1)
            PUNT_GRAF_OIFUT = 1
        Else
            Graf_FutOI.SetCrossHair(0)
            PUNT_GRAF_OIFUT = 0
        End If
    End Sub

    ''' <summary>
    ''' Cmd_MousePond drives Graf_VolaPond through PUNT_GRAF_POND.
    ''' </summary>
    Private Sub Cmd_MousePond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MousePond.Click
        If PUNT_GRAF_POND = 0 Then
            Graf_VolaPond.SetCrossHair(1)
            PUNT_GRAF_POND = 1
        Else
            Graf_VolaPond.SetCrossHair(0)
            PUNT_GRAF_POND = 0
        End If
    End Sub

    Private Sub Cmd_MouseStrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseStrat.Click
        If PUNT_GRAF_STRAT = 0 Then
            Graf_Strat.SetCrossHair(1)
            PUNT_GRAF_STRAT = 1
        Else
            Graf_Strat.SetCrossHair(0)
            PUNT_GRAF_STRAT = 0
        End If
    End Sub

    Private Sub Cmd_MouseOIRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_MouseOIRatio.Click
        If PUNT_GRAF_OIRATIO = 0 Then
            Graf_OIRatio.SetCrossHair(1)
            PUNT_GRAF_OIRATIO = 1
        Else
            Graf_OIRatio.SetCrossHair(0)
            PUNT_GRAF_OIRATIO = 0
        End If
    End Sub

    ''' <summary>
    ''' While BLOCCO_AVVIO is True, slider moves trigger no redraw. No slider value is passed; the
    ''' redraw gets only the current expiry and day state.
    ''' </summary>
    Private Sub Trk_StorSot_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trk_StorSot.Scroll
        If BLOCCO_AVVIO = False Then Grafico_Sottostante()
    End Sub

    Private Sub Trk_Strat_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trk_Strat.Scroll
        ' The strategy and OI redraws take SCAD_ATT and GG_SUP_ATT, while the OI-difference redraw
        ' takes only SCAD_ATT.
        If BLOCCO_AVVIO = False Then Grafico_Strategia(SCAD_ATT, GG_SUP_ATT)
    End Sub

    Private Sub Trk_DiffOI_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trk_DiffOI.Scroll
        If BLOCCO_AVVIO = False Then Grafico_Differenza_OI(SCAD_ATT)
    End Sub

    Private Sub Trk_OpzOI_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trk_OpzOI.Scroll
        If BLOCCO_AVVIO = False Then Grafico_OI(SCAD_ATT, GG_SUP_ATT)
    End Sub

    ''' <summary>
    ''' Each time Frm_Dati is shown it is reset to position 100,100 and size 800 by 500, so any
    ''' earlier move or resize is discarded.
    ''' </summary>
    Private Sub Cmb_TabDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_TabDati.Click

        If Frm_Dati.Visible Then
            Frm_Dati.Visible = False
        Else
            Frm_Dati.Top = 100 : Frm_Dati.Left = 100 : Frm_Dati.Height = 500 : Frm_Dati.Width = 800

            Frm_Dati.Visible = True
            Frm_Dati.BringToFront()
        End If
    End Sub


#Region "ZOOM GRAFICI"

    ''' <summary>
    ''' GRAF_ATT is set first. The selection handler is called with the same sender and e only when
    ''' the smile chart is not already selected and CTRL_GRAF_GRANDE is off.
    ''' </summary>
    Private Sub Cmd_SmileZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SmileZP.Click
        GRAF_ATT = "SMILE"

        If Not CLICK_SMILE And Not CTRL_GRAF_GRANDE Then Cmd_SelSmile_Click(sender, e)

        ' Every frame is hidden and ZOOM_SMILE is set before the redraw, so the redraw runs with
        ' the zoom flag already on.
        Nasconde_Tutti_Frm() : ZOOM_SMILE = True

        Grafico_Smile(SOT_ATT, SCAD_ATT, GG_INF_ATT, GG_SUP_ATT)

        ' The frame fills the form from POS_FRM(1,1) and POS_FRM(1,2), minus 45 in height and 15
        ' in width. For example, a form 800 high with POS_FRM(1,1) = 60 gives a frame 695 high.
        Frm_GrafSmile.Top = POS_FRM(1, 1) : Frm_GrafSmile.Left = POS_FRM(1, 2)
        Frm_GrafSmile.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_GrafSmile.Width = Me.Width - POS_FRM(1, 2) - 15

        ' The panel starts below the button row at 40, and its height is the frame height minus
        ' 45.
        Pan_GrafSmile.Top = 40
        Pan_GrafSmile.Left = 5
        Pan_GrafSmile.Height = Frm_GrafSmile.Height - 45
        Pan_GrafSmile.Width = Frm_GrafSmile.Width - 10

        ' The four buttons sit in one row at top 15, spaced 28 apart.
        Cmd_SmileZP.Top = 15 : Cmd_SmileZP.Left = 5
        Cmd_SmileZM.Top = 15 : Cmd_SmileZM.Left = 33
        Cmd_MouseSmile.Top = 15 : Cmd_MouseSmile.Left = 61
        Cmd_FotoSmile.Top = 15 : Cmd_FotoSmile.Left = 89

        Pan_LegSmile.Top = 11
        ' The legend is right-aligned inside the frame with a 5 margin.
        Pan_LegSmile.Left = Frm_GrafSmile.Width - Pan_LegSmile.Width - 5

        ' The chart is shifted up and left and made 50 taller and 25 wider than the panel.
        Me.Graf_Smile.Top = -10 : Me.Graf_Smile.Left = -5
        Me.Graf_Smile.Height = Pan_GrafSmile.Height + 50
        Me.Graf_Smile.Width = Pan_GrafSmile.Width + 25

        Lbl_CordSmile.Top = 45 : Lbl_CordSmile.Left = Frm_GrafSmile.Width - 150

        ' Only the opposite zoom action stays enabled.
        Cmd_SmileZP.Enabled = False : Cmd_SmileZM.Enabled = True

        ' The frame is shown only after all layout is done.
        Frm_GrafSmile.Visible = True
    End Sub
    ''' <summary>
    ''' The flag is cleared before the redraw, so the chart is redrawn for its reduced size. The
    ''' reduced layout is then restored, focus moves to Cmd_SelTutti and Ritardo(10) runs before the
    ''' selection rectangles are drawn again.
    ''' </summary>
    Private Sub Cmd_SmileZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_SmileZM.Click

        Frm_GrafSmile.Visible = False : ZOOM_SMILE = False

        Grafico_Smile(SOT_ATT, SCAD_ATT, GG_INF_ATT, GG_SUP_ATT)

        Inizializzazione_Frm_Ridotti()
        Cmd_SmileZP.Enabled = True : Cmd_SmileZM.Enabled = False
        Cmd_SelTutti.Focus() : Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()
    End Sub

    ''' <summary>
    ''' Same sequence as the smile zoom, for the weighted volatility chart and its ZOOM_POND flag.
    ''' </summary>
    Private Sub Cmd_VolaPondZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_VolaPondZP.Click

        GRAF_ATT = "POND"

        If Not CLICK_POND And Not CTRL_GRAF_GRANDE Then Cmd_SelPond_Click(sender, e)

        Nasconde_Tutti_Frm() : ZOOM_POND = True

        Grafico_Volatilita_Ponderata(SCAD_ATT)

        Frm_GrafRPCPond.Top = POS_FRM(1, 1) : Frm_GrafRPCPond.Left = POS_FRM(1, 2)
        Frm_GrafRPCPond.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_GrafRPCPond.Width = Me.Width - POS_FRM(1, 2) - 15

        Pan_GrafVolaPond.Top = 40
        Pan_GrafVolaPond.Left = 5
        ' The panel loses a further 25 to make room for the scrollbar. With a frame 695 high, the
        ' panel spans 40 to 665 and Hsc_Pond sits at 675, 15 high.
        Pan_GrafVolaPond.Height = Frm_GrafRPCPond.Height - 45 - 25
        Pan_GrafVolaPond.Width = Frm_GrafRPCPond.Width - 10

        Cmd_VolaPondZP.Top = 15 : Cmd_VolaPondZP.Left = 5
        Cmd_VolaPondZM.Top = 15 : Cmd_VolaPondZM.Left = 33
        Cmd_MousePond.Top = 15 : Cmd_MousePond.Left = 61
        Cmd_FotoPond.Top = 15 : Cmd_FotoPond.Left = 89

        Hsc_Pond.Height = 15
        Hsc_Pond.Top = Frm_GrafRPCPond.Height - Hsc_Pond.Height - 5
        Hsc_Pond.Left = 5
        Hsc_Pond.Width = Frm_GrafRPCPond.Width - 10
        ' The scrollbar is brought forward so the enlarged chart does not cover it.
        Hsc_Pond.BringToFront()

        Pan_LegPond.Top = 11
        Pan_LegPond.Left = Frm_GrafRPCPond.Width - Pan_LegPond.Width - 5

        Lbl_CordVolPond.Top = 45 : Lbl_CordVolPond.Left = Frm_GrafRPCPond.Width - 150

        Me.Graf_VolaPond.Top = -10 : Me.Graf_VolaPond.Left = -5
        Me.Graf_VolaPond.Height = Pan_GrafVolaPond.Height + 50
        Me.Graf_VolaPond.Width = Pan_GrafVolaPond.Width + 25

        Cmd_VolaPondZP.Enabled = False : Cmd_VolaPondZM.Enabled = True

        Frm_GrafRPCPond.Visible = True
    End Sub
    ''' <summary>
    ''' Mirrors the smile zoom-out, using ZOOM_POND and the weighted volatility redraw.
    ''' </summary>
    Private Sub Cmd_VolaPondZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_VolaPondZM.Click

        Frm_GrafRPCPond.Visible = False : ZOOM_POND = False

        Grafico_Volatilita_Ponderata(SCAD_ATT)

        Inizializzazione_Frm_Ridotti()
        Cmd_VolaPondZP.Enabled = True : Cmd_VolaPondZM.Enabled = False
        Cmd_SelTutti.Focus() : Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()
    End Sub

    ''' <summary>
    ''' Same zoom sequence, with ZOOM_OIRATIO and the put/call ratio chart.
    ''' </summary>
    Private Sub Cmd_OIRatioZP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OIRatioZP.Click

        GRAF_ATT = "OIRATIO"

        If Not CLICK_OIRATIO And Not CTRL_GRAF_GRANDE Then Cmd_SelOIRatio_Click(sender, e)

        Nasconde_Tutti_Frm() : ZOOM_OIRATIO = True

        Grafico_OI_Ratio_Put_Call(SCAD_ATT)

        Frm_OIRatio.Top = POS_FRM(1, 1) : Frm_OIRatio.Left = POS_FRM(1, 2)
        Frm_OIRatio.Height = Me.Height - POS_FRM(1, 1) - 45
        Frm_OIRatio.Width = Me.Width - POS_FRM(1, 2) - 15

        ' The panel starts at 41 rather than 40; otherwise it is sized like the weighted
        ' volatility panel, leaving room for Hsc_OIRatio.
        Pan_GrafOIRatio.Top = 41
        Pan_GrafOIRatio.Left = 5
        Pan_GrafOIRatio.Height = Frm_OIRatio.Height - 45 - 25
        Pan_GrafOIRatio.Width = Frm_OIRatio.Width - 10

        Cmd_OIRatioZP.Top = 15 : Cmd_OIRatioZP.Left = 5
        Cmd_OIRatioZM.Top = 15 : Cmd_OIRatioZM.Left = 33
        Cmd_MouseOIRatio.Top = 15 : Cmd_MouseOIRatio.Left = 61
        Cmd_FotoOIRatio.Top = 15 : Cmd_FotoOIRatio.Left = 89

        Hsc_OIRatio.Height = 15
        Hsc_OIRatio.Top = Frm_OIRatio.Height - Hsc_OIRatio.Height - 5
        Hsc_OIRatio.Left = 5
        Hsc_OIRatio.Width = Frm_OIRatio.Width - 10
        Hsc_OIRatio.BringToFront()

        Pan_LegOIRatio.Top = 11
        Pan_LegOIRatio.Left = Frm_OIRatio.Width - Pan_LegOIRatio.Width - 5

        Lbl_CordOIRatio.Top = 45 : Lbl_CordOIRatio.Left = Frm_OIRatio.Width - 150

        ' The two radio buttons are stacked at left 132, to the right of the last button at 89.
        ' They choose the tooltip captions in Graf_OIRatio_MouseMoveEvent.
        Rad_RatioOiVol1.Top = 7 : Rad_RatioOiVol1.Left = 132
        Rad_RatioOiVol2.Top = 22 : Rad_RatioOiVol2.Left = 132

        Me.Graf_OIRatio.Top = -10 : Me.Graf_OIRatio.Left = -5
        Me.Graf_OIRatio.Height = Pan_GrafOIRatio.Height + 50
        Me.Graf_OIRatio.Width = Pan_GrafOIRatio.Width + 25

        Cmd_OIRatioZP.Enabled = False : Cmd_OIRatioZM.Enabled = True

        Frm_OIRatio.Visible = True
    End Sub
    ''' <summary>
    ''' Clears ZOOM_OIRATIO before the redraw, then restores the reduced layout and selection
    ''' rectangles as the other zoom-out handlers do.
    ''' </summary>
    Private Sub Cmd_OIRatioZM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OIRatioZM.Click

        Frm_OIRatio.Visible = False : ZOOM_OIRATIO = False

        Grafico_OI_Ratio_Put_Call(SCAD_ATT)

        Inizializzazione_Frm_Ridotti()
        Cmd_OIRatioZP.Enabled = True : Cmd_OIRatioZM.Enabled = False
        Cmd_SelTutti.Focus() : Ritardo(10)
        Disegna_Rettangoli_Selezione_Grafico_Attivo()
    End Sub

#End Region


End Class
