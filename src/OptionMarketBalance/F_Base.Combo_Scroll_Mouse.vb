' Event handlers for the main form's selectors. The underlying combo starts a data download. The
' expiry combo refills the two date combos from the chosen O_SCn table. The date combos, step
' buttons, scroll bars and chart mouse-moves then redraw charts or show readouts. Shared form
' state drives it all: SOT_ATT, SCAD_ATT, GG_INF_ATT and GG_SUP_ATT hold the selection as 1-based
' numbers or table rows, and BLOCCO_AVVIO and BLOCCO_ESEC make handlers skip work during startup
' or guarded programmatic changes. The two date combos keep the upper date after the lower one by
' moving each other, and CALC_SUP records which side started the change.
Partial Public Class F_Base
    Inherits System.Windows.Forms.Form

#Region "CALECE"
#End Region

#Region "Variabili"

#Region "Combo"

    ''' <summary>
    ''' Only acts after startup. The combo index is 0-based and SOT_ATT is 1-based, so index 0 gives
    ''' 1 and "FtseMib"; an index above 3 leaves SOT_DESC with its previous text.
    ''' </summary>
    Private Sub Cmb_Sot_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Sot.SelectedIndexChanged
        If (BLOCCO_AVVIO = False) Then
            SOT_ATT = Cmb_Sot.SelectedIndex + 1

            Select Case SOT_ATT
                Case 1
                    SOT_DESC = "FtseMib"
                Case 2
                    SOT_DESC = "Dax"
                Case 3
                    SOT_DESC = "Eurostoxx"
                Case 4
                    SOT_DESC = "Bund"
            End Select


            ' Runs the select-all button's handler before the new underlying's data is requested.
            Cmd_SelTutti_Click(sender, e)

            Lbl_InCaricamento.Text = "In Caricamento Dati:  " & SOT_DESC
            ' Centres the loading panel on the form; a 1000-wide form and a 400-wide panel give
            ' Left = 300.
            Frm_InCariamento.Left = (Me.Width - Frm_InCariamento.Width) / 2
            Frm_InCariamento.Top = (Me.Height - Frm_InCariamento.Height) / 2
            ' The progress bar restarts at 0 on a 0–100 scale for the coming download.
            PBar_CambioSott.Minimum = 0
            PBar_CambioSott.Maximum = 100
            PBar_CambioSott.Value = 0
            Frm_InCariamento.Visible = True
            Frm_InCariamento.BringToFront()

            Richiesta_Nome_File_Zip_da_Scaricare_dal_Server()

        End If
    End Sub

    ''' <summary>
    ''' Unlike the underlying combo, this also runs during startup, so the date lists and scroll
    ''' bars are filled then; only the final recalculation waits for startup to end.
    ''' </summary>
    Private Sub Cmb_Scad_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Scad.SelectedIndexChanged

        SCAD_ATT = Cmb_Scad.SelectedIndex + 1
        Cbm_GG_Inf.Items.Clear()
        Cbm_GG_Sup.Items.Clear()

        ' Each O_SCn table keeps its row count N in (0,0,2) and its dates in (row,0,1). The lower
        ' combo gets rows 2..N and the upper combo gets rows 1..N-1, so both hold N-1 items. List
        ' index i means row i+2 below and row i+1 above; with N=5 the lower list shows rows 2–5
        ' and the upper list shows rows 1–4.
        Select Case SCAD_ATT
            Case 1
                For cnt As Object = 2 To O_SC1(0, 0, 2)
                    Cbm_GG_Inf.Items.Add(O_SC1(cnt, 0, 1))
                Next
                For cnt As Object = 1 To O_SC1(0, 0, 2) - 1
                    Cbm_GG_Sup.Items.Add(O_SC1(cnt, 0, 1))
                Next
                ' BLOCCO_ESEC makes the date handlers skip their checks and recalculation while
                ' the defaults are set (row 2 below, row 1 above). Their row counters are still
                ' updated before they exit.
                BLOCCO_ESEC = True
                Cbm_GG_Inf.Text = O_SC1(2, 0, 1)
                Cbm_GG_Sup.Text = O_SC1(1, 0, 1)
                BLOCCO_ESEC = False
            Case 2
                For cnt As Object = 2 To O_SC2(0, 0, 2)
                    Cbm_GG_Inf.Items.Add(O_SC2(cnt, 0, 1))
                Next
                For cnt As Object = 1 To O_SC2(0, 0, 2) - 1
                    Cbm_GG_Sup.Items.Add(O_SC2(cnt, 0, 1))
                Next
                BLOCCO_ESEC = True
                Cbm_GG_Inf.Text = O_SC2(2, 0, 1)
                Cbm_GG_Sup.Text = O_SC2(1, 0, 1)
                BLOCCO_ESEC = False
            Case 3
                For cnt As Object = 2 To O_SC3(0, 0, 2)
                    Cbm_GG_Inf.Items.Add(O_SC3(cnt, 0, 1))
                Next
                For cnt As Object = 1 To O_SC3(0, 0, 2) - 1
                    Cbm_GG_Sup.Items.Add(O_SC3(cnt, 0, 1))
                Next
                BLOCCO_ESEC = True
                Cbm_GG_Inf.Text = O_SC3(2, 0, 1)
                Cbm_GG_Sup.Text = O_SC3(1, 0, 1)
                BLOCCO_ESEC = False
            Case 4
                For cnt As Object = 2 To O_SC4(0, 0, 2)
                    Cbm_GG_Inf.Items.Add(O_SC4(cnt, 0, 1))
                Next
                For cnt As Object = 1 To O_SC4(0, 0, 2) - 1
                    Cbm_GG_Sup.Items.Add(O_SC4(cnt, 0, 1))
                Next
                BLOCCO_ESEC = True
                Cbm_GG_Inf.Text = O_SC4(2, 0, 1)
                Cbm_GG_Sup.Text = O_SC4(1, 0, 1)
                BLOCCO_ESEC = False
        End Select

        ' Scroll bars and chart enabling are refreshed for the new expiry before any calculation
        ' runs.
        Popola_Hsc_Grafici()

        Abilita_Disabilita_Oggetti_Grafici_Tutte_Scad()

        If BLOCCO_AVVIO = False Then
            Esegue_Tutti_Calcoli_e_Carica_Grafici_e_Tabelle()
        End If

    End Sub

    ''' <summary>
    ''' GG_SUP_ATT becomes the table row (index+1). It is stored before the guards, so it tracks the
    ''' combo even when the handler then exits.
    ''' </summary>
    Private Sub Cbm_GG_Sup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbm_GG_Sup.SelectedIndexChanged
        GG_SUP_ATT = Cbm_GG_Sup.SelectedIndex + 1
        If BLOCCO_AVVIO = True Then Exit Sub
        If BLOCCO_ESEC = True Then Exit Sub

        ' If the new upper date is not after the lower one, the lower combo moves to the same list
        ' index, which is the row just after. CALC_SUP tells the lower handler, fired by that
        ' change, to run the upper-date calculation instead of its own.
        If CDate(Cbm_GG_Sup.Items(GG_SUP_ATT - 1)) <= CDate(Cbm_GG_Inf.Text) Then
            CALC_SUP = True
            Cbm_GG_Inf.Text = Cbm_GG_Inf.Items(GG_SUP_ATT - 1)
        Else
            Esegue_GG_Sup_Calcoli_e_Carica_Grafici_e_Tabelle()
        End If

    End Sub

    ''' <summary>
    ''' Steps the upper date one item down the list, and does nothing at the last item (GG_SUP_ATT
    ''' equal to the count). Setting Text fires the SelectedIndexChanged handler, which does the
    ''' work.
    ''' </summary>
    Private Sub Cmd_GG_Sup_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_GG_Sup_M.Click
        If GG_SUP_ATT = Cbm_GG_Sup.Items.Count Then Exit Sub
        Cbm_GG_Sup.Text = Cbm_GG_Sup.Items(GG_SUP_ATT)
    End Sub

    ''' <summary>
    ''' GG_SUP_ATT-1 is the current index, so GG_SUP_ATT-2 is the previous one; at index 0 the step
    ''' stops.
    ''' </summary>
    Private Sub Cmd_GG_Sup_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_GG_Sup_P.Click
        If GG_SUP_ATT - 2 < 0 Then Exit Sub
        Cbm_GG_Sup.Text = Cbm_GG_Sup.Items(GG_SUP_ATT - 2)
    End Sub

    Private Sub Cbm_GG_Inf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbm_GG_Inf.SelectedIndexChanged
        ' The lower list starts at table row 2, so the row is index+2; index 0 gives row 2.
        GG_INF_ATT = Cbm_GG_Inf.SelectedIndex + 2
        If BLOCCO_AVVIO = True Then Exit Sub
        If BLOCCO_ESEC = True Then Exit Sub
        ' A lower date on or after the upper one pushes the upper combo to the same list index,
        ' one row earlier, and the upper handler then runs. Otherwise the calculation runs here:
        ' for the upper side if the change came from the upper combo, and CALC_SUP is then
        ' cleared.
        If CDate(Cbm_GG_Inf.Items(GG_INF_ATT - 2)) >= CDate(Cbm_GG_Sup.Text) Then
            Cbm_GG_Sup.Text = Cbm_GG_Sup.Items(GG_INF_ATT - 2)
        Else
            If CALC_SUP = True Then
                Esegue_GG_Sup_Calcoli_e_Carica_Grafici_e_Tabelle()
            Else
                Esegue_GG_Inf_Calcoli_e_Carica_Grafici_e_Tabelle()
            End If
            CALC_SUP = False
        End If
    End Sub

    Private Sub Cmd_GG_Inf_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_GG_Inf_M.Click
        ' GG_INF_ATT-1 is the current index plus one, so this steps to the next item and stops
        ' when the current item is the last.
        If GG_INF_ATT - 1 = Cbm_GG_Inf.Items.Count Then Exit Sub
        Cbm_GG_Inf.Text = Cbm_GG_Inf.Items(GG_INF_ATT - 1)
    End Sub

    Private Sub Cmd_GG_Inf_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_GG_Inf_P.Click
        ' GG_INF_ATT-3 is the previous index; at index 0 it is -1 and nothing happens.
        If GG_INF_ATT - 3 < 0 Then Exit Sub
        Cbm_GG_Inf.Text = Cbm_GG_Inf.Items(GG_INF_ATT - 3)
    End Sub

#End Region

#Region "Hscroll"

    ''' <summary>
    ''' Ignores BLOCCO_ESEC, unlike the three scroll handlers below, and waits only for startup.
    ''' </summary>
    Private Sub Hsc_Stor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hsc_Stor.ValueChanged
        If BLOCCO_AVVIO = True Then Exit Sub

        Grafico_Sottostante()
    End Sub

    ''' <summary>
    ''' Redraws for the current expiry SCAD_ATT; it is skipped during startup and during guarded
    ''' programmatic changes.
    ''' </summary>
    Private Sub Hsc_OIFut_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hsc_OIFut.ValueChanged
        If BLOCCO_AVVIO = True Then Exit Sub
        If BLOCCO_ESEC = True Then Exit Sub

        Grafico_OI_Future(SCAD_ATT)

    End Sub

    Private Sub Hsc_Pond_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hsc_Pond.ValueChanged
        If BLOCCO_AVVIO = True Then Exit Sub
        If BLOCCO_ESEC = True Then Exit Sub

        Grafico_Volatilita_Ponderata(SCAD_ATT)
    End Sub

    Private Sub Hsc_OIRatio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hsc_OIRatio.ValueChanged
        If BLOCCO_AVVIO = True Then Exit Sub
        If BLOCCO_ESEC = True Then Exit Sub

        Grafico_OI_Ratio_Put_Call(SCAD_ATT)
    End Sub


#End Region

#Region "Grafici"
    ''' <summary>
    ''' Shows the strike and volatility under the pointer in a label, and sets a tooltip comparing
    ''' the two selected dates.
    ''' </summary>
    Private Sub Graf_Smile_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_Smile.MouseMoveEvent
        Dim x As Double = e.x
        Dim y As Double = e.y
        Dim Data_Inf, Data_Sup As String


        Lbl_CordSmile.BringToFront()
        Lbl_CordSmile.Visible = True
        Graf_Smile.SelectXaxis()

        ' Nothing compared with a number counts as 0, so the valid range is 1..UBound. Int floors
        ' x, so x=3.7 reads element 3 and any x below 1 clears the label. The % in Format
        ' multiplies by 100, so y=0.2345 shows 23.45%.
        If Int(x) > Nothing And Int(x) <= UBound(X_GRAF_SMILE) Then
            ' Underlying 4 shows strikes with one decimal; the others print the raw value.
            Select Case SOT_ATT
                Case 1, 2, 3
                    Lbl_CordSmile.Text = "Strike:" & X_GRAF_SMILE(Int(x)) & "  Vol.:" & Format(y, "0.00" & "%")
                Case 4
                    Lbl_CordSmile.Text = "Strike:" & Format(X_GRAF_SMILE(Int(x)), "0.0") & "  Vol.:" & Format(y, "0.00" & "%")
            End Select

            Data_Inf = ""
            Data_Sup = ""

            ' The dates come from the current expiry's table at the selected lower and upper rows.
            ' Expiry 4, or any other value, leaves both dates empty.
            Select Case SCAD_ATT
                Case 1
                    Data_Inf = O_SC1(GG_INF_ATT, 0, 1)
                    Data_Sup = O_SC1(GG_SUP_ATT, 0, 1)
                Case 2
                    Data_Inf = O_SC2(GG_INF_ATT, 0, 1)
                    Data_Sup = O_SC2(GG_SUP_ATT, 0, 1)
                Case 3
                    Data_Inf = O_SC3(GG_INF_ATT, 0, 1)
                    Data_Sup = O_SC3(GG_SUP_ATT, 0, 1)
            End Select

            Select Case SOT_ATT
                Case 1, 2, 3
                    Graf_Smile.SetTooltip("Strike:" & X_GRAF_SMILE(Int(x)) & "  Vol." & Data_Inf & ": " & Format(Y_GRAF_SMILE_INF(Int(x)), "0.0" & "%") & _
                                          "  Vol." & Data_Sup & ": " & Format(Y_GRAF_SMILE_SUP(Int(x)), "0.0" & "%"))
                Case 4
                    Graf_Smile.SetTooltip("Strike:" & Format(X_GRAF_SMILE(Int(x)), "0.0") & "  Vol." & Data_Inf & ": " & Format(Y_GRAF_SMILE_INF(Int(x)), "0.0 " & "%") & _
                                          "  Vol." & Data_Sup & ": " & Format(Y_GRAF_SMILE_SUP(Int(x)), "0.0" & "%"))
            End Select

        Else
            Lbl_CordSmile.Text = ""
        End If

    End Sub

    Private Sub Graf_VolaPond_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_VolaPond.MouseMoveEvent
        Dim x As Double = e.x
        Dim y As Double = e.y

        Lbl_CordVolPond.BringToFront()
        If SCAD_ATT <> 4 Then Lbl_CordVolPond.Visible = True

        ' The arrays are read one past the floored x, so the test uses < UBound. x=3.7 reads
        ' element 4, and the largest element read is UBound. The label is only made visible when
        ' the expiry is not 4, but its text is always set.
        If Int(x) > Nothing And Int(x) < UBound(X_GRAF_POND) Then
            Lbl_CordVolPond.Text = "Data:" & X_GRAF_POND(Int(x) + 1) & "  Ratio:" & Format(y, "0.00")

            Graf_VolaPond.SetTooltip("Data:" & X_GRAF_POND(Int(x) + 1) & "  R.P/C:" & Format(Y_GRAF_RATIO_POND(Int(x) + 1), "0.0") & "  Vol.P.Call:" & _
                                     Format(Y_GRAF_POND_C(Int(x) + 1), "0.0" & "%") & "  Vol.P.Put:" & Format(Y_GRAF_POND_P(Int(x) + 1), "0.0" & "%"))

        Else
            Lbl_CordVolPond.Text = ""
        End If
    End Sub

    Private Sub Graf_DiffOI_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_DiffOI.MouseMoveEvent

        Dim x As Double = e.x
        Dim y As Double = e.y
        Dim AxisValore As Double
        Dim Testo_Tol As String

        Lbl_CordDiffOI.BringToFront()
        Lbl_CordDiffOI.Visible = True

        If Int(x) > Nothing And Int(x) <= UBound(X_GRAF_DIFFOI) Then
            ' AxisValore, read from the Y axis, splits the chart. Points at or above -AxisValore
            ' are OI differences shown as they are. Lower points are volume sums drawn shifted
            ' down by 2*AxisValore and shifted back for display: with AxisValore 1000, y = -1500
            ' gives a sum of 500.
            Graf_DiffOI.SelectYaxis()
            AxisValore = Graf_DiffOI.get_AxisValue2()

            If y >= -AxisValore Then Testo_Tol = "  Diff. OI:" & Format(y, "0") Else Testo_Tol = "  Somma Vol.:" & Format(y + (2 * AxisValore), "0")

            Select Case SOT_ATT
                Case 1
                    Lbl_CordDiffOI.Text = "Strike:" & X_GRAF_DIFFOI(Int(x)) & Testo_Tol
                Case 2
                    Lbl_CordDiffOI.Text = "Strike:" & X_GRAF_DIFFOI(Int(x)) & Testo_Tol
                Case 3
                    Lbl_CordDiffOI.Text = "Strike:" & X_GRAF_DIFFOI(Int(x)) & Testo_Tol
                Case 4
                    Lbl_CordDiffOI.Text = "Strike:" & Format(X_GRAF_DIFFOI(Int(x)), "0.0") & Testo_Tol
            End Select

            ' The tooltip follows the same split and shows put and call values from either the
            ' difference arrays or the sum arrays.
            If y >= -AxisValore Then
                Select Case SOT_ATT
                    Case 1, 2, 3
                        Graf_DiffOI.SetTooltip("Strike:" & X_GRAF_DIFFOI(Int(x)) & _
                                              "  Diff.Put:" & Y_GRAF_DIFFOI_P(Int(x)) & _
                                              "  Diff.Call:" & Y_GRAF_DIFFOI_C(Int(x)))
                    Case 4
                        Graf_DiffOI.SetTooltip("Strike:" & Format(X_GRAF_DIFFOI(Int(x)), "0.0") & _
                                              "  Diff.Put:" & Y_GRAF_DIFFOI_P(Int(x)) & _
                                              "  Diff.Call:" & Y_GRAF_DIFFOI_C(Int(x)))
                End Select
            Else
                Select Case SOT_ATT
                    Case 1, 2, 3
                        Graf_DiffOI.SetTooltip("Strike:" & X_GRAF_DIFFOI(Int(x)) & _
                                              "  Somma.Put:" & Y_GRAF_SOMMAVOL_P(Int(x)) & _
                                              "  Somma.Call:" & Y_GRAF_SOMMAVOL_C(Int(x)))
                    Case 4
                        Graf_DiffOI.SetTooltip("Strike:" & Format(X_GRAF_DIFFOI(Int(x)), "0.0") & _
                                               "  Somma.Put:" & Y_GRAF_SOMMAVOL_P(Int(x)) & _
                                               "  Somma.Call:" & Y_GRAF_SOMMAVOL_C(Int(x)))
                End Select
            End If

        Else
            Lbl_CordDiffOI.Text = ""
        End If
    End Sub

    Private Sub Graf_RipartOI_MouseMoveEvent(ByVal sender As Object, ByVal e As AxecGraphOcx.__ecGraph_MouseMoveEvent) Handles Graf_RipartOI.MouseMoveEvent
        Dim x As Double = e.x
        Dim y As Double = e.y

        Lbl_CordRipOI.BringToFront()
        Lbl_CordRipOI.Visible = True

        ' Uses the same 1..UBound range as the smile chart; only the label is updated, with no
        ' tooltip.
        If Int(x) > Nothing And Int(x) <= UBound(X_GRAF_RIP) Then
            Select Case SOT_ATT
                Case 1
                    Lbl_CordRipOI.Text = "Strike:" & X_GRAF_RIP(Int(x)) & "  OI:" & Format(y, "0.00" & "%")
                Case 2
                    Lbl_CordRipOI.Text = "Strike:" & X_GRAF_RIP(Int(x)) & "  OI.:" & Format(y, "0.00" & "%")
                Case 3
                    Lbl_CordRipOI.Text = "Strike:" & X_GRAF_RIP(Int(x)) & "  OI.:" & Format(y, "0.00" & "%")
                Case 4
                    Lbl_CordRipOI.Text = "Strike:" & Format(X_GRAF_RIP(Int(x)), "0.0") & "  OI:" & Format(y, "0.00" & "%")
            End Select
        Else
            Lbl_CordRipOI.Text = ""
        End If

    End Sub
#End Region

#End Region

End Class
