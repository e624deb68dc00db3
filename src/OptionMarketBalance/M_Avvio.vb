''' <summary>
''' Starts the application and refreshes the option-analysis screen for the current underlying
''' (SOT_ATT), expiry (SCAD_ATT) and day window (GG_INF_ATT, GG_SUP_ATT). Operazioni_di_Avvio1 fills
''' the underlying combo and starts the connection timer. When ONLINE is True it asks the server for
''' the zip file name; when ONLINE is False it runs Operazioni_di_Avvio2 at once.
''' Operazioni_di_Avvio2 lays out F_Base and its nine chart frames, loads archives and history,
''' fills controls, and runs the full calculate-then-chart pipeline while moving two progress bars.
''' BLOCCO_AVVIO is True while each stage runs. The other routines rerun subsets of the pipeline,
''' toggle per-expiry controls, and handle server messages, chat text, the updater launch and a
''' message-pumping delay.
''' </summary>
Module M_Avvio

    Public Sub Operazioni_di_Avvio1()

        BLOCCO_AVVIO = True
        SOT_ATT = 1
        ' SOT_ATT was set to 1 on the line above, so on this path only the first branch runs.
        ' Codes 2 to 4 map to the other descriptions, in the same order the combo items are added
        ' below.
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

        ' ************************************************
        ' Carica Combo Sottostante
        ' ************************************************

        With F_Base
            ' Items are appended without clearing the list first, so running this routine twice
            ' would put every underlying in the combo twice.
            .Cmb_Sot.Items.Add("FtseMib")
            .Cmb_Sot.Items.Add("Dax")
            .Cmb_Sot.Items.Add("Eurostoxx")
            .Cmb_Sot.Items.Add("Bund")
            ' Setting Text to a string that matches an added item selects that item in the list.
            ' This happens while BLOCCO_AVVIO is still True.
            .Cmb_Sot.Text = SOT_DESC
        End With

        ' An interval of 1000 ms makes the connection timer tick once per second, from this point
        ' on.
        F_Base.Tmr_Connessione.Interval = 1000
        F_Base.Tmr_Connessione.Enabled = True

        ' On the online path the second startup stage is not started from this routine. Only the
        ' offline branch at the end calls Operazioni_di_Avvio2 directly.
        If ONLINE = True Then
            Richiesta_Nome_File_Zip_da_Scaricare_dal_Server()
        End If

        BLOCCO_AVVIO = False
        ' BLOCCO_AVVIO is lowered before PRIMA_AUTENTICAZIONE is raised. When offline,
        ' Operazioni_di_Avvio2 then raises BLOCCO_AVVIO again for its own run.
        PRIMA_AUTENTICAZIONE = True
        If ONLINE = False Then
            Operazioni_di_Avvio2()
        End If

    End Sub


    ' ****************************************************************
    ' Operazioni di Avvio
    ' ****************************************************************

    Public Sub Operazioni_di_Avvio2()

        ' Raised for the whole load sequence and lowered only after F_Base is shown at the end.
        ' Each stage below is followed by the same value written to both progress bars: 10, 15,
        ' 30, 50, 65 and finally 100.
        BLOCCO_AVVIO = True

        ' Maps the underlying code to P_VAL_OP: 1 gives 2.5, 2 gives 5, 3 gives 10 and 4 gives
        ' 1000. Any code outside 1 to 4 leaves P_VAL_OP at its previous value.
        Select Case SOT_ATT
            Case 1
                P_VAL_OP = 2.5
            Case 2
                P_VAL_OP = 5
            Case 3
                P_VAL_OP = 10
            Case 4
                P_VAL_OP = 1000
        End Select

        If F_Base.Visible = False Then
            F_Base.Hide()
        End If

        F_Login.PBar_Avvio.Value = 10
        F_Base.PBar_CambioSott.Value = 10

        ' Order matters here. Inizializza_Form_Base fixes F_Base at 1280 x 765, and
        ' Inizializzazione_Frm_Ridotti then divides those dimensions into its 3 x 3 grid.
        ' Inizializza_Form_Base also reads COLOR(0) and COLOR(6), so COLORI must have filled that
        ' array beforehand.
        Inizializza_Form_Base()
        Inizializzazione_Frm_Ridotti()

        F_Login.PBar_Avvio.Value = 15
        F_Base.PBar_CambioSott.Value = 15

        ' Runs before Popola_Oggetti, which reads NOME_FILE_SCAD and the F_SC1 to F_SC4 arrays.
        ' Those data must be in place before control population.
        Carica_Tutti_Archivi_Dati()

        F_Login.PBar_Avvio.Value = 30
        F_Base.PBar_CambioSott.Value = 30

        Carica_Storico_Indice()

        F_Login.PBar_Avvio.Value = 50
        F_Base.PBar_CambioSott.Value = 50

        Popola_Oggetti()

        F_Login.PBar_Avvio.Value = 65
        F_Base.PBar_CambioSott.Value = 65

        ' Calculations and charts come last, once the scrollbars and the expiry combo have been
        ' set up by Popola_Oggetti.
        Esegue_Tutti_Calcoli_e_Carica_Grafici_e_Tabelle()

        F_Login.PBar_Avvio.Value = 100
        F_Base.PBar_CambioSott.Value = 100
        ' Keeps the full progress bars on screen for just over 300 ms. Ritardo pumps the message
        ' queue while it waits, so the window still repaints.
        Ritardo(300)

        ' The login form and the loading frame are hidden before F_Base is shown. BLOCCO_AVVIO
        ' drops only after Show, and focus then goes to the select-all button.
        F_Login.Visible = False
        F_Base.Frm_InCariamento.Visible = False
        F_Base.Show()
        BLOCCO_AVVIO = False
        F_Base.Cmd_SelTutti.Focus()

    End Sub

    ' ********************************************************************
    ' Esegue Tutti i Calcoli e Carica i Grafici e le Tabelle
    ' ********************************************************************

    Public Sub Esegue_Tutti_Calcoli_e_Carica_Grafici_e_Tabelle()

        ' Copies of the current expiry and day bounds are taken once at the start. Every
        ' calculation and chart in this run then gets the same values, even if the globals change
        ' midway.
        Dim COD_SCAD_ESEC, GG_INF_ESEC, GG_SUP_ESEC As Integer

        COD_SCAD_ESEC = SCAD_ATT
        GG_INF_ESEC = GG_INF_ATT
        GG_SUP_ESEC = GG_SUP_ATT

        ' Only this full variant fills the option data table first and runs
        ' Calcola_Somma_OI_Future. Each Calcola_ call runs before its matching Grafico_ call,
        ' because the chart draws what the calculation just produced.
        Popola_Msf_Dati_Opz(COD_SCAD_ESEC)
        Grafico_Smile(SOT_ATT, COD_SCAD_ESEC, GG_INF_ESEC, GG_SUP_ESEC)
        Calcola_Ratio_PC_Volatilità_Ponderata_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_Volatilita_Ponderata(COD_SCAD_ESEC)
        Calcola_Differenza_OI_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_Differenza_OI(COD_SCAD_ESEC)
        Calcola_Ripartizione_OI_e_Popola_Msf(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_Ripartizione_OI(COD_SCAD_ESEC)
        Calcola_Option_Pain_e_Popola_Msf(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_Strategia(COD_SCAD_ESEC, GG_SUP_ESEC)
        Calcola_Ratio_Put_Call_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_OI_Ratio_Put_Call(COD_SCAD_ESEC)
        Grafico_OI(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_Sottostante()
        Calcola_Somma_OI_Future()
        Grafico_OI_Future(COD_SCAD_ESEC)

    End Sub

    ' ******************************************************************************
    ' Esegue gli ultimi Calcoli (GG include Entro) e Carica i Grafici e le Tabelle
    ' ******************************************************************************

    Public Sub Esegue_GG_Sup_Calcoli_e_Carica_Grafici_e_Tabelle()

        ' A shorter pass than the full pipeline. It skips Popola_Msf_Dati_Opz and
        ' Calcola_Somma_OI_Future but still recomputes everything that takes GG_SUP_ESEC,
        ' including the OI breakdown and the OI chart. Grafico_OI_Future redraws from whatever sum
        ' was last computed.
        Dim COD_SCAD_ESEC, GG_SUP_ESEC, GG_INF_ESEC As Integer

        COD_SCAD_ESEC = SCAD_ATT
        GG_SUP_ESEC = GG_SUP_ATT
        GG_INF_ESEC = GG_INF_ATT

        Grafico_Smile(SOT_ATT, COD_SCAD_ESEC, GG_INF_ESEC, GG_SUP_ESEC)
        Calcola_Ratio_PC_Volatilità_Ponderata_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_Volatilita_Ponderata(COD_SCAD_ESEC)
        Calcola_Differenza_OI_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_Differenza_OI(COD_SCAD_ESEC)
        Calcola_Option_Pain_e_Popola_Msf(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_Strategia(COD_SCAD_ESEC, GG_SUP_ESEC)
        Calcola_Ratio_Put_Call_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_OI_Ratio_Put_Call(COD_SCAD_ESEC)
        Calcola_Ripartizione_OI_e_Popola_Msf(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_Ripartizione_OI(COD_SCAD_ESEC)
        Grafico_OI(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_OI_Future(COD_SCAD_ESEC)
        Grafico_Sottostante()

    End Sub

    ' ******************************************************************************
    ' Esegue gli ultimi Calcoli (GG escluso Entro) e Carica i Grafici e le Tabelle
    ' ******************************************************************************

    Public Sub Esegue_GG_Inf_Calcoli_e_Carica_Grafici_e_Tabelle()

        ' A further subset of the GG_SUP pass. It drops the OI breakdown and the OI chart but
        ' keeps Calcola_Option_Pain_e_Popola_Msf and Grafico_Strategia, which still receive the
        ' upper bound GG_SUP_ESEC.
        Dim COD_SCAD_ESEC, GG_SUP_ESEC, GG_INF_ESEC As Integer

        COD_SCAD_ESEC = SCAD_ATT
        GG_SUP_ESEC = GG_SUP_ATT
        GG_INF_ESEC = GG_INF_ATT

        Grafico_Smile(SOT_ATT, COD_SCAD_ESEC, GG_INF_ESEC, GG_SUP_ESEC)
        Calcola_Ratio_PC_Volatilità_Ponderata_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_Volatilita_Ponderata(COD_SCAD_ESEC)
        Calcola_Ratio_Put_Call_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_OI_Ratio_Put_Call(COD_SCAD_ESEC)
        Calcola_Differenza_OI_e_Popola_Msf(COD_SCAD_ESEC)
        Grafico_Differenza_OI(COD_SCAD_ESEC)
        Calcola_Option_Pain_e_Popola_Msf(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_Strategia(COD_SCAD_ESEC, GG_SUP_ESEC)
        Grafico_OI_Future(COD_SCAD_ESEC)
        Grafico_Sottostante()

    End Sub

    ' *************************************************************
    ' Inizializza matrice COLOR con i colori utilzzati nel prog
    ' *************************************************************
    Public Sub COLORI()

        ' ReDim without Preserve discards any earlier contents and sizes the array to indices 0 to
        ' 10. Only 0 to 6 are filled below, so 7 to 10 hold the default Color.Empty.
        ReDim COLOR(10)

        COLOR(0) = System.Drawing.Color.LemonChiffon
        COLOR(1) = System.Drawing.Color.Black
        COLOR(2) = System.Drawing.Color.Orange
        COLOR(3) = System.Drawing.Color.Green
        COLOR(4) = System.Drawing.Color.Red
        COLOR(5) = System.Drawing.Color.PowderBlue
        COLOR(6) = System.Drawing.Color.Khaki

        ' COLOR_RGB is not resized here, so it must already allow index 95. RGB packs red +
        ' green*256 + blue*65536 into an Integer. For example, RGB(2, 40, 58) = 2 + 10240 +
        ' 3801088 = 3811330.
        COLOR_RGB(79) = RGB(2, 40, 58)              ' Fascia Liv.
        COLOR_RGB(80) = RGB(255, 255, 205)          ' Background Form
        COLOR_RGB(81) = RGB(204, 226, 221)
        COLOR_RGB(82) = RGB(252, 7, 79)
        COLOR_RGB(83) = RGB(28, 206, 40)
        COLOR_RGB(84) = RGB(0, 91, 210)
        COLOR_RGB(85) = RGB(209, 206, 198)          ' Div 1
        COLOR_RGB(86) = RGB(165, 186, 224)
        COLOR_RGB(87) = RGB(48, 68, 181)
        COLOR_RGB(88) = RGB(249, 198, 170)          ' Div 2
        COLOR_RGB(89) = RGB(234, 79, 0)
        COLOR_RGB(90) = RGB(84, 188, 0)
        COLOR_RGB(91) = RGB(86, 107, 33)
        COLOR_RGB(92) = RGB(252, 94, 114)           ' Put
        COLOR_RGB(93) = RGB(193, 5, 56)             ' Call
        COLOR_RGB(94) = RGB(247, 232, 170)          ' OiFuturew
        COLOR_RGB(95) = RGB(255, 204, 73)           ' SCAD_ATT1-4

    End Sub

    ''' <summary>
    ''' Fixes F_Base at the top-left corner with a 1280 x 765 size and applies the COLOR palette. It
    ''' hides the status labels and the chat box, sets the scrollbar and trackbar ranges, lays out
    ''' two toolbar rows, resets the nine PUNT_GRAF_ pointers to 1, and sets crosshair mode 1 on the
    ''' nine chart controls.
    ''' </summary>
    Public Sub Inizializza_Form_Base()

        With F_Base

            .Top = 0
            .Left = 0
            .Height = 765
            .Width = 1280

            .BackColor = COLOR(0)

            .ToolStrip1.BackColor = COLOR(6)
            .Lbl_DescStato.Visible = False
            .Lbl_Stato.Visible = False
            .Text_Chat.Visible = False

            .Lbl_CordDiffOI.BackColor = COLOR(0)
            .Lbl_CordOIFut.BackColor = COLOR(0)
            .Lbl_CordOIOpz.BackColor = COLOR(0)
            .Lbl_CordOIRatio.BackColor = COLOR(0)
            .Lbl_CordRipOI.BackColor = COLOR(0)
            .Lbl_CordSmile.BackColor = COLOR(0)
            .Lbl_CordStor.BackColor = COLOR(0)
            .Lbl_CordStrat.BackColor = COLOR(0)
            .Lbl_CordVolPond.BackColor = COLOR(0)

            .Lbl_SmileDatiNonDisp.BackColor = COLOR(0)
            .Lbl_VolPondDatiNonDisp.BackColor = COLOR(0)

            ' The history scrollbar runs from 0 to 750 and starts at its maximum, the rightmost
            ' position.
            .Hsc_Stor.Minimum = 0
            .Hsc_Stor.Maximum = 750
            .Hsc_Stor.Value = .Hsc_Stor.Maximum

            ' All four trackbars have three positions (0 to 2). The history and strategy bars
            ' start in the middle (1); the OI difference and option OI bars start at 0.
            .Trk_StorSot.Minimum = 0
            .Trk_StorSot.Maximum = 2
            .Trk_StorSot.Value = 1

            .Trk_Strat.Minimum = 0
            .Trk_Strat.Maximum = 2
            .Trk_Strat.Value = 1

            .Trk_DiffOI.Minimum = 0
            .Trk_DiffOI.Maximum = 2
            .Trk_DiffOI.Value = 0

            .Trk_OpzOI.Minimum = 0
            .Trk_OpzOI.Maximum = 2
            .Trk_OpzOI.Value = 0

            .Rad_RatioOiVol1.Checked = True

            ' Places the connection LED 5 pixels to the right of LinkLabel1's right edge.
            .Lbl_LedConn.Left = .LinkLabel1.Left + .LinkLabel1.Width + 5
            .Lbl_LedConn.Top = 6

            .Cmd_SelTutti.Top = 2
            .Cmd_SelStor.Top = 2
            .Cmd_SelDiffOI.Top = 2
            .Cmd_SelStrat.Top = 2
            .Cmd_SelRip.Top = 2
            .Cmd_SelOIFut.Top = 2
            .Cmd_SelOIOpz.Top = 2
            .Cmd_SelSmile.Top = 2
            .Cmd_SelPond.Top = 2
            .Cmd_SelOIRatio.Top = 2
            .Cmd_SelTutti.Left = 10
            .Cmd_SelTutti.BringToFront()
            .Cmd_SelStor.BringToFront()
            .Cmd_SelDiffOI.BringToFront()
            .Cmd_SelStrat.BringToFront()
            .Cmd_SelRip.BringToFront()
            .Cmd_SelOIFut.BringToFront()
            .Cmd_SelOIOpz.BringToFront()
            .Cmd_SelSmile.BringToFront()
            .Cmd_SelPond.BringToFront()
            .Cmd_SelOIRatio.BringToFront()
            ' Each button's Left is the previous button's Left plus its Width plus 1, giving a
            ' 1-pixel gap. For example, if Cmd_SelTutti were 80 wide, Cmd_SelStor would start at
            ' 130 + 80 + 1 = 211.
            .Cmd_SelTutti.Left = 130
            .Cmd_SelStor.Left = 1 + .Cmd_SelTutti.Left + .Cmd_SelTutti.Width
            .Cmd_SelDiffOI.Left = 1 + .Cmd_SelStor.Left + .Cmd_SelStor.Width
            .Cmd_SelStrat.Left = 1 + .Cmd_SelDiffOI.Left + .Cmd_SelDiffOI.Width
            .Cmd_SelRip.Left = 1 + .Cmd_SelStrat.Left + .Cmd_SelStrat.Width
            .Cmd_SelOIFut.Left = 1 + .Cmd_SelRip.Left + .Cmd_SelRip.Width
            .Cmd_SelOIOpz.Left = 1 + .Cmd_SelOIFut.Left + .Cmd_SelOIFut.Width
            .Cmd_SelSmile.Left = 1 + .Cmd_SelOIOpz.Left + .Cmd_SelOIOpz.Width
            .Cmd_SelPond.Left = 1 + .Cmd_SelSmile.Left + .Cmd_SelSmile.Width
            .Cmd_SelOIRatio.Left = 1 + .Cmd_SelPond.Left + .Cmd_SelPond.Width

            .Cmb_Sot.Top = 2
            .Cmb_Scad.Top = 2
            .Cmd_GG_Inf_M.Top = 2
            .Cbm_GG_Inf.Top = 2
            .Cmd_GG_Inf_P.Top = 2
            .Cmd_GG_Sup_M.Top = 2
            .Cbm_GG_Sup.Top = 2
            .Cmd_GG_Sup_P.Top = 2
            .Cmd_End.Top = 2
            .Cmb_Sot.BringToFront()
            .Cmb_Scad.BringToFront()
            .Cmd_GG_Inf_M.BringToFront()
            .Cbm_GG_Inf.BringToFront()
            .Cmd_GG_Inf_P.BringToFront()
            .Cmd_GG_Sup_M.BringToFront()
            .Cbm_GG_Sup.BringToFront()
            .Cmd_GG_Sup_P.BringToFront()
            .Cmd_End.BringToFront()
            ' The second row starts at x = 745. There are 5-pixel gaps between groups and 1-pixel
            ' gaps inside each minus/combo/plus group for the lower and upper day bounds, so its
            ' right end depends on the designer widths of these controls.
            .Cmb_Sot.Left = 745
            .Cmb_Scad.Left = 5 + .Cmb_Sot.Left + .Cmb_Sot.Width
            .Cmd_GG_Inf_M.Left = 5 + .Cmb_Scad.Left + .Cmb_Scad.Width
            .Cbm_GG_Inf.Left = 1 + .Cmd_GG_Inf_M.Left + .Cmd_GG_Inf_M.Width
            .Cmd_GG_Inf_P.Left = 1 + .Cbm_GG_Inf.Left + .Cbm_GG_Inf.Width
            .Cmd_GG_Sup_M.Left = 5 + .Cmd_GG_Inf_P.Left + .Cmd_GG_Inf_P.Width
            .Cbm_GG_Sup.Left = 1 + .Cmd_GG_Sup_M.Left + .Cmd_GG_Sup_M.Width
            .Cmd_GG_Sup_P.Left = 1 + .Cbm_GG_Sup.Left + .Cbm_GG_Sup.Width
            .Cmd_End.Left = +5 + .Cmd_GG_Sup_P.Left + .Cmd_GG_Sup_P.Width

            .LinkLabel1.BringToFront()

            ' All nine chart pointer globals start at 1 on every layout pass.
            PUNT_GRAF_SMILE = 1
            PUNT_GRAF_DIFFOI = 1
            PUNT_GRAF_RIPOI = 1
            PUNT_GRAF_OIOPZ = 1
            PUNT_GRAF_STOR = 1
            PUNT_GRAF_OIFUT = 1
            PUNT_GRAF_POND = 1
            PUNT_GRAF_STRAT = 1
            PUNT_GRAF_OIRATIO = 1

            .Graf_DiffOI.SetCrossHair(1)
            .Graf_FutOI.SetCrossHair(1)
            .Graf_OI.SetCrossHair(1)
            .Graf_RipartOI.SetCrossHair(1)
            .Graf_Smile.SetCrossHair(1)
            .Graf_Sott.SetCrossHair(1)
            .Graf_Strat.SetCrossHair(1)
            .Graf_VolaPond.SetCrossHair(1)
            .Graf_OIRatio.SetCrossHair(1)

        End With

    End Sub

    ''' <summary>
    ''' Tiles the nine chart frames in a 3 x 3 grid below the toolbar. It then positions each
    ''' frame's panel, zoom/mouse/snapshot buttons, legend, coordinate label and optional bottom
    ''' scrollbar, and finally makes every frame visible.
    ''' </summary>
    Public Sub Inizializzazione_Frm_Ridotti()

        Dim PosV_Sing_Graf, PosH_Sing_Graf As Integer
        Dim i As Integer

        ' Cell size is derived from the form size fixed earlier. Width: Int((1280 - 27) / 3) =
        ' Int(417.67) = 417. Height: Int((765 - 80) / 3) = Int(228.33) = 228.
        PosH_Sing_Graf = Int((F_Base.Width - 27) / 3)
        PosV_Sing_Graf = Int((F_Base.Height - 80) / 3)

        ' POS_FRM(k, 1) is the Top and POS_FRM(k, 2) the Left of slot k, numbered row by row. With
        ' cells of 417 x 228 and 5-pixel gaps, the rows start at 30, 263 and 496, and the columns
        ' at 5, 427 and 849. The last cell therefore ends at 1266 x 724, inside the form.
        POS_FRM(1, 1) = 30
        POS_FRM(1, 2) = 5
        POS_FRM(2, 1) = 30
        POS_FRM(2, 2) = 5 + PosH_Sing_Graf + 5
        POS_FRM(3, 1) = 30
        POS_FRM(3, 2) = 5 + 2 * (PosH_Sing_Graf + 5)
        POS_FRM(4, 1) = 30 + PosV_Sing_Graf + 5
        POS_FRM(4, 2) = 5
        POS_FRM(5, 1) = 30 + PosV_Sing_Graf + 5
        POS_FRM(5, 2) = 5 + PosH_Sing_Graf + 5
        POS_FRM(6, 1) = 30 + PosV_Sing_Graf + 5
        POS_FRM(6, 2) = 5 + 2 * (PosH_Sing_Graf + 5)
        POS_FRM(7, 1) = 30 + 2 * (PosV_Sing_Graf + 5)
        POS_FRM(7, 2) = 5
        POS_FRM(8, 1) = 30 + 2 * (PosV_Sing_Graf + 5)
        POS_FRM(8, 2) = 5 + PosH_Sing_Graf + 5
        POS_FRM(9, 1) = 30 + 2 * (PosV_Sing_Graf + 5)
        POS_FRM(9, 2) = 5 + 2 * (PosH_Sing_Graf + 5)

        With F_Base

            ' Slot assignment: underlying 1, OI difference 2, strategy 3, OI breakdown 4, futures
            ' OI 5, option OI 6, smile 7, weighted volatility 8, OI ratio 9.
            i = 3
            .Frm_Strat.Top = POS_FRM(i, 1)
            .Frm_Strat.Left = POS_FRM(i, 2)
            .Frm_Strat.Height = PosV_Sing_Graf
            .Frm_Strat.Width = PosH_Sing_Graf

            i = 7
            .Frm_GrafSmile.Top = POS_FRM(i, 1)
            .Frm_GrafSmile.Left = POS_FRM(i, 2)
            .Frm_GrafSmile.Height = PosV_Sing_Graf
            .Frm_GrafSmile.Width = PosH_Sing_Graf

            i = 8
            .Frm_GrafRPCPond.Top = POS_FRM(i, 1)
            .Frm_GrafRPCPond.Left = POS_FRM(i, 2)
            .Frm_GrafRPCPond.Height = PosV_Sing_Graf
            .Frm_GrafRPCPond.Width = PosH_Sing_Graf

            i = 2
            .Frm_GrafDiffOI.Top = POS_FRM(i, 1)
            .Frm_GrafDiffOI.Left = POS_FRM(i, 2)
            .Frm_GrafDiffOI.Height = PosV_Sing_Graf
            .Frm_GrafDiffOI.Width = PosH_Sing_Graf

            i = 4
            .Frm_RipartOI.Top = POS_FRM(i, 1)
            .Frm_RipartOI.Left = POS_FRM(i, 2)
            .Frm_RipartOI.Height = PosV_Sing_Graf
            .Frm_RipartOI.Width = PosH_Sing_Graf

            i = 9
            .Frm_OIRatio.Top = POS_FRM(i, 1)
            .Frm_OIRatio.Left = POS_FRM(i, 2)
            .Frm_OIRatio.Height = PosV_Sing_Graf
            .Frm_OIRatio.Width = PosH_Sing_Graf

            i = 6
            .Frm_OI.Top = POS_FRM(i, 1)
            .Frm_OI.Left = POS_FRM(i, 2)
            .Frm_OI.Height = PosV_Sing_Graf
            .Frm_OI.Width = PosH_Sing_Graf

            i = 5
            .Frm_FutOI.Top = POS_FRM(i, 1)
            .Frm_FutOI.Left = POS_FRM(i, 2)
            .Frm_FutOI.Height = PosV_Sing_Graf
            .Frm_FutOI.Width = PosH_Sing_Graf

            i = 1
            .Frm_GrafSott.Top = POS_FRM(i, 1)
            .Frm_GrafSott.Left = POS_FRM(i, 2)
            .Frm_GrafSott.Height = PosV_Sing_Graf
            .Frm_GrafSott.Width = PosH_Sing_Graf

            ' Grafico Smile

            .Pan_GrafSmile.Top = 40
            ' Every panel sits at (7, 40) and is 15 pixels narrower than its frame. It is 50
            ' pixels shorter, or 65 where a 15-pixel scrollbar sits underneath. With 417 x 228
            ' frames, that gives 402 x 178.
            .Pan_GrafSmile.Left = 7
            .Pan_GrafSmile.Height = .Frm_GrafSmile.Height - 45 - 5
            .Pan_GrafSmile.Width = .Frm_GrafSmile.Width - 10 - 5

            ' Toolbar buttons sit at y = 15, spaced 28 pixels apart (x = 5, 33, 61, 89).
            ' Zoom-minus starts disabled; Abilita_Disabilita_Oggetti_Grafici_Tutte_Scad later
            ' switches the pair according to the zoom flags.
            .Cmd_SmileZP.Top = 15
            .Cmd_SmileZP.Left = 5
            .Cmd_SmileZM.Top = 15
            .Cmd_SmileZM.Left = 33
            .Cmd_SmileZM.Enabled = False
            .Cmd_MouseSmile.Top = 15
            .Cmd_MouseSmile.Left = 61
            .Cmd_FotoSmile.Top = 15
            .Cmd_FotoSmile.Left = 89

            .Pan_LegSmile.Top = 10
            .Pan_LegSmile.Left = .Frm_GrafSmile.Width - .Pan_LegSmile.Width - 5

            .Lbl_CordSmile.Top = 45
            .Lbl_CordSmile.Left = .Frm_GrafSmile.Width - 150

            .Graf_Smile.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            ' The chart is shifted 10 up and 5 left and made 50 taller and 25 wider than its
            ' panel. The panel clips its child, so part of the chart control's border area falls
            ' outside the visible region.
            .Graf_Smile.Top = -10
            .Graf_Smile.Left = -5
            .Graf_Smile.Height = .Pan_GrafSmile.Height + 50
            .Graf_Smile.Width = .Pan_GrafSmile.Width + 25

            ' Grafico Volatilita Ponderata

            .Pan_GrafVolaPond.Top = 40
            .Pan_GrafVolaPond.Left = 7
            ' This frame also has a bottom scrollbar, so the extra 15 pixels come off the panel:
            ' 228 - 65 = 163 high.
            .Pan_GrafVolaPond.Height = .Frm_GrafRPCPond.Height - 45 - 15 - 5
            .Pan_GrafVolaPond.Width = .Frm_GrafRPCPond.Width - 10 - 5

            .Cmd_VolaPondZP.Top = 15
            .Cmd_VolaPondZP.Left = 5
            .Cmd_VolaPondZM.Top = 15
            .Cmd_VolaPondZM.Left = 33
            .Cmd_VolaPondZM.Enabled = False
            .Cmd_MousePond.Top = 15
            .Cmd_MousePond.Left = 61
            .Cmd_FotoPond.Top = 15
            .Cmd_FotoPond.Left = 89

            .Hsc_Pond.Height = 15
            ' Anchors the 15-pixel scrollbar 5 pixels above the frame's bottom edge (228 - 15 - 5
            ' = 208) and spans the frame width minus 10. BringToFront keeps it above the enlarged
            ' chart.
            .Hsc_Pond.Top = .Frm_GrafRPCPond.Height - .Hsc_Pond.Height - 5
            .Hsc_Pond.Left = 5
            .Hsc_Pond.Width = .Frm_GrafRPCPond.Width - 10
            .Hsc_Pond.BringToFront()

            .Pan_LegPond.Top = 10
            .Pan_LegPond.Left = .Frm_GrafRPCPond.Width - .Pan_LegPond.Width - 5

            .Lbl_CordVolPond.Top = 45
            .Lbl_CordVolPond.Left = .Frm_GrafRPCPond.Width - 150

            .Graf_VolaPond.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_VolaPond.Top = -10
            .Graf_VolaPond.Left = -5
            .Graf_VolaPond.Height = .Pan_GrafVolaPond.Height + 50
            .Graf_VolaPond.Width = .Pan_GrafVolaPond.Width + 25

            ' Grafico OI Ratio

            .Pan_GrafOIRatio.Top = 41
            .Pan_GrafOIRatio.Left = 7
            ' Same height rule as the weighted-volatility panel, because this frame also has a
            ' bottom scrollbar. The two radio buttons below are stacked at x = 132, 15 pixels
            ' apart.
            .Pan_GrafOIRatio.Height = .Frm_OIRatio.Height - 45 - 15 - 5
            .Pan_GrafOIRatio.Width = .Frm_OIRatio.Width - 10 - 5

            .Cmd_OIRatioZP.Top = 15
            .Cmd_OIRatioZP.Left = 5
            .Cmd_OIRatioZM.Top = 15
            .Cmd_OIRatioZM.Left = 33
            .Cmd_OIRatioZM.Enabled = False
            .Cmd_MouseOIRatio.Top = 15
            .Cmd_MouseOIRatio.Left = 61
            .Cmd_FotoOIRatio.Top = 15
            .Cmd_FotoOIRatio.Left = 89

            .Hsc_OIRatio.Height = 15
            .Hsc_OIRatio.Top = .Frm_OIRatio.Height - .Hsc_OIRatio.Height - 5
            .Hsc_OIRatio.Left = 5
            .Hsc_OIRatio.Width = .Frm_OIRatio.Width - 10
            .Hsc_OIRatio.BringToFront()

            .Pan_LegOIRatio.Top = 10
            .Pan_LegOIRatio.Left = .Frm_OIRatio.Width - .Pan_LegOIRatio.Width - 5

            .Lbl_CordOIRatio.Top = 45
            .Lbl_CordOIRatio.Left = .Frm_OIRatio.Width - 150

            .Rad_RatioOiVol1.Top = 7
            .Rad_RatioOiVol1.Left = 132
            .Rad_RatioOiVol2.Top = 22
            .Rad_RatioOiVol2.Left = 132

            .Graf_OIRatio.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_OIRatio.Top = -10
            .Graf_OIRatio.Left = -5
            .Graf_OIRatio.Height = .Pan_GrafOIRatio.Height + 50
            .Graf_OIRatio.Width = .Pan_GrafOIRatio.Width + 25

            ' Grafico Differenza OI

            .Pan_GrafDiffOI.Top = 40
            .Pan_GrafDiffOI.Left = 7
            .Pan_GrafDiffOI.Height = .Frm_GrafDiffOI.Height - 45 - 5
            .Pan_GrafDiffOI.Width = .Frm_GrafDiffOI.Width - 10 - 5

            .Cmd_DiffOIZP.Top = 15
            .Cmd_DiffOIZP.Left = 5
            .Cmd_DiffOIZM.Top = 15
            .Cmd_DiffOIZM.Left = 33
            .Cmd_DiffOIZM.Enabled = False
            .Cmd_MouseDiffOI.Top = 15
            .Cmd_MouseDiffOI.Left = 61
            .Cmd_FotoDiffOI.Top = 15
            .Cmd_FotoDiffOI.Left = 89

            ' The OI difference trackbar panel starts at x = 120, just right of the four toolbar
            ' buttons. The strategy, option OI and history frames use the same spot.
            .Pan_TkrDiffOI.Top = 14
            .Pan_TkrDiffOI.Left = 120

            .Pan_LegDiffOI.Top = 10
            .Pan_LegDiffOI.Left = .Frm_GrafSmile.Width - .Pan_LegDiffOI.Width - 5

            .Lbl_CordDiffOI.Top = 45
            ' The coordinate label here sits 170 pixels from the frame's right edge instead of
            ' 150, as in the futures OI frame. The strategy frame uses 140.
            .Lbl_CordDiffOI.Left = .Frm_GrafDiffOI.Width - 170

            .Graf_DiffOI.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_DiffOI.Top = -10
            .Graf_DiffOI.Left = -5
            .Graf_DiffOI.Height = .Pan_GrafDiffOI.Height + 50
            .Graf_DiffOI.Width = .Pan_GrafDiffOI.Width + 25

            ' Grafico Ripartizione OI

            .Pan_RipartOI.Top = 40
            .Pan_RipartOI.Left = 7
            .Pan_RipartOI.Height = .Frm_RipartOI.Height - 45 - 5
            .Pan_RipartOI.Width = .Frm_RipartOI.Width - 10 - 5

            .Cmd_RipartOIZP.Top = 15
            .Cmd_RipartOIZP.Left = 5
            .Cmd_RipartOIZM.Top = 15
            .Cmd_RipartOIZM.Left = 33
            .Cmd_RipartOIZM.Enabled = False
            .Cmd_MouseRipOI.Top = 15
            .Cmd_MouseRipOI.Left = 61
            .Cmd_FotoRipOI.Top = 15
            .Cmd_FotoRipOI.Left = 89

            .Pan_LegRipart.Top = 10
            .Pan_LegRipart.Left = .Frm_RipartOI.Width - .Pan_LegRipart.Width - 5

            .Lbl_CordRipOI.Top = 45
            .Lbl_CordRipOI.Left = .Frm_RipartOI.Width - 150

            .Graf_RipartOI.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_RipartOI.Top = -10
            .Graf_RipartOI.Left = -5
            .Graf_RipartOI.Height = .Pan_RipartOI.Height + 50
            .Graf_RipartOI.Width = .Pan_RipartOI.Width + 25

            ' Grafico Strategia

            .Pan_Strat.Top = 40
            .Pan_Strat.Left = 7
            .Pan_Strat.Height = .Frm_Strat.Height - 45 - 5
            .Pan_Strat.Width = .Frm_Strat.Width - 10 - 5
            .Pan_Strat.BringToFront()

            .Cmd_StratZP.Top = 15
            .Cmd_StratZP.Left = 5
            .Cmd_StratZM.Top = 15
            .Cmd_StratZM.Left = 33
            .Cmd_StratZM.Enabled = False
            .Cmd_MouseStrat.Top = 15
            .Cmd_MouseStrat.Left = 61
            .Cmd_FotoStrat.Top = 15
            .Cmd_FotoStrat.Left = 89

            .Pan_TrkStrat.Top = 14
            .Pan_TrkStrat.Left = 120

            .Lbl_CordStrat.Top = 45
            .Lbl_CordStrat.Left = .Frm_Strat.Width - 140

            .Graf_Strat.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_Strat.Top = -10
            .Graf_Strat.Left = -5
            .Graf_Strat.Height = .Pan_Strat.Height + 50
            .Graf_Strat.Width = .Pan_Strat.Width + 25

            ' Grafico OI

            .Pan_OI.Top = 40
            .Pan_OI.Left = 7
            .Pan_OI.Height = .Frm_OI.Height - 45 - 5
            .Pan_OI.Width = .Frm_OI.Width - 10 - 5

            .Cmd_OIZP.Top = 15
            .Cmd_OIZP.Left = 5
            .Cmd_OIZM.Top = 15
            .Cmd_OIZM.Left = 33
            .Cmd_OIZM.Enabled = False
            .Cmd_MouseOIOpz.Top = 15
            .Cmd_MouseOIOpz.Left = 61
            .Cmd_FotoOIOpz.Top = 15
            .Cmd_FotoOIOpz.Left = 89

            .Pan_TrkOpzOI.Top = 14
            .Pan_TrkOpzOI.Left = 120

            .Pan_LegOI.Top = 10
            .Pan_LegOI.Left = .Frm_OI.Width - .Pan_LegOI.Width - 5

            .Lbl_CordOIOpz.Top = 45
            .Lbl_CordOIOpz.Left = .Frm_OI.Width - 150

            .Graf_OI.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_OI.Top = -10
            .Graf_OI.Left = -5
            .Graf_OI.Height = .Pan_OI.Height + 50
            .Graf_OI.Width = .Pan_OI.Width + 25

            ' Grafico Futures OI

            .Pan_FutOI.Top = 40
            .Pan_FutOI.Left = 7
            .Pan_FutOI.Height = .Frm_FutOI.Height - 45 - 15 - 5
            .Pan_FutOI.Width = .Frm_FutOI.Width - 10 - 5

            .Cmd_FutOIZP.Top = 15
            .Cmd_FutOIZP.Left = 5
            .Cmd_FutOIZM.Top = 15
            .Cmd_FutOIZM.Left = 33
            .Cmd_FutOIZM.Enabled = False
            .Cmd_MouseOIFut.Top = 15
            .Cmd_MouseOIFut.Left = 61
            .Cmd_FotoOIFut.Top = 15
            .Cmd_FotoOIFut.Left = 89

            .Pan_LegOIFut.Top = 10
            .Pan_LegOIFut.Left = .Frm_FutOI.Width - .Pan_LegOIFut.Width - 10

            .Hsc_OIFut.Height = 15
            .Hsc_OIFut.Top = .Frm_FutOI.Height - .Hsc_OIFut.Height - 5
            .Hsc_OIFut.Left = 5
            .Hsc_OIFut.Width = .Frm_FutOI.Width - 10
            .Hsc_OIFut.BringToFront()

            ' The two futures labels are stacked at x = 130, at y = 12 and 24, and painted with
            ' the form background COLOR(0).
            .Lbl_OiFutD1.Top = 12
            .Lbl_OiFutD1.Left = 130
            .Lbl_OiFutD1.BackColor = COLOR(0)
            .Lbl_OiFutD2.Top = 24
            .Lbl_OiFutD2.Left = 130
            .Lbl_OiFutD2.BackColor = COLOR(0)

            .Lbl_CordOIFut.Top = 45
            .Lbl_CordOIFut.Left = .Frm_FutOI.Width - 170

            .Graf_FutOI.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_FutOI.Top = -10
            .Graf_FutOI.Left = -5
            .Graf_FutOI.Height = .Pan_FutOI.Height + 50
            .Graf_FutOI.Width = .Pan_FutOI.Width + 25

            ' Grafico Sottostante

            .Pan_GrafSott.Top = 40
            .Pan_GrafSott.Left = 7
            .Pan_GrafSott.Height = .Frm_GrafSott.Height - 45 - 15 - 5
            .Pan_GrafSott.Width = .Frm_GrafSott.Width - 10 - 5
            .Pan_GrafSott.BringToFront()

            .Cmd_SottZP.Top = 15
            .Cmd_SottZP.Left = 5
            .Cmd_SottZM.Top = 15
            .Cmd_SottZM.Left = 33
            .Cmd_SottZM.Enabled = False
            .Cmd_MouseStor.Top = 15
            .Cmd_MouseStor.Left = 61
            .Cmd_FotoStor.Top = 15
            .Cmd_FotoStor.Left = 89

            .Hsc_Stor.Height = 15
            .Hsc_Stor.Top = .Frm_GrafSott.Height - .Hsc_Stor.Height - 5
            .Hsc_Stor.Left = 5
            .Hsc_Stor.Width = .Frm_GrafSott.Width - 10
            .Hsc_Stor.BringToFront()

            .Pan_TrkStorSot.Top = 14
            .Pan_TrkStorSot.Left = 120

            .Lbl_CordStor.Top = 45
            .Lbl_CordStor.Left = .Frm_GrafSott.Width - 150

            .Graf_Sott.RegisterecGraph("ECGRAPH-LICENSE-KEY")
            .Graf_Sott.Top = -10
            .Graf_Sott.Left = -5
            .Graf_Sott.Height = .Pan_GrafSott.Height + 50
            .Graf_Sott.Width = .Pan_GrafSott.Width + 25
            ' The underlying chart is brought to the front after its scrollbar and trackbar panel
            ' have been placed.
            .Graf_Sott.BringToFront()

            ' All nine frames end up visible after every layout pass. Nasconde_Tutti_Frm below
            ' hides the same nine.
            .Frm_Strat.Visible = True
            .Frm_GrafSmile.Visible = True
            .Frm_GrafRPCPond.Visible = True
            .Frm_GrafDiffOI.Visible = True
            .Frm_RipartOI.Visible = True
            .Frm_OIRatio.Visible = True
            .Frm_OI.Visible = True
            .Frm_FutOI.Visible = True
            .Frm_GrafSott.Visible = True

        End With

    End Sub

    Public Sub Nasconde_Tutti_Frm()

        With F_Base

            .Frm_Strat.Visible = False
            .Frm_GrafSmile.Visible = False
            .Frm_GrafRPCPond.Visible = False
            .Frm_GrafDiffOI.Visible = False
            .Frm_RipartOI.Visible = False
            .Frm_OIRatio.Visible = False
            .Frm_OI.Visible = False
            .Frm_FutOI.Visible = False
            .Frm_GrafSott.Visible = False

        End With

    End Sub

    '*****************************************************************************
    '        Abilita Disabilita Oggetti Grafici Tutte Scadenze
    '*****************************************************************************
    Public Sub Abilita_Disabilita_Oggetti_Grafici_Tutte_Scad()

        ' Expiries 1 to 3 enable the smile and weighted-volatility controls and hide the no-data
        ' labels. Expiry 4, the combined entry ("Scad. Somma Tutte" in Popola_Oggetti), disables
        ' them and shows the labels. Any other value changes nothing.
        Select Case SCAD_ATT

            Case 1 To 3

                With F_Base

                    ' Smile
                    If ZOOM_SMILE = True Then
                        ' The zoom buttons are mutually exclusive: only zoom-minus is usable while
                        ' zoomed in, and only zoom-plus otherwise.
                        .Cmd_SmileZM.Enabled = True
                        .Cmd_SmileZP.Enabled = False
                    Else
                        .Cmd_SmileZM.Enabled = False
                        .Cmd_SmileZP.Enabled = True
                    End If
                    .Lbl_CordSmile.Visible = True
                    .Lbl_LegSmile1.Visible = True
                    .Lbl_LegSmile2.Visible = True
                    .Pan_LegSmile.Visible = True
                    .Cmd_SelSmile.Enabled = True
                    .Cmd_MouseSmile.Enabled = True
                    .Cmd_FotoSmile.Enabled = True
                    .Lbl_SmileDatiNonDisp.Visible = False
                    ' Volatilita Ponderata
                    If ZOOM_POND = True Then
                        .Cmd_VolaPondZM.Enabled = True
                        .Cmd_VolaPondZP.Enabled = False
                    Else
                        .Cmd_VolaPondZM.Enabled = False
                        .Cmd_VolaPondZP.Enabled = True
                    End If
                    .Lbl_CordVolPond.Visible = True
                    .Lbl_LegPond2.Visible = True
                    .Lbl_LegPond3.Visible = True
                    .Pan_LegPond.Visible = True
                    .Cmd_SelPond.Enabled = True
                    .Cmd_MousePond.Enabled = True
                    .Cmd_FotoPond.Enabled = True
                    .Lbl_VolPondDatiNonDisp.Visible = False
                End With

            Case 4

                ' Smile
                F_Base.Cmd_SelTutti_Click(Nothing, Nothing)

                With F_Base
                    .Lbl_CordSmile.Visible = False
                    .Lbl_LegSmile1.Visible = False
                    .Lbl_LegSmile2.Visible = False
                    .Pan_LegSmile.Visible = False
                    .Cmd_SmileZM.Enabled = False
                    .Cmd_SmileZP.Enabled = False
                    .Cmd_SelSmile.Enabled = False
                    .Cmd_MouseSmile.Enabled = False
                    .Cmd_FotoSmile.Enabled = False
                    ' Centres the label in its panel. The Double result is rounded to an Integer
                    ' with banker's rounding: for a 402-wide panel and a 121-wide label, (402 -
                    ' 121) / 2 = 140.5 becomes 140.
                    .Lbl_SmileDatiNonDisp.Left = (.Pan_GrafSmile.Width - .Lbl_SmileDatiNonDisp.Width) / 2
                    .Lbl_SmileDatiNonDisp.Top = (.Pan_GrafSmile.Height - .Lbl_SmileDatiNonDisp.Height) / 2
                    .Lbl_SmileDatiNonDisp.Visible = True
                    .Lbl_SmileDatiNonDisp.BringToFront()
                End With

                ' Volatilita Ponderata
                With F_Base
                    .Lbl_CordVolPond.Visible = False
                    .Lbl_LegPond2.Visible = False
                    .Lbl_LegPond3.Visible = False
                    .Pan_LegPond.Visible = False
                    .Cmd_VolaPondZM.Enabled = False
                    .Cmd_VolaPondZP.Enabled = False
                    .Cmd_SelPond.Enabled = False
                    .Cmd_MousePond.Enabled = False
                    .Cmd_FotoPond.Enabled = False
                    .Lbl_VolPondDatiNonDisp.Left = (.Pan_GrafVolaPond.Width - .Lbl_VolPondDatiNonDisp.Width) / 2
                    .Lbl_VolPondDatiNonDisp.Top = (.Pan_GrafVolaPond.Height - .Lbl_VolPondDatiNonDisp.Height) / 2
                    .Lbl_VolPondDatiNonDisp.Visible = True
                    .Lbl_VolPondDatiNonDisp.BringToFront()
                End With

        End Select

    End Sub

    '**********************************************************************************
    '                   Popola Oggetti
    '**********************************************************************************
    Public Sub Popola_Oggetti()


        With F_Base

            ' Scadenze
            Dim areg(4) As String
            ' Each expiry file name must have at least five underscore-separated parts, otherwise
            ' EST(4) raises an index error. A name shaped a_b_dd_mm_yy.ext produces "Scad.
            ' dd/mm/20yy". The areg array uses indices 1 to 4; index 0 stays empty.
            Dim EST() As Object
            Dim DEST() As Object
            Dim i As Integer

            .Cmb_Scad.Items.Clear()
            For i = 1 To 4
                ' Entries 1 to 3 come from file names. Entry 4 is the fixed combined-expiries
                ' text, so combo position i - 1 corresponds to expiry code i.
                If i <> 4 Then
                    EST = Split(NOME_FILE_SCAD(i), "_")
                    DEST = Split(EST(4), ".")
                    areg(i) = "Scad. " & EST(2) & "/" & EST(3) & "/20" & DEST(0)
                    .Cmb_Scad.Items.Add(areg(i))
                Else
                    areg(i) = "Scad. Somma Tutte"
                    .Cmb_Scad.Items.Add(areg(i))
                End If
            Next i

            ' Always selects the first expiry text, regardless of the current SCAD_ATT.
            .Cmb_Scad.Text = areg(1)

        End With

        With F_Base
            ' OI Futures
            .Hsc_OIFut.Minimum = 0
            ' The scrollbar maximum is the value stored in cell (0, 0, 2) of the current expiry's
            ' futures array, minus 21. If that cell held 100, the range would be 0 to 79, starting
            ' at 79. A SCAD_ATT outside 1 to 4 leaves the previous maximum.
            Select Case SCAD_ATT
                Case 1
                    .Hsc_OIFut.Maximum = F_SC1(0, 0, 2) - 21
                Case 2
                    .Hsc_OIFut.Maximum = F_SC2(0, 0, 2) - 21
                Case 3
                    .Hsc_OIFut.Maximum = F_SC3(0, 0, 2) - 21
                Case 4
                    .Hsc_OIFut.Maximum = F_SC4(0, 0, 2) - 21
            End Select
            .Hsc_OIFut.Value = .Hsc_OIFut.Maximum
        End With

    End Sub

    ''' <summary>
    ''' Resets three scrollbars to their right end for the current expiry. Futures OI uses the F_SC
    ''' arrays; weighted volatility and the OI ratio use the O_SC arrays. Each maximum is the
    ''' array's cell (0, 0, 2) minus 21, as in Popola_Oggetti.
    ''' </summary>
    Public Sub Popola_Hsc_Grafici()

        Dim GG_AP_CHIU As Integer

        With F_Base

            ' BLOCCO_ESEC is held True only while each scrollbar's range and Value are set from
            ' code. Changing Value raises the control's ValueChanged event during that window.
            BLOCCO_ESEC = True

            ' OI Futures
            GG_AP_CHIU = 21
            .Hsc_OIFut.Minimum = 0
            Select Case SCAD_ATT
                Case 1
                    .Hsc_OIFut.Maximum = F_SC1(0, 0, 2) - GG_AP_CHIU
                Case 2
                    .Hsc_OIFut.Maximum = F_SC2(0, 0, 2) - GG_AP_CHIU
                Case 3
                    .Hsc_OIFut.Maximum = F_SC3(0, 0, 2) - GG_AP_CHIU
                Case 4
                    .Hsc_OIFut.Maximum = F_SC4(0, 0, 2) - GG_AP_CHIU
            End Select
            .Hsc_OIFut.Value = .Hsc_OIFut.Maximum

            BLOCCO_ESEC = False

            ' Volatilita Ponderata
            BLOCCO_ESEC = True

            GG_AP_CHIU = 21
            .Hsc_Pond.Minimum = 0
            Select Case SCAD_ATT
                Case 1
                    .Hsc_Pond.Maximum = O_SC1(0, 0, 2) - GG_AP_CHIU
                Case 2
                    .Hsc_Pond.Maximum = O_SC2(0, 0, 2) - GG_AP_CHIU
                Case 3
                    .Hsc_Pond.Maximum = O_SC3(0, 0, 2) - GG_AP_CHIU
                Case 4
                    .Hsc_Pond.Maximum = O_SC4(0, 0, 2) - GG_AP_CHIU
            End Select
            .Hsc_Pond.Value = .Hsc_Pond.Maximum

            BLOCCO_ESEC = False

            ' Ratio OI Vol
            BLOCCO_ESEC = True

            GG_AP_CHIU = 21
            .Hsc_OIRatio.Minimum = 0
            Select Case SCAD_ATT
                Case 1
                    .Hsc_OIRatio.Maximum = O_SC1(0, 0, 2) - GG_AP_CHIU
                Case 2
                    .Hsc_OIRatio.Maximum = O_SC2(0, 0, 2) - GG_AP_CHIU
                Case 3
                    .Hsc_OIRatio.Maximum = O_SC3(0, 0, 2) - GG_AP_CHIU
                Case 4
                    .Hsc_OIRatio.Maximum = O_SC4(0, 0, 2) - GG_AP_CHIU
            End Select
            .Hsc_OIRatio.Value = .Hsc_OIRatio.Maximum

            BLOCCO_ESEC = False

        End With

    End Sub

    Public Sub Messaggio_Dal_Server(ByVal Testo As String)

        ' Centres F_Msg over F_Base. For a 400 x 200 message box on a 1280 x 765 form at (0, 0),
        ' Top = 282.5, rounded to 282, and Left = 440. The form is shown modelessly, so this call
        ' returns at once.
        F_Msg.Top = (F_Base.Height - F_Msg.Height) / 2 + F_Base.Top
        F_Msg.Left = (F_Base.Width - F_Msg.Width) / 2 + F_Base.Left
        Beep()
        F_Msg.Text_Msg_Server.Text = Testo
        F_Msg.Show()

    End Sub

    Public Sub Ctrl_Presenza_Altri_Messaggi_dal_Server()

        Dim Testo As String
        Dim i As Integer

        ' Closes the message currently shown, then shows the first non-empty slot from 1 to 30 and
        ' clears it, so each call shows at most one queued message. Slots equal to Nothing compare
        ' equal to "" in Visual Basic and are skipped.
        F_Msg.Close()
        Testo = ""
        For i = 1 To 30
            If MSG_SERVER(i) <> "" Then
                Testo = MSG_SERVER(i)
                MSG_SERVER(i) = ""
                Messaggio_Dal_Server(Testo)
                Exit For
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Appends the text and a line break, then moves the caret past the last character so the next
    ''' append starts after it.
    ''' </summary>
    Public Sub Testo_Chat(ByVal TESTO As String)

        Beep()
        With F_Base
            .Text_Chat.Text = .Text_Chat.Text & TESTO
            .Text_Chat.Text = .Text_Chat.Text & vbNewLine
            .Text_Chat.SelectionStart = Len(.Text_Chat.Text)
            .Text_Chat.Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Hands over to an external updater. It writes path.txt in the startup folder, then launches
    ''' Upgrade.exe from that folder.
    ''' </summary>
    Public Sub Aggiornamento(ByVal NOME_FILE_AGG As String)

        Dim Procedure As Process
        ' The StreamWriter opened with a path overwrites any existing path.txt rather than
        ' appending to it.
        Dim objWriter As New System.IO.StreamWriter(Application.StartupPath & "\path.txt")

        ' Three lines are written in a fixed order: the startup folder, the update file name, and
        ' the executable name.
        objWriter.WriteLine(Application.StartupPath)
        objWriter.WriteLine(NOME_FILE_AGG)
        objWriter.WriteLine("Omb.exe")
        ' The writer is closed before the updater starts, so the file is flushed and released when
        ' Upgrade.exe runs.
        objWriter.Close()

        Procedure = New Process
        Procedure.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "Upgrade.exe")
        Procedure.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        ' The End statement after Start terminates this application immediately, so no code after
        ' this call in the caller runs.
        Procedure.Start()
        End

    End Sub

    ''' <summary>
    ''' Busy-waits for TIME_RITARDO milliseconds while calling DoEvents. Other event handlers, timer
    ''' ticks included, can run during the wait. The exit test comes after the body, so zero or
    ''' negative values still pump messages once. The wait is measured with Now, so a system clock
    ''' change shortens or stretches it.
    ''' </summary>
    Public Sub Ritardo(ByVal TIME_RITARDO As Integer)

        Dim esito As TimeSpan
        Dim Time_Now As DateTime

        Time_Now = Now

        Do
            Application.DoEvents()
            esito = (Now - Time_Now)
        Loop Until esito.TotalMilliseconds > TIME_RITARDO

    End Sub

End Module
