''' <summary>Omb.exe's main window after the start-up (Avvio), through the program's own handlers.</summary>
Public Class OmbTests

    <Fact>
    Public Sub Start_Up_Gives_Each_Of_The_Nine_Charts_The_Values_Of_The_Data()
        If Programs.Passed_In_Child(Me) Then Return
        Avvio.Esegui()
        Dim f = Avvio.Base
        Assert.True(f.Visible)
        Assert.Equal(1, SCAD_ATT) : Assert.Equal(1, GG_SUP_ATT) : Assert.Equal(2, GG_INF_ATT)

        ' OI of the upper day 15/12/26 (d = 1), expiry 1: call 1000 + 100k + d, put 2000 + 50k + 2d
        Assert.Equal(30000.0, X_GRAF_OI(1)) : Assert.Equal(1101.0, Y_GRAF_OI_C(1)) : Assert.Equal(2052.0, Y_GRAF_OI_P(1))
        ' smile: put volatility below the underlying 31010, call volatility from it up
        Assert.Equal({"14/12/26", "15/12/26"}, {f.Lbl_LegSmile1.Text, f.Lbl_LegSmile2.Text})
        Assert.Equal(0.291, Y_GRAF_SMILE_SUP(1), 6) : Assert.Equal(0.292, Y_GRAF_SMILE_INF(1), 6) : Assert.Equal(0.241, Y_GRAF_SMILE_SUP(4), 6)
        ' OI differences 15/12 - 14/12 and the volumes of 15/12; the sums are drawn 2 * AxisValue2 lower
        Assert.Equal(-1.0, Y_GRAF_DIFFOI_C(1)) : Assert.Equal(-2.0, Y_GRAF_DIFFOI_P(1)) : Assert.Equal(11.0, Y_GRAF_SOMMAVOL_C(1))
        f.Graf_DiffOI.SelectYaxis()
        Assert.Equal(51.0, f.Graf_DiffOI.get_AxisValue2())
        Avvio.Muovi(f.Graf_DiffOI, 1.3, 11 - 2 * 51)
        Assert.Equal("Strike:30000  Somma Vol.:11", f.Lbl_CordDiffOI.Text)
        Avvio.Muovi(f.Graf_DiffOI, 1.3, -1)
        Assert.Equal("Strike:30000  Diff. OI:-1", f.Lbl_CordDiffOI.Text)
        ' the 21-day windows end at the newest day: totals of 15/12 over the five strikes
        Assert.Equal("15/12/26", X_GRAF_OIRATIO(21)) : Assert.Equal("25/11/26", X_GRAF_OIRATIO(1))
        Assert.Equal(6505.0, Y_GRAF_OI_TOT_SCAD_C(21)) : Assert.Equal(10760.0, Y_GRAF_OI_TOT_SCAD_P(21))
        Assert.Equal(10760 / 6505, Y_GRAF_RATIO_PC(21), 6)
        ' call volatilities weighted by call volumes 11..51: 36.805 / 155
        Assert.Equal("15/12/26", X_GRAF_POND(21)) : Assert.Equal(36.805 / 155, Y_GRAF_POND_C(21), 6)
        ' futures: the expiry's future (100 + d) and the sum of the four (1000 + 4d)
        Assert.Equal("15/12/26", X_GRAF_OIFUT(21)) : Assert.Equal(101.0, Y_GRAF_OIFUT_SCAD(21)) : Assert.Equal(1004.0, Y_GRAF_OIFUT_TOT(21))
        Assert.Equal("Dal 25/11/26", f.Lbl_OiFutD1.Text) : Assert.Equal("Al 15/12/26", f.Lbl_OiFutD2.Text)
        ' history: the newest of 125 rows (track bar at 1) closes at 30050 + 1
        Assert.Equal(125, UBound(S_CLOSE)) : Assert.Equal("15/12/26", X_GRAF_STOR(125)) : Assert.Equal(30051.0, S_CLOSE(125))
        ' the OI shares add up to 1 over the strikes; the option pain's lowest point at 31500
        Assert.Equal(1.0, RIPART_C(5), 6) : Assert.Equal("31500", X_GRAF_STRAT(4)) : Assert.Equal(STRATEGIA.Skip(1).Min(), STRATEGIA(4))

        ' a previous observation takes a leading slot of the weighted volatilities, unless it carries the -1 marker
        O_ANT1(1, 0, 1) = "111226" : O_ANT1(1, 1, 3) = 5
        Calcola_Ratio_PC_Volatilità_Ponderata_e_Popola_Msf(1)
        Assert.Equal("31", DATA_RATIO_POND(0)) : Assert.Equal("11/12/26", DATA_RATIO_POND(1))
        O_ANT1(1, 1, 3) = -1
        Calcola_Ratio_PC_Volatilità_Ponderata_e_Popola_Msf(1)
        Assert.Equal("30", DATA_RATIO_POND(0)) : Assert.Equal("15/12/26", DATA_RATIO_POND(1))
        ' a history of fewer than 1000 days loads, and its file is closed again
        Dim storico = Path.Combine(Application.StartupPath, "Archivi", "FtseMib_Storico.txt")
        File.WriteAllLines(storico, File.ReadAllLines(storico).Take(300))
        Carica_Storico_Indice()
        Assert.Equal("30350", STOR_IND(300, 5)) : Assert.Null(STOR_IND(301, 5))
        File.WriteAllText(storico, "")
    End Sub

    <Fact>
    Public Sub Change_Of_Expiry_Redraws_And_The_Sum_Of_All_Disables_Smile_And_Weighted_Volatility()
        If Programs.Passed_In_Child(Me) Then Return
        Avvio.Esegui()
        Dim f = Avvio.Base

        f.Cmb_Scad.SelectedIndex = 1
        Assert.Equal(2, SCAD_ATT) : Assert.Equal(2101.0, Y_GRAF_OI_C(1))
        Assert.True(f.Cmd_SelSmile.Enabled) : Assert.False(f.Lbl_SmileDatiNonDisp.Visible)

        f.Cmb_Scad.SelectedIndex = 3
        Assert.Equal("Scad. Somma Tutte", f.Cmb_Scad.Text)
        Assert.Equal(4101.0, Y_GRAF_OI_C(1))
        Assert.False(f.Cmd_SelSmile.Enabled) : Assert.False(f.Cmd_SelPond.Enabled)
        Assert.True(f.Lbl_SmileDatiNonDisp.Visible) : Assert.True(f.Lbl_VolPondDatiNonDisp.Visible)
        Assert.Equal(0, UBound(X_GRAF_SMILE)) : Assert.Equal(0, UBound(X_GRAF_POND))

        f.Cmb_Scad.SelectedIndex = 0
        Assert.True(f.Cmd_SelSmile.Enabled) : Assert.False(f.Lbl_SmileDatiNonDisp.Visible) : Assert.Equal(5, UBound(X_GRAF_SMILE))
    End Sub

    <Fact>
    Public Sub Day_Range_Buttons_Move_The_Dates_And_The_Upper_Date_Stays_After_The_Lower()
        If Programs.Passed_In_Child(Me) Then Return
        Avvio.Esegui()
        Dim f = Avvio.Base

        f.Cmd_GG_Inf_M.PerformClick()
        Assert.Equal("13/12/26", f.Cbm_GG_Inf.Text) : Assert.Equal(3, GG_INF_ATT)
        ' two days of volumes, 11 + 12, and OI difference 15/12 - 13/12
        Assert.Equal(23.0, Y_GRAF_SOMMAVOL_C(1)) : Assert.Equal(-2.0, Y_GRAF_DIFFOI_C(1))

        f.Cmd_GG_Sup_M.PerformClick()
        Assert.Equal("14/12/26", f.Cbm_GG_Sup.Text) : Assert.Equal(-1.0, Y_GRAF_DIFFOI_C(1))
        ' upper at 13/12, not after the lower: the lower moves to the day before, 12/12
        f.Cmd_GG_Sup_M.PerformClick()
        Assert.Equal({"12/12/26", "13/12/26"}, {f.Cbm_GG_Inf.Text, f.Cbm_GG_Sup.Text})
        Assert.Equal(4, GG_INF_ATT) : Assert.Equal(3, GG_SUP_ATT) : Assert.Equal(13.0, Y_GRAF_SOMMAVOL_C(1))
        ' lower back to 13/12, not before the upper: the upper moves to the day after, 14/12
        f.Cmd_GG_Inf_P.PerformClick()
        Assert.Equal({"13/12/26", "14/12/26"}, {f.Cbm_GG_Inf.Text, f.Cbm_GG_Sup.Text})
        Assert.Equal(0.282, Y_GRAF_SMILE_SUP(2), 6)
        f.Cmd_GG_Sup_P.PerformClick() : f.Cmd_GG_Sup_P.PerformClick()
        Assert.Equal("15/12/26", f.Cbm_GG_Sup.Text) : Assert.Equal(1, GG_SUP_ATT)
    End Sub

    <Fact>
    Public Sub Zoom_Select_And_Double_Click_Enlarge_And_Tutti_Restores()
        If Programs.Passed_In_Child(Me) Then Return
        Avvio.Esegui()
        Dim f = Avvio.Base
        Dim piccolo = f.Frm_OI.Size

        f.Cmd_OIZP.PerformClick()
        Assert.True(ZOOM_OI) : Assert.False(f.Frm_GrafSmile.Visible) : Assert.True(f.Frm_OI.Height > piccolo.Height)
        Assert.False(f.Cmd_OIZP.Enabled) : Assert.True(f.Cmd_OIZM.Enabled)
        f.Cmd_OIZM.PerformClick()
        Assert.False(ZOOM_OI) : Assert.Equal(piccolo, f.Frm_OI.Size) : Assert.True(f.Frm_GrafSmile.Visible)

        ' one click selects the chart once its timer has run out
        f.Cmd_SelStrat.PerformClick() : Ritardo(600)
        Assert.Equal("STRAT", GRAF_ATT) : Assert.False(ZOOM_STRAT)
        ' two clicks within the timer's 300 ms enlarge it
        f.Cmd_SelSmile.PerformClick() : f.Cmd_SelSmile.PerformClick() : Ritardo(600)
        Assert.True(ZOOM_SMILE) : Assert.False(f.Frm_Strat.Visible) : Assert.True(f.Frm_GrafSmile.Visible)
        ' with a chart enlarged, one click on another opens that one enlarged
        f.Cmd_SelStor.PerformClick()
        Assert.True(ZOOM_SOTT) : Assert.False(ZOOM_SMILE) : Assert.False(f.Frm_GrafSmile.Visible)

        f.Cmd_SelTutti.PerformClick()
        Assert.False(ZOOM_SOTT) : Assert.Equal("", GRAF_ATT)
        Assert.True(f.Frm_GrafSott.Visible And f.Frm_GrafSmile.Visible And f.Frm_Strat.Visible And f.Frm_OI.Visible)
    End Sub

    <Fact>
    Public Sub Crosshair_Mouse_Move_Scroll_And_Track_Bars_And_Ratio_Choice()
        If Programs.Passed_In_Child(Me) Then Return
        Avvio.Esegui()
        Dim f = Avvio.Base

        Assert.Equal(1, PUNT_GRAF_OIOPZ)
        f.Cmd_MouseOIOpz.PerformClick() : Assert.Equal(0, PUNT_GRAF_OIOPZ)
        f.Cmd_MouseOIOpz.PerformClick() : Assert.Equal(1, PUNT_GRAF_OIOPZ)

        Avvio.Muovi(f.Graf_OI, 2.4, 1500)
        Assert.Equal("Strike:30500  OI:1500", f.Lbl_CordOIOpz.Text)
        Avvio.Muovi(f.Graf_Sott, 124.2, 30000)
        Assert.Equal("Data:15/12/26  Val.:30000", f.Lbl_CordStor.Text)
        Avvio.Muovi(f.Graf_OI, 0.5, 1500)
        Assert.Equal("", f.Lbl_CordOIOpz.Text)

        ' the scroll bar one step left: the window ends a day earlier
        f.Hsc_OIFut.Value = f.Hsc_OIFut.Maximum - 1
        Assert.Equal("14/12/26", X_GRAF_OIFUT(21)) : Assert.Equal(102.0, Y_GRAF_OIFUT_SCAD(21))
        f.Hsc_Stor.Value = 700
        Assert.Equal("26/10/26", X_GRAF_STOR(125))
        Avvio.Scorri(f.Trk_StorSot, 0)
        Assert.Equal(250, UBound(S_CLOSE))

        f.Rad_RatioOiVol2.Checked = True
        ' put volumes 5k + 1 over call volumes 10k + 1 of 15/12: 80 / 155
        Assert.Equal(155.0, Y_GRAF_OI_TOT_SCAD_C(21)) : Assert.Equal(80 / 155, Y_GRAF_RATIO_PC(21), 6)
        Avvio.Muovi(f.Graf_OIRatio, 20.3, 0.5)
        Assert.Equal("Data:15/12/26  Ratio:0,50", f.Lbl_CordOIRatio.Text)
    End Sub

    <Fact>
    Public Sub Closing_The_Window_Closes_The_Connection_And_Ends_The_Program()
        Dim output = Programs.In_Child(Me)
        If output IsNot Nothing Then
            Assert.Equal("closed", output.Trim())
            Return
        End If
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        server.Start()
        Avvio.Esegui()
        IP_SERVER = "127.0.0.1" : PORTA_SERVER = CType(server.LocalEndpoint, Net.IPEndPoint).Port
        Connessione_ClientSock()
        Dim peer = server.AcceptTcpClient()
        Dim login(99) As Byte
        peer.GetStream().Read(login, 0, login.Length)
        ' after the window's own FormClosing, before its FormClosed ends the program
        AddHandler Avvio.Base.FormClosing, Sub() If peer.Client.Poll(1000000, Net.Sockets.SelectMode.SelectRead) AndAlso peer.Available = 0 Then Console.WriteLine("closed")
        ' the designer hides Cmd_End: the window's close is the way out
        Avvio.Base.Close()
    End Sub

End Class
