' Manages the selection border and zoom state of nine chart panels on the main form. Each chart
' has a one-shot timer that, when it fires, either selects that chart or runs its zoom-in handler.
' Selecting stores a key in GRAF_ATT and draws a black border, after first repainting every border
' in M_Variabili.COLOR(0). Selection is blocked while any chart is zoomed, as detected from the
' ZOOM_* flags by Ctrl_se_Almeno_Un_Grafico_é_Grande, and Resetta_Zoom_Grafici clears those flags,
' redraws the zoomed charts and restores their zoom buttons. Other timers poll the socket module
' for connection status and incoming data.
Imports System.Drawing.Drawing2D
Imports AxecGraphOcx

Partial Public Class F_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws a 2-pixel black border around the panel of the chart named by GRAF_ATT, after erasing
    ''' any border left on the others.
    ''' </summary>
    Public Sub Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Dim Base As Integer, Altezza As Integer, Cx As Integer, Cy As Integer
        Dim RettOIFUT, RettOpzOI, RettDiffOI, RettSmile, RettPond, RettRipOI, RettStorOI As Pen, RettOIRatio As Pen, RettStrat As Pen

        ' Recomputes CTRL_GRAF_GRANDE from the current ZOOM_* flags so the check below never acts
        ' on a stale value.
        Ctrl_se_Almeno_Un_Grafico_é_Grande()

        ' While any chart is enlarged, no selection border is drawn. The exit comes before the
        ' reset, so borders already on screen are left as they are.
        If CTRL_GRAF_GRANDE = True Then Exit Sub

        ' Erasing all nine outlines first ensures only one black border is visible after this
        ' call.
        Call Resetta_Rettangoli_Selezione_Grafico_Attivo()

        ' Keys are the exact strings the tick handlers store in GRAF_ATT. Any other value matches
        ' no case, so the call ends with every border erased and none drawn.
        Select Case GRAF_ATT
            Case "OIFUT"
                RettOIFUT = New Pen(System.Drawing.Color.Black, 2)
                ' The rectangle sits one pixel outside the panel on each side. For example, a
                ' panel at Left 10, Top 20, 300 by 200 gives a rectangle at (9, 19) sized 302 by
                ' 202. It is drawn on the matching Frm_ surface through CreateGraphics, so it
                ' stays only until that surface is repainted.
                Cx = Pan_FutOI.Left - 1
                Cy = Pan_FutOI.Top - 1
                Base = Pan_FutOI.Width + 2
                Altezza = Pan_FutOI.Height + 2
                Frm_FutOI.CreateGraphics.DrawRectangle(RettOIFUT, Cx, Cy, Base, Altezza)

            Case "OIOPZ"
                RettOpzOI = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_OI.Left - 1
                Cy = Pan_OI.Top - 1
                Base = Pan_OI.Width + 2
                Altezza = Pan_OI.Height + 2
                Frm_OI.CreateGraphics.DrawRectangle(RettOpzOI, Cx, Cy, Base, Altezza)

            Case "DIFFOI"
                RettDiffOI = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_GrafDiffOI.Left - 1
                Cy = Pan_GrafDiffOI.Top - 1
                Base = Pan_GrafDiffOI.Width + 2
                Altezza = Pan_GrafDiffOI.Height + 2
                Frm_GrafDiffOI.CreateGraphics.DrawRectangle(RettDiffOI, Cx, Cy, Base, Altezza)

            Case "SMILE"
                RettSmile = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_GrafSmile.Left - 1
                Cy = Pan_GrafSmile.Top - 1
                Base = Pan_GrafSmile.Width + 2
                Altezza = Pan_GrafSmile.Height + 2
                Frm_GrafSmile.CreateGraphics.DrawRectangle(RettSmile, Cx, Cy, Base, Altezza)

            ' The "POND" key pairs panel Pan_GrafVolaPond with surface Frm_GrafRPCPond, so its
            ' names differ from those of the other cases.
            Case "POND"
                RettPond = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_GrafVolaPond.Left - 1
                Cy = Pan_GrafVolaPond.Top - 1
                Base = Pan_GrafVolaPond.Width + 2
                Altezza = Pan_GrafVolaPond.Height + 2
                Frm_GrafRPCPond.CreateGraphics.DrawRectangle(RettPond, Cx, Cy, Base, Altezza)

            Case "OIRATIO"
                RettOIRatio = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_GrafOIRatio.Left - 1
                Cy = Pan_GrafOIRatio.Top - 1
                Base = Pan_GrafOIRatio.Width + 2
                Altezza = Pan_GrafOIRatio.Height + 2
                Frm_OIRatio.CreateGraphics.DrawRectangle(RettOIRatio, Cx, Cy, Base, Altezza)

            Case "STRAT"
                RettStrat = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_Strat.Left - 1
                Cy = Pan_Strat.Top - 1
                Base = Pan_Strat.Width + 2
                Altezza = Pan_Strat.Height + 2
                Frm_Strat.CreateGraphics.DrawRectangle(RettStrat, Cx, Cy, Base, Altezza)

            Case "RIP"
                RettRipOI = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_RipartOI.Left - 1
                Cy = Pan_RipartOI.Top - 1
                Base = Pan_RipartOI.Width + 2
                Altezza = Pan_RipartOI.Height + 2
                Frm_RipartOI.CreateGraphics.DrawRectangle(RettRipOI, Cx, Cy, Base, Altezza)

            Case "STOR"
                RettStorOI = New Pen(System.Drawing.Color.Black, 2)
                Cx = Pan_GrafSott.Left - 1
                Cy = Pan_GrafSott.Top - 1
                Base = Pan_GrafSott.Width + 2
                Altezza = Pan_GrafSott.Height + 2
                Frm_GrafSott.CreateGraphics.DrawRectangle(RettStorOI, Cx, Cy, Base, Altezza)

        End Select

    End Sub

    ''' <summary>
    ''' Repaints the outline of all nine chart panels in the background colour, covering any
    ''' selection border left there.
    ''' </summary>
    Public Sub Resetta_Rettangoli_Selezione_Grafico_Attivo()
        Dim Base As Integer, Altezza As Integer, Cx As Integer, Cy As Integer
        ' M_Variabili.COLOR(0) is used as the erasing colour, so the border vanishes only if that
        ' entry matches what lies behind the outline.
        Dim Rett As Pen = New Pen(M_Variabili.COLOR(0), 2)

        ' The geometry must stay identical to the one in
        ' Disegna_Rettangoli_Selezione_Grafico_Attivo, or parts of the black border would survive
        ' the erase.
        Cx = Pan_FutOI.Left - 1
        Cy = Pan_FutOI.Top - 1
        Base = Pan_FutOI.Width + 2
        Altezza = Pan_FutOI.Height + 2
        Frm_FutOI.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_OI.Left - 1
        Cy = Pan_OI.Top - 1
        Base = Pan_OI.Width + 2
        Altezza = Pan_OI.Height + 2
        Frm_OI.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_GrafDiffOI.Left - 1
        Cy = Pan_GrafDiffOI.Top - 1
        Base = Pan_GrafDiffOI.Width + 2
        Altezza = Pan_GrafDiffOI.Height + 2
        Frm_GrafDiffOI.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_GrafSmile.Left - 1
        Cy = Pan_GrafSmile.Top - 1
        Base = Pan_GrafSmile.Width + 2
        Altezza = Pan_GrafSmile.Height + 2
        Frm_GrafSmile.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_GrafVolaPond.Left - 1
        Cy = Pan_GrafVolaPond.Top - 1
        Base = Pan_GrafVolaPond.Width + 2
        Altezza = Pan_GrafVolaPond.Height + 2
        Frm_GrafRPCPond.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_GrafOIRatio.Left - 1
        Cy = Pan_GrafOIRatio.Top - 1
        Base = Pan_GrafOIRatio.Width + 2
        Altezza = Pan_GrafOIRatio.Height + 2
        Frm_OIRatio.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_Strat.Left - 1
        Cy = Pan_Strat.Top - 1
        Base = Pan_Strat.Width + 2
        Altezza = Pan_Strat.Height + 2
        Frm_Strat.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_RipartOI.Left - 1
        Cy = Pan_RipartOI.Top - 1
        Base = Pan_RipartOI.Width + 2
        Altezza = Pan_RipartOI.Height + 2
        Frm_RipartOI.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

        Cx = Pan_GrafSott.Left - 1
        Cy = Pan_GrafSott.Top - 1
        Base = Pan_GrafSott.Width + 2
        Altezza = Pan_GrafSott.Height + 2
        Frm_GrafSott.CreateGraphics.DrawRectangle(Rett, Cx, Cy, Base, Altezza)

    End Sub

    ''' <summary>
    ''' Sets CTRL_GRAF_GRANDE to True when at least one of the nine ZOOM_* flags is True, and to
    ''' False otherwise.
    ''' </summary>
    Public Sub Ctrl_se_Almeno_Un_Grafico_é_Grande()

        ' Starting from False makes the result depend only on the current flags. Any single True
        ' flag then sets it, and the order of the checks does not matter.
        CTRL_GRAF_GRANDE = False

        If ZOOM_DIFFOI = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_OI = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_OIFUT = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_POND = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_RIPOI = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_SMILE = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_SOTT = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_STRAT = True Then CTRL_GRAF_GRANDE = True
        If ZOOM_OIRATIO = True Then CTRL_GRAF_GRANDE = True

    End Sub

    ''' <summary>
    ''' Returns every enlarged chart to normal size. Only charts whose ZOOM_* flag is True are
    ''' redrawn, so an unzoomed chart is not rebuilt.
    ''' </summary>
    Public Sub Resetta_Zoom_Grafici()

        If ZOOM_DIFFOI = True Then
            ' The flag is cleared before the chart routine runs, so any read of it during the
            ' redraw sees False.
            ZOOM_DIFFOI = False
            ' Redraws the chart for the current expiry in SCAD_ATT. Other charts below also take
            ' GG_SUP_ATT, GG_INF_ATT or SOT_ATT, matching what each drawing routine asks for.
            Call Grafico_Differenza_OI(SCAD_ATT)
            ' After the reset, zoom-in (ZP) is available again and zoom-out (ZM) is disabled, the
            ' same pairing used for every chart below.
            Cmd_DiffOIZP.Enabled = True
            Cmd_DiffOIZM.Enabled = False
        End If

        If ZOOM_OI = True Then
            ZOOM_OI = False
            Call Grafico_OI(SCAD_ATT, GG_SUP_ATT)
            Cmd_OIZP.Enabled = True
            Cmd_OIZM.Enabled = False
        End If

        If ZOOM_OIFUT = True Then
            ZOOM_OIFUT = False
            Call Grafico_OI_Future(SCAD_ATT)
            Cmd_FutOIZP.Enabled = True
            Cmd_FutOIZM.Enabled = False
        End If

        If ZOOM_OIRATIO = True Then
            ZOOM_OIRATIO = False
            Call Grafico_OI_Ratio_Put_Call(SCAD_ATT)
            Cmd_OIRatioZP.Enabled = True
            Cmd_OIRatioZM.Enabled = False
        End If

        If ZOOM_POND = True Then
            ZOOM_POND = False
            Call Grafico_Volatilita_Ponderata(SCAD_ATT)
            Cmd_VolaPondZP.Enabled = True
            Cmd_VolaPondZM.Enabled = False
        End If

        If ZOOM_RIPOI = True Then
            ZOOM_RIPOI = False
            Call Grafico_Ripartizione_OI(SCAD_ATT)
            Cmd_RipartOIZP.Enabled = True
            Cmd_RipartOIZM.Enabled = False
        End If

        If ZOOM_SMILE = True Then
            ZOOM_SMILE = False
            Call Grafico_Smile(SOT_ATT, SCAD_ATT, GG_INF_ATT, GG_SUP_ATT)
            Cmd_SmileZP.Enabled = True
            Cmd_SmileZM.Enabled = False
        End If

        If ZOOM_SOTT = True Then
            ZOOM_SOTT = False
            ' Unlike the others, the underlying chart's routine takes no arguments, so it does not
            ' depend on SCAD_ATT.
            Call Grafico_Sottostante()
            Cmd_SottZP.Enabled = True
            Cmd_SottZM.Enabled = False
        End If

        If ZOOM_STRAT = True Then
            ZOOM_STRAT = False
            Call Grafico_Strategia(SCAD_ATT, GG_SUP_ATT)
            Cmd_StratZP.Enabled = True
            Cmd_StratZM.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs once per start of Tmr_OIFut and decides between selecting the futures open-interest
    ''' chart and zooming it in, according to CLICK_OIFUT at the moment it fires.
    ''' </summary>
    Private Sub Timer_OIFUT_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_OIFut.Tick
        ' Disabling the timer makes each start produce exactly one tick.
        Tmr_OIFut.Enabled = False

        ' With the flag still False, the chart becomes the active one and gets the black border.
        If CLICK_OIFUT = False Then
            GRAF_ATT = "OIFUT"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            ' With the flag set, the zoom-in button handler runs directly, using the timer's
            ' sender and event arguments.
            Cmd_FutOIZP_Click(sender, e)
            ' Clears any selection border. The chart is now enlarged, and
            ' Disegna_Rettangoli_Selezione_Grafico_Attivo would refuse to draw one anyway.
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            ' The flag is cleared only after the zoom, so the next tick for this chart starts from
            ' the selection case.
            CLICK_OIFUT = False
        End If
    End Sub

    ''' <summary>
    ''' Same one-shot pattern as Timer_OIFUT_Tick, for the options open-interest chart, with key
    ''' "OIOPZ" and the Cmd_OIZP handler.
    ''' </summary>
    Private Sub Tmr_OIOpz_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_OIOpz.Tick
        Tmr_OIOpz.Enabled = False

        If CLICK_OIOPZ = False Then
            GRAF_ATT = "OIOPZ"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_OIZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_OIOPZ = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the smile chart, with key "SMILE" and flag CLICK_SMILE.
    ''' </summary>
    Private Sub Tmr_Smile_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Smile.Tick
        Tmr_Smile.Enabled = False

        If CLICK_SMILE = False Then
            GRAF_ATT = "SMILE"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_SmileZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_SMILE = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the open-interest difference chart, with key "DIFFOI".
    ''' </summary>
    Private Sub Tmr_DiffOI_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_DiffOI.Tick
        Tmr_DiffOI.Enabled = False

        If CLICK_DIFFOI = False Then
            GRAF_ATT = "DIFFOI"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_DiffOIZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_DIFFOI = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the weighted-volatility chart. Its key "POND" selects the Pan_GrafVolaPond
    ''' border.
    ''' </summary>
    Private Sub Tmr_Pond_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Pond.Tick
        Tmr_Pond.Enabled = False

        If CLICK_POND = False Then
            GRAF_ATT = "POND"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_VolaPondZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_POND = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the strategy chart, with key "STRAT".
    ''' </summary>
    Private Sub Tmr_Strat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Strat.Tick
        Tmr_Strat.Enabled = False

        If CLICK_STRAT = False Then
            GRAF_ATT = "STRAT"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_StratZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_STRAT = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the open-interest distribution chart, with key "RIP" and the Cmd_RipartOIZP
    ''' handler.
    ''' </summary>
    Private Sub Tmr_Rip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rip.Tick
        Tmr_Rip.Enabled = False

        If CLICK_RIP = False Then
            GRAF_ATT = "RIP"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_RipartOIZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_RIP = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the underlying chart. Its key "STOR" maps to Pan_GrafSott, and zooming goes
    ''' through Cmd_SottZP.
    ''' </summary>
    Private Sub Tmr_Stor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Stor.Tick
        Tmr_Stor.Enabled = False

        If CLICK_STOR = False Then
            GRAF_ATT = "STOR"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_SottZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_STOR = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the put/call open-interest ratio chart, with key "OIRATIO".
    ''' </summary>
    Private Sub Tmr_OIRatio_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_OIRatio.Tick
        Tmr_OIRatio.Enabled = False

        If CLICK_OIRATIO = False Then
            GRAF_ATT = "OIRATIO"
            Call Disegna_Rettangoli_Selezione_Grafico_Attivo()
        Else
            Cmd_OIRatioZP_Click(sender, e)
            Call Resetta_Rettangoli_Selezione_Grafico_Attivo()
            CLICK_OIRATIO = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Passes the link target to Process.Start, which lets the shell open it with its default
        ' handler.
        System.Diagnostics.Process.Start("www.tradingportal.example")
    End Sub

    ''' <summary>
    ''' On each tick, hands the update of the connection indicator to
    ''' M_Socket.Led_Connessione_Socket.
    ''' </summary>
    Private Sub Tmr_Connessione_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Connessione.Tick
        M_Socket.Led_Connessione_Socket()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button becomes checked and when it becomes unchecked, so
    ''' the ratio chart is rebuilt on either change.
    ''' </summary>
    Private Sub Rad_RatioOiVol1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_RatioOiVol1.CheckedChanged
        ' While BLOCCO_AVVIO is True the redraw is skipped, so setting the radio button then does
        ' not draw the chart.
        If Not BLOCCO_AVVIO Then Grafico_OI_Ratio_Put_Call(SCAD_ATT)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Polls the client socket on every tick. Incoming data is read through
    ''' M_Socket.Ricezione_ClientSock at the timer's interval rather than as it arrives.
    ''' </summary>
    Private Sub Tmr_Sock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Sock.Tick
        M_Socket.Ricezione_ClientSock()
    End Sub

End Class
