''' <summary>
''' The program's start-up after a granted login, in a child process (Programs.In_Child): the
''' archives as the server's zip holds them, F_Login loaded, SOT_ATT and SOT_DESC as
''' Operazioni_di_Avvio1 sets them, then Operazioni_di_Avvio2 as COMM39 runs it.
''' </summary>
Public Class Avvio

    Public Shared ReadOnly Property Base As F_Base
        Get
            Return Global.OptionMarketBalance.My.MyProject.Forms.F_Base
        End Get
    End Property

    Public Shared ReadOnly Property Login As F_Login
        Get
            Return Global.OptionMarketBalance.My.MyProject.Forms.F_Login
        End Get
    End Property

    Public Shared ReadOnly Property Msg As F_Msg
        Get
            Return Global.OptionMarketBalance.My.MyProject.Forms.F_Msg
        End Get
    End Property

    Public Shared Sub Esegui()
        Archivi.Scrivi("FtseMib")
        Login.Show()
        SOT_ATT = 1
        SOT_DESC = "FtseMib"
        Operazioni_di_Avvio2()
    End Sub

    ''' <summary>The chart control's MouseMove at X, Y (data units), as the control raises it.</summary>
    Public Shared Sub Muovi(ByVal grafico As AxecGraphOcx.AxecGraph, ByVal x As Double, ByVal y As Double)
        Call New AxecGraphOcx.AxecGraphEventMulticaster(grafico).MouseMove(x, y)
    End Sub

    ''' <summary>A track bar moved by the user to VALUE (setting Value alone raises no Scroll).</summary>
    Public Shared Sub Scorri(ByVal barra As TrackBar, ByVal valore As Integer)
        barra.Value = valore
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(barra, {EventArgs.Empty})
    End Sub

End Class
