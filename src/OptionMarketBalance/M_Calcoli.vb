Module M_Calcoli

    ''' <summary>
    ''' This fills VOLA_POND_C, VOLA_POND_P, RATIO_PC_VOLA_POND and DATA_RATIO_POND for one expiry.
    ''' Each day gets one OI-weighted call and put volatility and their ratio, optionally preceded
    ''' by the O_ANTn observation.
    ''' </summary>
    Public Sub Calcola_Ratio_PC_Volatilità_Ponderata_e_Popola_Msf(ByVal N_SCAD As Integer)

        Dim i, j, c, r As Integer
        Dim flag_cond_vol As Boolean

        Dim data_att_ant(0) As String
        Dim temp_data_att_ant As String
        Dim temp(), temp_vol_c(), temp_vol_p(), temp_vol_imp_p() As Double

        '1.1 VARIABILI PER OI REL VOLATILITA PONDERATA
        Dim matr_vola_f_p_a(0, 0) As Double
        Dim matr_vola_f_v_a(0, 0) As Double
        Dim matr_vol_imp_p(0, 0) As Double
        Dim matr_vol_imp_c(0, 0) As Double

        ReDim temp(0)
        ReDim temp_vol_c(0)
        temp_data_att_ant = ""
        ReDim temp_vol_p(0)
        ReDim temp_vol_imp_p(0)

        ' flag_cond_vol decides whether the O_ANTn observation gets its own leading slot in the
        ' output arrays. It becomes True only when O_ANTn(1,0,1) differs from vbEmpty and none of
        ' its columns 3 to 6 carries the −1 missing-data marker, which sits on strike 1.
        flag_cond_vol = False
        Select Case N_SCAD
            Case 1
                If M_Variabili.O_ANT1(1, 0, 1) <> vbEmpty _
                    And M_Variabili.O_ANT1(1, 1, 3) <> -1 _
                    And M_Variabili.O_ANT1(1, 1, 4) <> -1 _
                    And M_Variabili.O_ANT1(1, 1, 5) <> -1 _
                    And M_Variabili.O_ANT1(1, 1, 6) <> -1 Then
                    flag_cond_vol = True
                End If
            Case 2
                If M_Variabili.O_ANT2(1, 0, 1) <> vbEmpty _
                    And M_Variabili.O_ANT2(1, 1, 3) <> -1 _
                    And M_Variabili.O_ANT2(1, 1, 4) <> -1 _
                    And M_Variabili.O_ANT2(1, 1, 5) <> -1 _
                    And M_Variabili.O_ANT2(1, 1, 6) <> -1 Then
                    flag_cond_vol = True
                End If
            Case 3
                If M_Variabili.O_ANT3(1, 0, 1) <> vbEmpty _
                    And M_Variabili.O_ANT3(1, 1, 3) <> -1 _
                    And M_Variabili.O_ANT3(1, 1, 4) <> -1 _
                    And M_Variabili.O_ANT3(1, 1, 5) <> -1 _
                    And M_Variabili.O_ANT3(1, 1, 6) <> -1 Then
                    flag_cond_vol = True
                End If
            Case 4
                If M_Variabili.O_ANT4(1, 0, 1) <> vbEmpty _
                    And M_Variabili.O_ANT4(1, 1, 3) <> -1 _
                    And M_Variabili.O_ANT4(1, 1, 4) <> -1 _
                    And M_Variabili.O_ANT4(1, 1, 5) <> -1 _
                    And M_Variabili.O_ANT4(1, 1, 6) <> -1 Then
                    flag_cond_vol = True
                End If
        End Select

        Select Case N_SCAD
            Case 1
                'B. AZZERA ARRAY PER I CICLI
                c = M_Variabili.O_SC1(0, 0, 2) 'solo il numero di strike è utile da raccogliere, perche n date sono raccolte differentemente
                ' Cell (0,0,2) holds the length of the first index and (0,0,4) the length of the
                ' second. Row (j,0,…) carries the date in column 1, and rows (j,1…r,…) carry the
                ' values. The other cases and methods read the same layout.
                r = M_Variabili.O_SC1(0, 0, 4)
                ReDim data_att_ant(c)
                ' These arrays are rebuilt on every call, so no data from a previous expiry
                ' survives. Index 0 of each dimension is left unused.
                ReDim matr_vola_f_p_a(c, r), matr_vola_f_v_a(c, r), matr_vol_imp_c(c, r), matr_vol_imp_p(c, r)
                ReDim temp(r), temp_vol_c(r), temp_vol_p(r), temp_vol_imp_p(r)

                For j = 1 To c
                    'C RACCOLTA DATE
                    data_att_ant(j) = M_Variabili.O_SC1(j, 0, 1) 'data attuale

                    temp_data_att_ant = M_Variabili.O_ANT1(1, 0, 1) 'PROV = dates

                    For i = 1 To r

                        matr_vola_f_p_a(j, i) = M_Variabili.O_SC1(j, i, 3)          'PROV = Volatilità futures
                        matr_vola_f_v_a(j, i) = M_Variabili.O_SC1(j, i, 4)          'PROV = Volatilità futures
                        matr_vol_imp_c(j, i) = M_Variabili.O_SC1(j, i, 5)           'PROV = Volatilità implicita
                        matr_vol_imp_p(j, i) = M_Variabili.O_SC1(j, i, 6)           'PROV = Volatilità implicita

                        'C RACCOLTA DATE
                        If flag_cond_vol = True Then
                            temp(i) = M_Variabili.O_ANT1(1, i, 3)
                            temp_vol_c(i) = M_Variabili.O_ANT1(1, i, 4)
                            temp_vol_p(i) = M_Variabili.O_ANT1(1, i, 5)
                            temp_vol_imp_p(i) = M_Variabili.O_ANT1(1, i, 6)
                        End If

                    Next

                Next


            Case 2
                'B. AZZERA ARRAY PER I CICLI
                c = M_Variabili.O_SC2(0, 0, 2)
                r = M_Variabili.O_SC2(0, 0, 4)
                ReDim data_att_ant(c)
                ReDim matr_vola_f_p_a(c, r), matr_vola_f_v_a(c, r), matr_vol_imp_c(c, r), matr_vol_imp_p(c, r)
                ReDim temp(r), temp_vol_c(r), temp_vol_p(r), temp_vol_imp_p(r)

                For j = 1 To c
                    'D RACCOLTA DATE
                    data_att_ant(j) = M_Variabili.O_SC2(j, 0, 1) 'data attuale

                    temp_data_att_ant = M_Variabili.O_ANT2(1, 0, 1) 'PROV = dates

                    For i = 1 To r

                        matr_vola_f_p_a(j, i) = M_Variabili.O_SC2(j, i, 3)          'PROV = Volatilità futures
                        matr_vola_f_v_a(j, i) = M_Variabili.O_SC2(j, i, 4)          'PROV = Volatilità futures
                        matr_vol_imp_c(j, i) = M_Variabili.O_SC2(j, i, 5)           'PROV = Volatilità implicita
                        matr_vol_imp_p(j, i) = M_Variabili.O_SC2(j, i, 6)           'PROV = Volatilità implicita

                        'E RACCOLTA DATE
                        If flag_cond_vol = True Then
                            temp(i) = M_Variabili.O_ANT2(1, i, 3)
                            temp_vol_c(i) = M_Variabili.O_ANT2(1, i, 4)
                            temp_vol_p(i) = M_Variabili.O_ANT2(1, i, 5)
                            temp_vol_imp_p(i) = M_Variabili.O_ANT2(1, i, 6)
                        End If

                    Next


                Next

            Case 3
                'A Calcola Open Interest e volumi e popola misuratore con date
                'B. AZZERA ARRAY PER I CICLI
                c = M_Variabili.O_SC3(0, 0, 2) : r = M_Variabili.O_SC3(0, 0, 4)
                ReDim data_att_ant(c)
                ReDim matr_vola_f_p_a(c, r), matr_vola_f_v_a(c, r), matr_vol_imp_c(c, r), matr_vol_imp_p(c, r)
                ReDim temp(r), temp_vol_c(r), temp_vol_p(r), temp_vol_imp_p(r)

                For j = 1 To c
                    'F RACCOLTA DATE
                    data_att_ant(j) = M_Variabili.O_SC3(j, 0, 1) 'data attuale

                    temp_data_att_ant = M_Variabili.O_ANT3(1, 0, 1) 'PROV = dates

                    For i = 1 To r

                        matr_vola_f_p_a(j, i) = M_Variabili.O_SC3(j, i, 3)          'PROV = Volatilità futures
                        matr_vola_f_v_a(j, i) = M_Variabili.O_SC3(j, i, 4)          'PROV = Volatilità futures
                        matr_vol_imp_c(j, i) = M_Variabili.O_SC3(j, i, 5)           'PROV = Volatilità implicita
                        matr_vol_imp_p(j, i) = M_Variabili.O_SC3(j, i, 6)           'PROV = Volatilità implicita

                        'G RACCOLTA DATE
                        If flag_cond_vol = True Then
                            temp(i) = M_Variabili.O_ANT3(1, i, 3)
                            temp_vol_c(i) = M_Variabili.O_ANT3(1, i, 4)
                            temp_vol_p(i) = M_Variabili.O_ANT3(1, i, 5)
                            temp_vol_imp_p(i) = M_Variabili.O_ANT3(1, i, 6)
                        End If

                    Next


                Next

            Case 4
                'A Calcola Open Interest e volumi e popola misuratore con date
                'B. AZZERA ARRAY PER I CICLI
                c = M_Variabili.O_SC4(0, 0, 2) : r = M_Variabili.O_SC4(0, 0, 4)
                ReDim data_att_ant(c)
                ReDim matr_vola_f_p_a(c, r), matr_vola_f_v_a(c, r), matr_vol_imp_c(c, r), matr_vol_imp_p(c, r)
                ReDim temp(r), temp_vol_c(r), temp_vol_p(r), temp_vol_imp_p(r)

                For j = 1 To c
                    'H RACCOLTA DATE
                    data_att_ant(j) = M_Variabili.O_SC4(j, 0, 1) 'data attuale

                    temp_data_att_ant = M_Variabili.O_ANT4(1, 0, 1) 'PROV = dates

                    For i = 1 To r

                        matr_vola_f_p_a(j, i) = M_Variabili.O_SC4(j, i, 3)          'PROV = Volatilità futures
                        matr_vola_f_v_a(j, i) = M_Variabili.O_SC4(j, i, 4)          'PROV = Volatilità futures
                        matr_vol_imp_c(j, i) = M_Variabili.O_SC4(j, i, 5)           'PROV = Volatilità implicita
                        matr_vol_imp_p(j, i) = M_Variabili.O_SC4(j, i, 6)           'PROV = Volatilità implicita

                        'I RACCOLTA DATE
                        If flag_cond_vol = True Then
                            temp(i) = M_Variabili.O_ANT4(1, i, 3)
                            temp_vol_c(i) = M_Variabili.O_ANT4(1, i, 4)
                            temp_vol_p(i) = M_Variabili.O_ANT4(1, i, 5)
                            temp_vol_imp_p(i) = M_Variabili.O_ANT4(1, i, 6)
                        End If

                    Next

                Next

        End Select

        ' j is reused as a 0/1 offset. When flag_cond_vol is True, the O_ANTn observation takes
        ' slot 1 and the c days move up by one.
        If flag_cond_vol = True Then j = 1 Else j = 0
        ReDim M_Variabili.VOLA_POND_C(c + j), M_Variabili.VOLA_POND_P(c + j) 'contiene le volatilitàper ogni scadenza e ogni strike pesata per l'oi
        ReDim M_Variabili.RATIO_PC_VOLA_POND(c + j)

        ReDim M_Variabili.DATA_RATIO_POND(c + j) '3.4 DATE RELATIVE
        ' Slot 0 of DATA_RATIO_POND holds the entry count. For example, 5 days plus the previous
        ' observation stores 6, and the values sit in slots 1 to 6.
        M_Variabili.DATA_RATIO_POND(0) = c + j

        ' indice_inc_c is the next output slot to write and starts at 1 because slot 0 is
        ' reserved.
        Dim indice_inc_c As Integer 'contatore acceleratorio

        Dim somma_temp, somma_temp_vol, temp_parz, temp_parz_vol As Double

        indice_inc_c = 1
        ' The j = 0 pass writes a slot only when flag_cond_vol is True. Pass j ≥ 1 writes day j
        ' into slot j + offset, because indice_inc_c advances only when something is written.
        For j = 0 To c

            ' The sums are per day and must restart at 0 before each day's weights are added.
            somma_temp = 0
            somma_temp_vol = 0
            If j = 0 Then
                If flag_cond_vol = True Then
                    For i = 1 To r
                        somma_temp = somma_temp + temp(i)
                        somma_temp_vol = somma_temp_vol + temp_vol_c(i)
                    Next

                    For i = 1 To r

                        temp_parz = 0
                        temp_parz_vol = 0
                        ' This is an OI-weighted average. Weights 100 and 300 with volatilities 20
                        ' and 30 give 0.25 × 20 + 0.75 × 30 = 27.5.
                        temp_parz = ((temp(i) / somma_temp) * temp_vol_p(i))
                        temp_parz_vol = ((temp_vol_c(i) / somma_temp_vol) * temp_vol_imp_p(i))

                        M_Variabili.VOLA_POND_C(indice_inc_c) = M_Variabili.VOLA_POND_C(indice_inc_c) + temp_parz
                        M_Variabili.VOLA_POND_P(indice_inc_c) = M_Variabili.VOLA_POND_P(indice_inc_c) + temp_parz_vol

                    Next

                    ' This is Double division, so a zero call volatility gives Infinity, or NaN
                    ' when both are 0, instead of an exception. The date string below needs at
                    ' least six characters, or Substring throws. "010203" becomes "01/02/03".
                    M_Variabili.RATIO_PC_VOLA_POND(indice_inc_c) = M_Variabili.VOLA_POND_P(indice_inc_c) / M_Variabili.VOLA_POND_C(indice_inc_c) 'il ratio pc = put/call

                    '3.4 DATE RELATIVE
                    M_Variabili.DATA_RATIO_POND(indice_inc_c) = temp_data_att_ant.Substring(0, 2) & "/" & temp_data_att_ant.Substring(2, 2) & "/" & temp_data_att_ant.Substring(4, 2)

                    indice_inc_c += 1

                End If

            Else
                ' In both branches column 3 weights column 5 into VOLA_POND_C, and column 4
                ' weights column 6 into VOLA_POND_P. The two branches must keep this pairing, or
                ' the leading slot stops being comparable with the daily ones.
                For i = 1 To r
                    somma_temp = somma_temp + matr_vola_f_p_a(j, i)
                    somma_temp_vol = somma_temp_vol + matr_vola_f_v_a(j, i)
                Next

                For i = 1 To r

                    temp_parz = 0
                    temp_parz_vol = 0
                    temp_parz = matr_vola_f_p_a(j, i) / somma_temp * matr_vol_imp_c(j, i)
                    temp_parz_vol = matr_vola_f_v_a(j, i) / somma_temp_vol * matr_vol_imp_p(j, i)

                    M_Variabili.VOLA_POND_C(indice_inc_c) = M_Variabili.VOLA_POND_C(indice_inc_c) + temp_parz
                    M_Variabili.VOLA_POND_P(indice_inc_c) = M_Variabili.VOLA_POND_P(indice_inc_c) + temp_parz_vol

                Next

                ' Same ratio as the leading slot. A day whose weights sum to 0 yields NaN in both
                ' averages, and so NaN here.
                M_Variabili.RATIO_PC_VOLA_POND(indice_inc_c) = M_Variabili.VOLA_POND_P(indice_inc_c) / M_Variabili.VOLA_POND_C(indice_inc_c)

                '3.4 DATE RELATIVE
                M_Variabili.DATA_RATIO_POND(indice_inc_c) = data_att_ant(j)

                indice_inc_c += 1

            End If

        Next


    End Sub

    ''' <summary>
    ''' N_SCAD has no declared type and is matched as a value. Anything other than 1 to 4 leaves
    ''' num_int_strike at 0, so every array has one slot and no loop runs.
    ''' </summary>
    Public Sub Calcola_Differenza_OI_e_Popola_Msf(ByVal N_SCAD)

        Dim i, k, s, sp As Integer
        Dim num_int_strike As Integer
        Dim flag_oi_pre_applicato As Boolean

        Select Case N_SCAD
            Case 1
                num_int_strike = M_Variabili.O_SC1(0, 0, 4)
            Case 2
                num_int_strike = M_Variabili.O_SC2(0, 0, 4)
            Case 3
                num_int_strike = M_Variabili.O_SC3(0, 0, 4)
            Case 4
                num_int_strike = M_Variabili.O_SC4(0, 0, 4)
            Case Else
        End Select

        'A Calcola Open Interest e volumi e popola misuratore con date
        'B. AZZERA ARRAY PER I CICLI
        ReDim M_Variabili.DIFF_OI_C(num_int_strike), M_Variabili.DIFF_OI_P(num_int_strike), M_Variabili.SOMMA_VOL_C(num_int_strike), M_Variabili.SOMMA_VOL_P(num_int_strike)

        ' The ReDim above zeroes the SOMMA_VOL arrays, so the sums below start at 0 on every call
        ' instead of adding to earlier results.
        Select Case N_SCAD
            Case 1
                For i = 1 To num_int_strike
                    ' Columns 1 and 2 hold call and put OI. The change is the GG_SUP_ATT day minus
                    ' the GG_INF_ATT day, so 1200 against 1000 gives +200.
                    M_Variabili.DIFF_OI_C(i) = M_Variabili.O_SC1(M_Variabili.GG_SUP_ATT, i, 1) - M_Variabili.O_SC1(M_Variabili.GG_INF_ATT, i, 1)
                    M_Variabili.DIFF_OI_P(i) = M_Variabili.O_SC1(M_Variabili.GG_SUP_ATT, i, 2) - M_Variabili.O_SC1(M_Variabili.GG_INF_ATT, i, 2)
                Next

                'C CONDIZIONE DI FLAG SUL VOLUME GIORNALIERO NEGATIVO
                'C.1 FLAG
                flag_oi_pre_applicato = True
                ' The range excludes GG_INF_ATT itself. SUP 2 and INF 5 cover days 2, 3 and 4. If
                ' GG_SUP_ATT ≥ GG_INF_ATT the loop is empty, the flag stays True and the sums stay
                ' 0. Only strike 1 is tested for the −1 marker.
                For k = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                    If M_Variabili.O_SC1(k, 1, 3) = -1 Then flag_oi_pre_applicato = False
                    If M_Variabili.O_SC1(k, 1, 4) = -1 Then flag_oi_pre_applicato = False
                Next
                If flag_oi_pre_applicato = False Then
                    ' The −1 marker goes into slot 1 only, and slots 2 onward stay 0 from the
                    ' ReDim. Readers must test slot 1 before using any sum.
                    M_Variabili.SOMMA_VOL_C(1) = -1
                    M_Variabili.SOMMA_VOL_P(1) = -1
                Else
                    For i = 1 To num_int_strike
                        For s = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                            M_Variabili.SOMMA_VOL_C(i) = M_Variabili.SOMMA_VOL_C(i) + M_Variabili.O_SC1(s, i, 3)
                            M_Variabili.SOMMA_VOL_P(i) = M_Variabili.SOMMA_VOL_P(i) + M_Variabili.O_SC1(s, i, 4)
                        Next
                    Next
                End If

            Case 2
                For i = 1 To num_int_strike
                    M_Variabili.DIFF_OI_C(i) = M_Variabili.O_SC2(M_Variabili.GG_SUP_ATT, i, 1) - M_Variabili.O_SC2(M_Variabili.GG_INF_ATT, i, 1)
                    M_Variabili.DIFF_OI_P(i) = M_Variabili.O_SC2(M_Variabili.GG_SUP_ATT, i, 2) - M_Variabili.O_SC2(M_Variabili.GG_INF_ATT, i, 2)
                Next

                'C CONDIZIONE DI FLAG SUL VOLUME GIORNALIERO NEGATIVO
                'C.1 FLAG
                flag_oi_pre_applicato = True
                For sp = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                    If M_Variabili.O_SC2(sp, 1, 3) = -1 Then flag_oi_pre_applicato = False
                    If M_Variabili.O_SC2(sp, 1, 4) = -1 Then flag_oi_pre_applicato = False
                Next
                If flag_oi_pre_applicato = False Then
                    M_Variabili.SOMMA_VOL_C(1) = -1
                    M_Variabili.SOMMA_VOL_P(1) = -1
                Else
                    For i = 1 To num_int_strike
                        For sp = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                            M_Variabili.SOMMA_VOL_C(i) = M_Variabili.SOMMA_VOL_C(i) + M_Variabili.O_SC2(sp, i, 3)
                            M_Variabili.SOMMA_VOL_P(i) = M_Variabili.SOMMA_VOL_P(i) + M_Variabili.O_SC2(sp, i, 4)
                        Next
                    Next
                End If

            Case 3
                For i = 1 To num_int_strike
                    M_Variabili.DIFF_OI_C(i) = M_Variabili.O_SC3(M_Variabili.GG_SUP_ATT, i, 1) - M_Variabili.O_SC3(M_Variabili.GG_INF_ATT, i, 1)
                    M_Variabili.DIFF_OI_P(i) = M_Variabili.O_SC3(M_Variabili.GG_SUP_ATT, i, 2) - M_Variabili.O_SC3(M_Variabili.GG_INF_ATT, i, 2)
                Next

                'D CONDIZIONE DI FLAG SUL VOLUME GIORNALIERO NEGATIVO
                'D.1 FLAG
                flag_oi_pre_applicato = True

                For sp = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                    If M_Variabili.O_SC3(sp, 1, 3) = -1 Then flag_oi_pre_applicato = False
                    If M_Variabili.O_SC3(sp, 1, 4) = -1 Then flag_oi_pre_applicato = False
                Next

                If flag_oi_pre_applicato = False Then
                    M_Variabili.SOMMA_VOL_C(1) = -1
                    M_Variabili.SOMMA_VOL_P(1) = -1

                Else
                    For i = 1 To num_int_strike
                        For sp = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                            M_Variabili.SOMMA_VOL_C(i) = M_Variabili.SOMMA_VOL_C(i) + M_Variabili.O_SC3(sp, i, 3)
                            M_Variabili.SOMMA_VOL_P(i) = M_Variabili.SOMMA_VOL_P(i) + M_Variabili.O_SC3(sp, i, 4)
                        Next
                    Next
                End If

            Case 4
                'A Calcola Open Interest e volumi e popola misuratore con date
                'B. AZZERA ARRAY PER I CICLI
                For i = 1 To num_int_strike
                    M_Variabili.DIFF_OI_C(i) = M_Variabili.O_SC4(M_Variabili.GG_SUP_ATT, i, 1) - M_Variabili.O_SC4(M_Variabili.GG_INF_ATT, i, 1)
                    M_Variabili.DIFF_OI_P(i) = M_Variabili.O_SC4(M_Variabili.GG_SUP_ATT, i, 2) - M_Variabili.O_SC4(M_Variabili.GG_INF_ATT, i, 2)
                Next

                'F CONDIZIONE DI FLAG SUL VOLUME GIORNALIERO NEGATIVO
                'F.1 FLAG
                flag_oi_pre_applicato = True
                For sp = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                    If M_Variabili.O_SC4(sp, 1, 3) = -1 Then flag_oi_pre_applicato = False
                    If M_Variabili.O_SC4(sp, 1, 4) = -1 Then flag_oi_pre_applicato = False
                Next
                If flag_oi_pre_applicato = False Then
                    M_Variabili.SOMMA_VOL_C(1) = -1
                    M_Variabili.SOMMA_VOL_P(1) = -1
                Else
                    For i = 1 To num_int_strike
                        For sp = M_Variabili.GG_SUP_ATT To M_Variabili.GG_INF_ATT - 1
                            M_Variabili.SOMMA_VOL_C(i) = M_Variabili.SOMMA_VOL_C(i) + M_Variabili.O_SC4(sp, i, 3)
                            M_Variabili.SOMMA_VOL_P(i) = M_Variabili.SOMMA_VOL_P(i) + M_Variabili.O_SC4(sp, i, 4)
                        Next
                    Next
                End If
        End Select


    End Sub

    Public Sub Calcola_Ratio_Put_Call_e_Popola_Msf(ByVal N_SCAD As Integer)

        Dim i, s As Integer
        Dim num_int_strike, n_date As Integer

        Select Case N_SCAD
            Case 1
                ' num_int_strike, from cell (0,0,4), bounds the second index, and n_date, from cell
                ' (0,0,2), bounds the first. Totals and ratios are therefore per first-index
                ' entry.
                num_int_strike = M_Variabili.O_SC1(0, 0, 4)
                n_date = M_Variabili.O_SC1(0, 0, 2)
            Case 2
                num_int_strike = M_Variabili.O_SC2(0, 0, 4)
                n_date = M_Variabili.O_SC2(0, 0, 2)
            Case 3
                num_int_strike = M_Variabili.O_SC3(0, 0, 4)
                n_date = M_Variabili.O_SC3(0, 0, 2)
            Case 4
                num_int_strike = M_Variabili.O_SC4(0, 0, 4)
                n_date = M_Variabili.O_SC4(0, 0, 2)
            Case Else
        End Select

        ' ReDim without Preserve zeroes the totals, so the += loops start from 0 each call and
        ' never accumulate across calls.
        ReDim M_Variabili.OI_OPZ_TOT_C(n_date), M_Variabili.OI_OPZ_TOT_P(n_date), M_Variabili.OI_RATIO_PC(n_date)
        ReDim M_Variabili.VOL_OPZ_TOT_C(n_date), M_Variabili.VOL_OPZ_TOT_P(n_date), M_Variabili.VOL_RATIO_PC(n_date)

        Select Case N_SCAD
            Case 1
                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.OI_OPZ_TOT_C(i) += M_Variabili.O_SC1(i, s, 1)
                        M_Variabili.OI_OPZ_TOT_P(i) += M_Variabili.O_SC1(i, s, 2)
                    Next
                    ' Put over call. A zero call total gives Infinity, or NaN when the put total
                    ' is also 0, with no exception.
                    M_Variabili.OI_RATIO_PC(i) = M_Variabili.OI_OPZ_TOT_P(i) / M_Variabili.OI_OPZ_TOT_C(i)
                Next

                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.VOL_OPZ_TOT_C(i) += M_Variabili.O_SC1(i, s, 3)
                        M_Variabili.VOL_OPZ_TOT_P(i) += M_Variabili.O_SC1(i, s, 4)
                    Next
                    M_Variabili.VOL_RATIO_PC(i) = M_Variabili.VOL_OPZ_TOT_P(i) / M_Variabili.VOL_OPZ_TOT_C(i)
                Next

            Case 2

                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.OI_OPZ_TOT_C(i) += M_Variabili.O_SC2(i, s, 1)
                        M_Variabili.OI_OPZ_TOT_P(i) += M_Variabili.O_SC2(i, s, 2)
                    Next
                    M_Variabili.OI_RATIO_PC(i) = M_Variabili.OI_OPZ_TOT_P(i) / M_Variabili.OI_OPZ_TOT_C(i)
                Next

                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.VOL_OPZ_TOT_C(i) += M_Variabili.O_SC2(i, s, 3)
                        M_Variabili.VOL_OPZ_TOT_P(i) += M_Variabili.O_SC2(i, s, 4)
                    Next
                    M_Variabili.VOL_RATIO_PC(i) = M_Variabili.VOL_OPZ_TOT_P(i) / M_Variabili.VOL_OPZ_TOT_C(i)
                Next

            Case 3

                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.OI_OPZ_TOT_C(i) += M_Variabili.O_SC3(i, s, 1)
                        M_Variabili.OI_OPZ_TOT_P(i) += M_Variabili.O_SC3(i, s, 2)
                    Next
                    M_Variabili.OI_RATIO_PC(i) = M_Variabili.OI_OPZ_TOT_P(i) / M_Variabili.OI_OPZ_TOT_C(i)
                Next

                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.VOL_OPZ_TOT_C(i) += M_Variabili.O_SC3(i, s, 3)
                        M_Variabili.VOL_OPZ_TOT_P(i) += M_Variabili.O_SC3(i, s, 4)
                    Next
                    M_Variabili.VOL_RATIO_PC(i) = M_Variabili.VOL_OPZ_TOT_P(i) / M_Variabili.VOL_OPZ_TOT_C(i)
                Next

            Case 4

                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.OI_OPZ_TOT_C(i) += M_Variabili.O_SC4(i, s, 1)
                        M_Variabili.OI_OPZ_TOT_P(i) += M_Variabili.O_SC4(i, s, 2)
                    Next
                    M_Variabili.OI_RATIO_PC(i) = M_Variabili.OI_OPZ_TOT_P(i) / M_Variabili.OI_OPZ_TOT_C(i)
                Next

                For i = 1 To n_date
                    For s = 1 To num_int_strike
                        M_Variabili.VOL_OPZ_TOT_C(i) += M_Variabili.O_SC4(i, s, 3)
                        M_Variabili.VOL_OPZ_TOT_P(i) += M_Variabili.O_SC4(i, s, 4)
                    Next
                    M_Variabili.VOL_RATIO_PC(i) = M_Variabili.VOL_OPZ_TOT_P(i) / M_Variabili.VOL_OPZ_TOT_C(i)
                Next

        End Select

    End Sub

    ''' <summary>
    ''' N_GG picks the single day, on the first index, whose call and put OI are spread across the
    ''' strikes.
    ''' </summary>
    Public Sub Calcola_Ripartizione_OI_e_Popola_Msf(ByVal N_SCAD As Integer, ByVal N_GG As Integer)

        Dim single_strike(0), ripartiz_parz_oi_p(0), ripartiz_parz_oi_C(0), ripartiz_oi_p(0), ripartiz_oi_C(0) As Double
        Dim somma_oi_call, somma_oi_put As Double
        Dim i, num_int_strike As Integer

        '4.13 Ripartizione OI
        'A Prende in input num_int_strike, ripartiz_parz_oi_P(), ripartiz_parz_oi_C()
        '  Calcola somma_oi_call, somma_oi_put ed infine: 
        'B Calcola ripartiz_oi_C() e ripartiz_oi_p() 

        Select Case N_SCAD
            Case 1
                num_int_strike = M_Variabili.O_SC1(0, 0, 4)

                ReDim single_strike(num_int_strike), ripartiz_parz_oi_C(num_int_strike), ripartiz_parz_oi_p(num_int_strike)
                'A.2 Prende dati dal bilancio di OI e li inserisce in un'array sul modello -creare un array di appoggio-
                For i = 1 To num_int_strike
                    single_strike(i) = M_Variabili.O_SC1(N_GG, i, 0)
                    ripartiz_parz_oi_C(i) = M_Variabili.O_SC1(N_GG, i, 1)
                    ripartiz_parz_oi_p(i) = M_Variabili.O_SC1(N_GG, i, 2)
                Next
            Case 2
                num_int_strike = M_Variabili.O_SC2(0, 0, 4)
                ReDim single_strike(num_int_strike), ripartiz_parz_oi_C(num_int_strike), ripartiz_parz_oi_p(num_int_strike)
                'A.2 Prende dati dal bilancio di OI e li inserisce in un'array sul modello -creare un array di appoggio-
                For i = 1 To num_int_strike
                    single_strike(i) = M_Variabili.O_SC2(N_GG, i, 0)
                    ripartiz_parz_oi_C(i) = M_Variabili.O_SC2(N_GG, i, 1)
                    ripartiz_parz_oi_p(i) = M_Variabili.O_SC2(N_GG, i, 2)
                Next
            Case 3
                num_int_strike = M_Variabili.O_SC3(0, 0, 4)
                ReDim single_strike(num_int_strike), ripartiz_parz_oi_C(num_int_strike), ripartiz_parz_oi_p(num_int_strike)
                'A.2 Prende dati dal bilancio di OI e li inserisce in un'array sul modello -creare un array di appoggio-
                For i = 1 To num_int_strike
                    single_strike(i) = M_Variabili.O_SC3(N_GG, i, 0)
                    ripartiz_parz_oi_C(i) = M_Variabili.O_SC3(N_GG, i, 1)
                    ripartiz_parz_oi_p(i) = M_Variabili.O_SC3(N_GG, i, 2)
                Next
            Case 4
                num_int_strike = M_Variabili.O_SC4(0, 0, 4)
                ReDim single_strike(num_int_strike), ripartiz_parz_oi_C(num_int_strike), ripartiz_parz_oi_p(num_int_strike)
                'A.2 Prende dati dal bilancio di OI e li inserisce in un'array sul modello -creare un array di appoggio-
                For i = 1 To num_int_strike
                    single_strike(i) = M_Variabili.O_SC4(N_GG, i, 0)
                    ripartiz_parz_oi_C(i) = M_Variabili.O_SC4(N_GG, i, 1)
                    ripartiz_parz_oi_p(i) = M_Variabili.O_SC4(N_GG, i, 2)
                Next
        End Select

        'La somma dei precedenti restituisce il totale di oi su tutti gli strike e put o call
        For i = 1 To num_int_strike
            ' These totals are locals and start at 0 on every call, so earlier expiries do not
            ' leak in.
            somma_oi_call += ripartiz_parz_oi_C(i)
            somma_oi_put += ripartiz_parz_oi_p(i)
        Next

        ReDim ripartiz_oi_C(num_int_strike), ripartiz_oi_p(num_int_strike)

        'Dividendo il parziale della call su tutto il totale ottengo il ripartimento percentuale e genero un'array_delle_ripartizioni_percentuali
        For i = 1 To num_int_strike
            ' Each value is a share of its own total, so call and put shares each add up to 1. A
            ' zero total gives NaN for every strike of that side.
            ripartiz_oi_C(i) = ripartiz_parz_oi_C(i) / somma_oi_call
            ripartiz_oi_p(i) = ripartiz_parz_oi_p(i) / somma_oi_put
        Next

        'Calolo della massa cumulata
        ReDim M_Variabili.RIPART_C(num_int_strike)
        ' This needs num_int_strike ≥ 1, or index 1 is out of range. The running total goes upward
        ' from the first strike: shares 0.2, 0.3, 0.5 give 0.2, 0.5, 1.0.
        M_Variabili.RIPART_C(1) = ripartiz_oi_C(1)
        For i = 2 To num_int_strike
            M_Variabili.RIPART_C(i) = M_Variabili.RIPART_C(i - 1) + ripartiz_oi_C(i)
        Next

        'Calolo della massa cumulata
        ReDim M_Variabili.RIPART_P(num_int_strike)
        Dim s As Integer
        ' The put total runs the other way, from strike i to the last. The same shares give 1.0,
        ' 0.8, 0.5. The work grows with the square of the strike count.
        For i = 1 To num_int_strike
            For s = i To num_int_strike
                M_Variabili.RIPART_P(i) += ripartiz_oi_p(s)
            Next
        Next


    End Sub

    ''' <summary>
    ''' DIFF_OI_C and DIFF_OI_P are read, not computed here. Calcola_Differenza_OI_e_Popola_Msf must
    ''' have run first for the same N_SCAD, so that both arrays reach index num_int_strike.
    ''' Otherwise the inner loop goes out of range. The GG_SUP_ATT parameter hides the module value
    ''' of the same name inside this method.
    ''' </summary>
    Public Sub Calcola_Option_Pain_e_Popola_Msf(ByVal N_SCAD As Integer, ByVal GG_SUP_ATT As Integer)

        'PER OGNI SINGOLO SINGOLO PREZZO DI CHIUSURA LA SOMMA DEGLI OI IN C O P
        Dim i, j, num_int_strike As Integer
        Dim prezzi(0) As Double
        Dim prec_sup(0), prec_inf(0) As Double
        Dim singolo_val As Double 'sarebbe l'elemento della matrice 3 righe per strike col valore


        Select Case N_SCAD
            Case 1

                'STRUTTURA GLOBALE VARIABILI

                'contenuto nell'osservazione I delle scadenze
                num_int_strike = M_Variabili.O_SC1(0, 0, 4)
                ReDim prezzi(num_int_strike), prec_sup(num_int_strike), prec_inf(num_int_strike)

                'AZIONI
                For i = 1 To num_int_strike
                    ' Strike prices come from day 1 only. Every day must list the same strikes in
                    ' the same order for DIFF_OI_C(j) to match prezzi(j).
                    prezzi(i) = M_Variabili.O_SC1(1, i, 0)  'RACCOLTA STRIKE
                    prec_sup(i) = M_Variabili.O_SC1(GG_SUP_ATT, i, 1)
                    prec_inf(i) = M_Variabili.O_SC1(GG_SUP_ATT, i, 2)
                Next

            Case 2

                'CONTENUTO NELL'OSSERVAZIONE SECONDA DELLE SCADENZE
                'STRUTTURA GLOBALE VARIABILI

                'CONTENUTO NELL'OSSERVAZIONE PRIMA DELLE SCADENZE
                num_int_strike = M_Variabili.O_SC2(0, 0, 4)

                'AZIONI
                ReDim prec_sup(num_int_strike), prec_inf(num_int_strike), prezzi(num_int_strike)
                For i = 1 To num_int_strike
                    prezzi(i) = M_Variabili.O_SC2(1, i, 0)  'RACCOLTA STRIKE
                    prec_sup(i) = M_Variabili.O_SC2(GG_SUP_ATT, i, 1)
                    prec_inf(i) = M_Variabili.O_SC2(GG_SUP_ATT, i, 2)
                Next

            Case 3

                'CONTENUTO NELL'OSSERVAZIONE SECONDA DELLE SCADENZE
                'STRUTTURA GLOBALE VARIABILI

                'CONTENUTO NELL'OSSERVAZIONE PRIMA DELLE SCADENZE
                num_int_strike = M_Variabili.O_SC3(0, 0, 4)

                'AZIONI
                ReDim prec_sup(num_int_strike), prec_inf(num_int_strike), prezzi(num_int_strike)
                For i = 1 To num_int_strike
                    prezzi(i) = M_Variabili.O_SC3(1, i, 0)  'RACCOLTA STRIKE
                    prec_sup(i) = M_Variabili.O_SC3(GG_SUP_ATT, i, 1)
                    prec_inf(i) = M_Variabili.O_SC3(GG_SUP_ATT, i, 2)
                Next

            Case 4

                'CONTENUTO NELL'OSSERVAZIONE SECONDA DELLE SCADENZE
                'STRUTTURA GLOBALE VARIABILI

                'CONTENUTO NELL'OSSERVAZIONE PRIMA DELLE SCADENZE
                num_int_strike = M_Variabili.O_SC4(0, 0, 4)

                'AZIONI
                ReDim prec_sup(num_int_strike), prec_inf(num_int_strike), prezzi(num_int_strike)
                For i = 1 To num_int_strike
                    prezzi(i) = M_Variabili.O_SC4(1, i, 0)  'RACCOLTA STRIKE
                    prec_sup(i) = M_Variabili.O_SC4(GG_SUP_ATT, i, 1)
                    prec_inf(i) = M_Variabili.O_SC4(GG_SUP_ATT, i, 2)
                Next

        End Select

        ' STRATEGIA is rebuilt with one slot per strike, and index 0 is unused.
        ReDim M_Variabili.STRATEGIA(num_int_strike)

        For i = 1 To num_int_strike

            singolo_val = 0
            For j = 1 To num_int_strike

                ' Option pain at candidate price prezzi(i): every call strike below it adds
                ' (distance × P_VAL_OP × DIFF_OI_C) and every put strike above it adds the same
                ' with DIFF_OI_P. Equal strikes add nothing. Example: strikes 100 and 110,
                ' DIFF_OI_C(1) = 5, P_VAL_OP = 1 gives (110 − 100) × 1 × 5 = 50 at i = 2.
                If prezzi(j) < prezzi(i) Then singolo_val += (prezzi(i) - prezzi(j)) * M_Variabili.P_VAL_OP * M_Variabili.DIFF_OI_C(j)
                If prezzi(j) > prezzi(i) Then singolo_val += (prezzi(j) - prezzi(i)) * M_Variabili.P_VAL_OP * M_Variabili.DIFF_OI_P(j)

            Next

            ' The sign is flipped, so the 50 in the example above is stored as −50.
            M_Variabili.STRATEGIA(i) = singolo_val * -1

        Next

    End Sub

    ''' <summary>
    ''' For every strike of all four expiries, slot 5 of the second index receives the strike from
    ''' slot 1 and the totals of slots 1 to 4 for columns 3 and 4. The strike count is read from
    ''' cell (0,0,2).
    ''' </summary>
    Public Sub Calcola_Somma_OI_Future()

        Dim i, j, s_st_f1, s_st_f2, s_st_f3, s_st_f4 As Integer

        'A Somma l'OI dalla terza alla sesta colonna per ogni strike e lo copia nella quinta colonna
        s_st_f1 = M_Variabili.F_SC1(0, 0, 2)
        For i = 1 To s_st_f1
            'Inserisce lo strike
            M_Variabili.F_SC1(i, 5, 0) = M_Variabili.F_SC1(i, 1, 0)
            ' The totals are cleared before summing so that a second call recomputes them instead
            ' of adding slots 1 to 4 again.
            M_Variabili.F_SC1(i, 5, 3) = 0
            M_Variabili.F_SC1(i, 5, 4) = 0
            For j = 1 To 4
                M_Variabili.F_SC1(i, 5, 3) = M_Variabili.F_SC1(i, 5, 3) + M_Variabili.F_SC1(i, j, 3)
                M_Variabili.F_SC1(i, 5, 4) = M_Variabili.F_SC1(i, 5, 4) + M_Variabili.F_SC1(i, j, 4)
            Next
        Next

        'A Somma l'OI dalla terza alla sesta colonna per ogni strike e lo copia nella quinta colonna
        s_st_f2 = M_Variabili.F_SC2(0, 0, 2)
        For i = 1 To s_st_f2
            'Inserisce lo strike
            M_Variabili.F_SC2(i, 5, 0) = M_Variabili.F_SC2(i, 1, 0)
            M_Variabili.F_SC2(i, 5, 3) = 0
            M_Variabili.F_SC2(i, 5, 4) = 0
            For j = 1 To 4
                M_Variabili.F_SC2(i, 5, 3) = M_Variabili.F_SC2(i, 5, 3) + M_Variabili.F_SC2(i, j, 3)
                M_Variabili.F_SC2(i, 5, 4) = M_Variabili.F_SC2(i, 5, 4) + M_Variabili.F_SC2(i, j, 4)
            Next
        Next

        'A Somma l'OI dalla terza alla sesta colonna per ogni strike e lo copia nella quinta colonna
        s_st_f3 = M_Variabili.F_SC3(0, 0, 2)
        For i = 1 To s_st_f3
            'Inserisce lo strike
            M_Variabili.F_SC3(i, 5, 0) = M_Variabili.F_SC3(i, 1, 0)
            M_Variabili.F_SC3(i, 5, 3) = 0
            M_Variabili.F_SC3(i, 5, 4) = 0
            For j = 1 To 4
                M_Variabili.F_SC3(i, 5, 3) = M_Variabili.F_SC3(i, 5, 3) + M_Variabili.F_SC3(i, j, 3)
                M_Variabili.F_SC3(i, 5, 4) = M_Variabili.F_SC3(i, 5, 4) + M_Variabili.F_SC3(i, j, 4)
            Next
        Next

        'A Somma l'OI dalla terza alla sesta colonna per ogni strike e lo copia nella quinta colonna
        s_st_f4 = M_Variabili.F_SC4(0, 0, 2)
        For i = 1 To s_st_f4
            'Inserisce lo strike
            M_Variabili.F_SC4(i, 5, 0) = M_Variabili.F_SC4(i, 1, 0)
            M_Variabili.F_SC4(i, 5, 3) = 0
            M_Variabili.F_SC4(i, 5, 4) = 0
            For j = 1 To 4
                M_Variabili.F_SC4(i, 5, 3) = M_Variabili.F_SC4(i, 5, 3) + M_Variabili.F_SC4(i, j, 3)
                M_Variabili.F_SC4(i, 5, 4) = M_Variabili.F_SC4(i, 5, 4) + M_Variabili.F_SC4(i, j, 4)
            Next
        Next

    End Sub

End Module
