Imports AxecGraphOcx

Module M_Grafici

    ' Every chart is rebuilt from scratch: Reset, NewGraph, one NewDataSet per series, points,
    ' RefreshCurrentGraph. The X_GRAF_*/Y_GRAF_*/S_CLOSE arrays hold what the F_Base mouse-move
    ' handlers show. Strike charts put strike k at x = k (handlers read index Int(x)); date charts
    ' put element i, oldest first, at x = i - 1 (handlers read index Int(x) + 1).

    Private Function Matrice_Opz(ByVal N_SCAD As Integer) As Object(,,)
        Select Case N_SCAD
            Case 1
                Return O_SC1
            Case 2
                Return O_SC2
            Case 3
                Return O_SC3
            Case Else
                Return O_SC4
        End Select
    End Function

    Private Function Matrice_Fut(ByVal N_SCAD As Integer) As Object(,,)
        Select Case N_SCAD
            Case 1
                Return F_SC1
            Case 2
                Return F_SC2
            Case 3
                Return F_SC3
            Case Else
                Return F_SC4
        End Select
    End Function

    ''' <summary>
    ''' Starts a series. An enlarged chart (ZOOM_*) gets thicker lines; BARRE draws bars from Y = 0.
    ''' </summary>
    Private Sub Nuova_Serie(ByVal GRAF As AxecGraph, ByVal LEGENDA As String, ByVal COLORE As Integer, ByVal ZOOM As Boolean, Optional ByVal BARRE As Boolean = False)
        Dim SPESSORE As Short = 1

        If ZOOM Then SPESSORE = 2
        GRAF.NewDataSet(LEGENDA)
        GRAF.DataLine(COLORE, SPESSORE, 1)
        If BARRE Then GRAF.SymbolStyle(-3, -1, COLORE, -1, -1, False, 0, False, False, True, 0, False, "", -1)
    End Sub

    ''' <summary>
    ''' Ratios and weighted volatilities are NaN or Infinity when their divisor is 0: such points
    ''' are left out.
    ''' </summary>
    Private Sub Punto(ByVal GRAF As AxecGraph, ByVal X As Double, ByVal Y As Double)
        If Not Double.IsNaN(Y) And Not Double.IsInfinity(Y) Then GRAF.AddDataPoint(X, Y)
    End Sub

    ''' <summary>
    ''' The 21-day window of a date scroll bar (range 0 .. days - 21, right end = newest).
    ''' GG_REC is the newest day shown (row 1 is the newest day), N the number of days shown.
    ''' </summary>
    Private Sub Finestra_GG(ByVal HSC As HScrollBar, ByVal N_TOT As Integer, ByRef GG_REC As Integer, ByRef N As Integer)
        GG_REC = 1 + HSC.Maximum - HSC.Value
        N = Math.Max(0, Math.Min(21, N_TOT - GG_REC + 1))
    End Sub

    ''' <summary>
    ''' The strikes K1..K2 a track bar shows: level 0 all of them, level 1 half, level 2 a quarter,
    ''' centred on the strike nearest the underlying of day GG.
    ''' </summary>
    Private Sub Finestra_Strike(ByVal O(,,) As Object, ByVal GG As Integer, ByVal LIVELLO As Integer, ByRef K1 As Integer, ByRef K2 As Integer)
        Dim k, kc, meta As Integer
        Dim n As Integer = O(0, 0, 4)
        Dim sott As Double = O(GG, 0, 2)

        K1 = 1 : K2 = n
        If LIVELLO = 0 Or n = 0 Then Exit Sub

        kc = 1
        For k = 2 To n
            If Math.Abs(CDbl(O(GG, k, 0)) - sott) < Math.Abs(CDbl(O(GG, kc, 0)) - sott) Then kc = k
        Next
        meta = Math.Max(2, n \ CInt(2 ^ (LIVELLO + 1)))
        K1 = Math.Max(1, kc - meta)
        K2 = Math.Min(n, kc + meta)
    End Sub

    ''' <summary>
    ''' Smile volatility of strike K on day GG: the out-of-the-money side, put below the
    ''' underlying and call from it upward. 0 means no quote, -1 a day without volatilities.
    ''' </summary>
    Private Function Vola_Smile(ByVal O(,,) As Object, ByVal GG As Integer, ByVal K As Integer) As Double
        If O(GG, K, 0) < O(GG, 0, 2) Then Return O(GG, K, 6) Else Return O(GG, K, 5)
    End Function

    '*****************************************************************************
    '        Smile di volatilità: giorno inferiore e giorno superiore
    '*****************************************************************************
    Public Sub Grafico_Smile(ByVal SOT_ATT As Integer, ByVal N_SCAD As Integer, ByVal GG_INF As Integer, ByVal GG_SUP As Integer)
        Dim O(,,) As Object = Matrice_Opz(N_SCAD)
        Dim k, n As Integer

        With F_Base
            .Graf_Smile.Reset()
            ' "Scad. Somma Tutte" has no volatilities: the chart stays empty
            If N_SCAD = 4 Then
                ReDim X_GRAF_SMILE(0), Y_GRAF_SMILE_INF(0), Y_GRAF_SMILE_SUP(0)
                Exit Sub
            End If

            n = O(0, 0, 4)
            ReDim X_GRAF_SMILE(n), Y_GRAF_SMILE_INF(n), Y_GRAF_SMILE_SUP(n)
            For k = 1 To n
                X_GRAF_SMILE(k) = O(GG_SUP, k, 0)
                Y_GRAF_SMILE_INF(k) = Vola_Smile(O, GG_INF, k)
                Y_GRAF_SMILE_SUP(k) = Vola_Smile(O, GG_SUP, k)
            Next

            .Lbl_LegSmile1.Text = O(GG_INF, 0, 1)
            .Lbl_LegSmile2.Text = O(GG_SUP, 0, 1)

            .Graf_Smile.NewGraph("Smile", 0, 0, 0, 0)
            Nuova_Serie(.Graf_Smile, .Lbl_LegSmile1.Text, COLOR_RGB(87), ZOOM_SMILE)
            For k = 1 To n
                If Y_GRAF_SMILE_INF(k) > 0 Then .Graf_Smile.AddDataPoint(k, Y_GRAF_SMILE_INF(k))
            Next
            Nuova_Serie(.Graf_Smile, .Lbl_LegSmile2.Text, COLOR_RGB(82), ZOOM_SMILE)
            For k = 1 To n
                If Y_GRAF_SMILE_SUP(k) > 0 Then .Graf_Smile.AddDataPoint(k, Y_GRAF_SMILE_SUP(k))
            Next
            .Graf_Smile.RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        Ratio P/C e volatilità ponderate, finestra di Hsc_Pond
    '*****************************************************************************
    Public Sub Grafico_Volatilita_Ponderata(ByVal N_SCAD As Integer)
        Dim i, gg, gg_rec, n As Integer

        With F_Base
            .Graf_VolaPond.Reset()
            If N_SCAD = 4 Then
                ReDim X_GRAF_POND(0), Y_GRAF_RATIO_POND(0), Y_GRAF_POND_C(0), Y_GRAF_POND_P(0)
                Exit Sub
            End If

            ' DATA_RATIO_POND(0) holds the number of entries, newest first from slot 1
            Finestra_GG(.Hsc_Pond, DATA_RATIO_POND(0), gg_rec, n)
            ReDim X_GRAF_POND(n), Y_GRAF_RATIO_POND(n), Y_GRAF_POND_C(n), Y_GRAF_POND_P(n)
            For i = 1 To n
                gg = gg_rec + n - i
                X_GRAF_POND(i) = DATA_RATIO_POND(gg)
                Y_GRAF_RATIO_POND(i) = RATIO_PC_VOLA_POND(gg)
                Y_GRAF_POND_C(i) = VOLA_POND_C(gg)
                Y_GRAF_POND_P(i) = VOLA_POND_P(gg)
            Next

            .Graf_VolaPond.NewGraph("Volatilità Ponderata", 0, 0, 0, 0)
            Nuova_Serie(.Graf_VolaPond, "Ratio P/C", COLOR_RGB(84), ZOOM_POND)
            For i = 1 To n
                Punto(.Graf_VolaPond, i - 1, Y_GRAF_RATIO_POND(i))
            Next
            Nuova_Serie(.Graf_VolaPond, .Lbl_LegPond2.Text, COLOR_RGB(93), ZOOM_POND)
            For i = 1 To n
                Punto(.Graf_VolaPond, i - 1, Y_GRAF_POND_C(i))
            Next
            Nuova_Serie(.Graf_VolaPond, .Lbl_LegPond3.Text, COLOR_RGB(92), ZOOM_POND)
            For i = 1 To n
                Punto(.Graf_VolaPond, i - 1, Y_GRAF_POND_P(i))
            Next
            .Graf_VolaPond.RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        Differenza OI (barre) e somma volumi (linee) per strike
    '*****************************************************************************
    Public Sub Grafico_Differenza_OI(ByVal N_SCAD As Integer)
        Dim O(,,) As Object = Matrice_Opz(N_SCAD)
        Dim k, k1, k2, n As Integer
        Dim ax, y1 As Double
        Dim somme As Boolean

        n = O(0, 0, 4)
        ReDim X_GRAF_DIFFOI(n), Y_GRAF_DIFFOI_C(n), Y_GRAF_DIFFOI_P(n), Y_GRAF_SOMMAVOL_C(n), Y_GRAF_SOMMAVOL_P(n)
        For k = 1 To n
            X_GRAF_DIFFOI(k) = O(GG_SUP_ATT, k, 0)
            Y_GRAF_DIFFOI_C(k) = DIFF_OI_C(k)
            Y_GRAF_DIFFOI_P(k) = DIFF_OI_P(k)
            Y_GRAF_SOMMAVOL_C(k) = SOMMA_VOL_C(k)
            Y_GRAF_SOMMAVOL_P(k) = SOMMA_VOL_P(k)
        Next
        ' -1 in slot 1: some day of the interval has no volumes, so no sums are drawn
        somme = n > 0 AndAlso SOMMA_VOL_C(1) <> -1

        Finestra_Strike(O, GG_SUP_ATT, F_Base.Trk_DiffOI.Value, k1, k2)

        ' Y axis: differences within -ax..ax, sums drawn 2*ax lower (within -2*ax..-ax), as
        ' Graf_DiffOI_MouseMoveEvent reads them back through AxisValue2 = ax
        ax = 0
        For k = k1 To k2
            ax = Math.Max(ax, Math.Max(Math.Abs(Y_GRAF_DIFFOI_C(k)), Math.Abs(Y_GRAF_DIFFOI_P(k))))
            If somme Then ax = Math.Max(ax, Math.Max(Y_GRAF_SOMMAVOL_C(k), Y_GRAF_SOMMAVOL_P(k)))
        Next
        If ax = 0 Then ax = 1
        If somme Then y1 = -2 * ax Else y1 = -ax

        With F_Base.Graf_DiffOI
            .Reset()
            .NewGraph("Diff. OI", 0, 0, y1, ax)
            ' call and put bars of strike k side by side, both within x = k .. k + 1
            Nuova_Serie(F_Base.Graf_DiffOI, F_Base.Label1.Text, COLOR_RGB(93), ZOOM_DIFFOI, True)
            For k = k1 To k2
                .AddDataPoint(k, Y_GRAF_DIFFOI_C(k))
            Next
            Nuova_Serie(F_Base.Graf_DiffOI, F_Base.Label2.Text, COLOR_RGB(92), ZOOM_DIFFOI, True)
            For k = k1 To k2
                .AddDataPoint(k + 0.5, Y_GRAF_DIFFOI_P(k))
            Next
            If somme Then
                Nuova_Serie(F_Base.Graf_DiffOI, F_Base.Label4.Text, COLOR_RGB(93), ZOOM_DIFFOI)
                For k = k1 To k2
                    .AddDataPoint(k, Y_GRAF_SOMMAVOL_C(k) - 2 * ax)
                Next
                Nuova_Serie(F_Base.Graf_DiffOI, F_Base.Label3.Text, COLOR_RGB(92), ZOOM_DIFFOI)
                For k = k1 To k2
                    .AddDataPoint(k, Y_GRAF_SOMMAVOL_P(k) - 2 * ax)
                Next
            End If
            .RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        Ripartizione cumulata dell'OI per strike
    '*****************************************************************************
    Public Sub Grafico_Ripartizione_OI(ByVal N_SCAD As Integer)
        Dim O(,,) As Object = Matrice_Opz(N_SCAD)
        Dim k, n As Integer

        n = O(0, 0, 4)
        ReDim X_GRAF_RIP(n)
        For k = 1 To n
            X_GRAF_RIP(k) = O(GG_SUP_ATT, k, 0)
        Next

        With F_Base.Graf_RipartOI
            .Reset()
            .NewGraph("Ripartizione OI", 0, 0, 0, 1)
            Nuova_Serie(F_Base.Graf_RipartOI, F_Base.Lbl_LegRipart2.Text, COLOR_RGB(93), ZOOM_RIPOI)
            For k = 1 To n
                Punto(F_Base.Graf_RipartOI, k, RIPART_C(k))
            Next
            Nuova_Serie(F_Base.Graf_RipartOI, F_Base.Lbl_LegRipart3.Text, COLOR_RGB(92), ZOOM_RIPOI)
            For k = 1 To n
                Punto(F_Base.Graf_RipartOI, k, RIPART_P(k))
            Next
            .RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        Strategia (option pain) per prezzo di chiusura = strike
    '*****************************************************************************
    Public Sub Grafico_Strategia(ByVal N_SCAD As Integer, ByVal GG_SUP As Integer)
        Dim O(,,) As Object = Matrice_Opz(N_SCAD)
        Dim k, k1, k2, n As Integer

        n = O(0, 0, 4)
        ReDim X_GRAF_STRAT(n)
        For k = 1 To n
            X_GRAF_STRAT(k) = O(GG_SUP, k, 0)
        Next
        Finestra_Strike(O, GG_SUP, F_Base.Trk_Strat.Value, k1, k2)

        With F_Base.Graf_Strat
            .Reset()
            .NewGraph("Strategia", 0, 0, 0, 0)
            Nuova_Serie(F_Base.Graf_Strat, "Strategia", COLOR_RGB(84), ZOOM_STRAT)
            For k = k1 To k2
                .AddDataPoint(k, STRATEGIA(k))
            Next
            .RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        Ratio P/C giornaliero di OI o volumi (Rad_RatioOiVol1/2), finestra di Hsc_OIRatio
    '*****************************************************************************
    Public Sub Grafico_OI_Ratio_Put_Call(ByVal N_SCAD As Integer)
        Dim O(,,) As Object = Matrice_Opz(N_SCAD)
        Dim ratio(), tot_c(), tot_p() As Double
        Dim legenda As String
        Dim i, gg, gg_rec, n As Integer

        With F_Base
            If .Rad_RatioOiVol1.Checked Then
                ratio = OI_RATIO_PC : tot_c = OI_OPZ_TOT_C : tot_p = OI_OPZ_TOT_P
                legenda = "Ratio P/C O.I."
            Else
                ratio = VOL_RATIO_PC : tot_c = VOL_OPZ_TOT_C : tot_p = VOL_OPZ_TOT_P
                legenda = "Ratio P/C Volumi"
            End If

            Finestra_GG(.Hsc_OIRatio, O(0, 0, 2), gg_rec, n)
            ReDim X_GRAF_OIRATIO(n), Y_GRAF_RATIO_PC(n), Y_GRAF_OI_TOT_SCAD_C(n), Y_GRAF_OI_TOT_SCAD_P(n)
            For i = 1 To n
                gg = gg_rec + n - i
                X_GRAF_OIRATIO(i) = O(gg, 0, 1)
                Y_GRAF_RATIO_PC(i) = ratio(gg)
                Y_GRAF_OI_TOT_SCAD_C(i) = tot_c(gg)
                Y_GRAF_OI_TOT_SCAD_P(i) = tot_p(gg)
            Next

            ' the designer's legend text is the weighted-volatility one: one ratio line is drawn
            .Lbl_LegOIRatio2.Text = legenda
            .Lbl_LegOIRatio3.Text = ""

            .Graf_OIRatio.Reset()
            .Graf_OIRatio.NewGraph(legenda, 0, 0, 0, 0)
            Nuova_Serie(.Graf_OIRatio, legenda, COLOR_RGB(84), ZOOM_OIRATIO)
            For i = 1 To n
                Punto(.Graf_OIRatio, i - 1, Y_GRAF_RATIO_PC(i))
            Next
            .Graf_OIRatio.RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        Open interest call e put del giorno superiore per strike
    '*****************************************************************************
    Public Sub Grafico_OI(ByVal N_SCAD As Integer, ByVal GG_SUP As Integer)
        Dim O(,,) As Object = Matrice_Opz(N_SCAD)
        Dim k, k1, k2, n As Integer

        n = O(0, 0, 4)
        ReDim X_GRAF_OI(n), Y_GRAF_OI_C(n), Y_GRAF_OI_P(n)
        For k = 1 To n
            X_GRAF_OI(k) = O(GG_SUP, k, 0)
            Y_GRAF_OI_C(k) = O(GG_SUP, k, 1)
            Y_GRAF_OI_P(k) = O(GG_SUP, k, 2)
        Next
        Finestra_Strike(O, GG_SUP, F_Base.Trk_OpzOI.Value, k1, k2)

        With F_Base.Graf_OI
            .Reset()
            .NewGraph("OI Opzioni", 0, 0, 0, 0)
            Nuova_Serie(F_Base.Graf_OI, F_Base.Lbl_LegOI1.Text, COLOR_RGB(93), ZOOM_OI, True)
            For k = k1 To k2
                .AddDataPoint(k, Y_GRAF_OI_C(k))
            Next
            Nuova_Serie(F_Base.Graf_OI, F_Base.Lbl_LegOI2.Text, COLOR_RGB(92), ZOOM_OI, True)
            For k = k1 To k2
                .AddDataPoint(k + 0.5, Y_GRAF_OI_P(k))
            Next
            .RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        Storico del sottostante: chiusure, finestra di Hsc_Stor e Trk_StorSot
    '*****************************************************************************
    Public Sub Grafico_Sottostante()
        Dim i, r_rec, n As Integer
        Dim y1, y2 As Double

        With F_Base
            ' STOR_IND rows run from the newest (1) to the oldest (1000); Hsc_Stor (0..750) at its
            ' right end shows the newest 250 rows, Trk_StorSot shortens them to 125 or 62
            n = 250 \ CInt(2 ^ .Trk_StorSot.Value)
            r_rec = 1 + .Hsc_Stor.Maximum - .Hsc_Stor.Value

            ReDim X_GRAF_STOR(n), S_CLOSE(n)
            For i = 1 To n
                X_GRAF_STOR(i) = STOR_IND(r_rec + n - i, 1)
                S_CLOSE(i) = Val(STOR_IND(r_rec + n - i, 5))
            Next
            y1 = S_CLOSE(1)
            y2 = S_CLOSE(1)
            For i = 2 To n
                If S_CLOSE(i) < y1 Then y1 = S_CLOSE(i)
                If S_CLOSE(i) > y2 Then y2 = S_CLOSE(i)
            Next

            .Graf_Sott.Reset()
            .Graf_Sott.NewGraph(SOT_DESC, 0, 0, y1 - (y2 - y1) * 0.05, y2 + (y2 - y1) * 0.05)
            Nuova_Serie(.Graf_Sott, SOT_DESC, COLOR_RGB(84), ZOOM_SOTT)
            For i = 1 To n
                .Graf_Sott.AddDataPoint(i - 1, S_CLOSE(i))
            Next
            .Graf_Sott.RefreshCurrentGraph()
        End With
    End Sub

    '*****************************************************************************
    '        OI dei future: future della scadenza e totale, finestra di Hsc_OIFut
    '*****************************************************************************
    Public Sub Grafico_OI_Future(ByVal N_SCAD As Integer)
        Dim F(,,) As Object = Matrice_Fut(N_SCAD)
        Dim i, gg, gg_rec, n As Integer

        With F_Base
            Finestra_GG(.Hsc_OIFut, F(0, 0, 2), gg_rec, n)
            ' future 1 of the expiry file, slot 5 the sum of futures 1-4 (Calcola_Somma_OI_Future)
            ReDim X_GRAF_OIFUT(n), Y_GRAF_OIFUT_SCAD(n), Y_GRAF_OIFUT_TOT(n)
            For i = 1 To n
                gg = gg_rec + n - i
                X_GRAF_OIFUT(i) = F(gg, 1, 0)
                Y_GRAF_OIFUT_SCAD(i) = F(gg, 1, 3)
                Y_GRAF_OIFUT_TOT(i) = F(gg, 5, 3)
            Next

            If n > 0 Then
                .Lbl_LegOIFut1.Text = "OI Future " & F(gg_rec, 1, 1)
                .Lbl_OiFutD1.Text = "Dal " & X_GRAF_OIFUT(1)
                .Lbl_OiFutD2.Text = "Al " & X_GRAF_OIFUT(n)
            End If

            ' the total's bars behind, the expiry future's (a part of it) in front at the same x
            .Graf_FutOI.Reset()
            .Graf_FutOI.NewGraph("OI Future", 0, 0, 0, 0)
            Nuova_Serie(.Graf_FutOI, .Lbl_LegOIFut2.Text, COLOR_RGB(94), ZOOM_OIFUT, True)
            For i = 1 To n
                .Graf_FutOI.AddDataPoint(i - 1, Y_GRAF_OIFUT_TOT(i))
            Next
            Nuova_Serie(.Graf_FutOI, .Lbl_LegOIFut1.Text, COLOR_RGB(95), ZOOM_OIFUT, True)
            For i = 1 To n
                .Graf_FutOI.AddDataPoint(i - 1, Y_GRAF_OIFUT_SCAD(i))
            Next
            .Graf_FutOI.RefreshCurrentGraph()
        End With
    End Sub

End Module
