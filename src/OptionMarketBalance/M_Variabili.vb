''' <summary>
''' Module members are global: every form reads and writes the same copies, and they keep their
''' values for the whole run unless code resets them.
''' </summary>
Module M_Variabili

    Public PRIMA_AUTENTICAZIONE As Boolean

    '** CODICE UTENTE
    Public USERID As String
    Public PASSWORD As String
    Public PORTA_SERVER As String
    Public IP_SERVER As String
    Public RELASE As String
    ''' <summary>
    ''' Strings start as Nothing, not "", but VB's = operator treats Nothing as equal to "".
    ''' </summary>
    Public PSW_DOWNLOAD As String
    Public CD_ARCHIVI As String

    '** RIPORTA SU FRM1 CHE IL SERVER E' ONLINE - NON DI PEU' AVVIARE IL PROGRAMMA SE NON E' ONLINE
    Public ONLINE As Boolean
    ''' <summary>
    ''' Both flags start False until set.
    ''' </summary>
    Public BLOCCO_AVVIO As Boolean, BLOCCO_ESEC As Boolean

    '** NUMERO E DESCRIZIONE DELLE SOTTOSTANTI
    Public SOT_ATT As Integer, SOT_DESC As String
    Public SCAD_ATT As Integer

    '** INTERVALLI DI VISUALIZZAZIONE DELLE OPZIONI
    Public GG_INF_ATT As Integer, GG_SUP_ATT As Integer

    '** TIPO DI GRAFICO RICHIESTO
    Public GRAF_ATT As String

    '** DEICHIARAZIONE OPEN INTEREST - FUTURE 
    Public POI(100, 100, 6), O_SC1(100, 100, 7), O_SC2(100, 100, 7), O_SC3(100, 100, 7), O_SC4(100, 100, 7)
    ''' <summary>
    ''' Each index runs from 0 up to its bound, so POI_ANT holds 2 x 101 x 7 values. POI above ends
    ''' its last dimension at 6, while O_SC1 to O_SC4 end at 7, so loops over both need their own
    ''' limits.
    ''' </summary>
    Public POI_ANT(1, 100, 6), O_ANT1(1, 100, 6), O_ANT2(1, 100, 6), O_ANT3(1, 100, 6), O_ANT4(1, 100, 6)

    ''' <summary>
    ''' With no As clause these elements are Object, so numbers stored here are boxed. FUT holds 501
    ''' x 5 x 6 values.
    ''' </summary>
    Public FUT(500, 4, 5), F_SC1(500, 4, 5), F_SC2(500, 4, 5), F_SC3(500, 4, 5), F_SC4(500, 4, 5)
    Public STOR_IND(1, 1)

    '** VETTORI PER LE VOLATILITA' PONDERATE PER GG SCADENZA
    Public VOLA_POND_C() As Double, VOLA_POND_P() As Double
    ''' <summary>
    ''' Dynamic arrays stay Nothing until ReDim, so indexing or calling UBound on them before that
    ''' throws.
    ''' </summary>
    Public RATIO_PC_VOLA_POND() As Double, DATA_RATIO_POND() As String

    Public OI_OPZ_TOT_C() As Double, OI_OPZ_TOT_P() As Double, OI_RATIO_PC() As Double
    Public VOL_OPZ_TOT_C() As Double, VOL_OPZ_TOT_P() As Double, VOL_RATIO_PC() As Double

    '** DIFFERENZA TRA L'OI O CALL E PUT ALLA CHIUSURA DI GG. E CHIUSURA DEL GG. DI CONTRATTAZIONE
    Public DIFF_OI_C() As Integer, DIFF_OI_P() As Integer

    '** SOMMA DEI VOLUMI DI CALL E PUT PER OGNI STRIKE AL CHIUSO DEL GG DI CONTRATT.
    Public SOMMA_VOL_C() As Integer, SOMMA_VOL_P() As Integer, S_CLOSE() As Double

    '** RIPARTIZIONE STRIKE PIU' EVIDENZIATI
    Public RIPART_C() As Double, RIPART_P() As Double

    '** VARIABILI PER STRATEGIA IN BASE AL RAPPORTO CALL/PUT
    Public STRATEGIA() As Double

    '** DICHIARAZIONE VARIABILI PER I VETTORI DEI GRAFICI
    Public P_VAL_OP As Double

    '** VARIABILI PER LO ZOOM DEI VETTORI
    Public ZOOM_SMILE As Boolean, ZOOM_POND As Boolean, ZOOM_DIFFOI As Boolean
    Public ZOOM_OI As Boolean, ZOOM_OIFUT As Boolean, ZOOM_RIPOI As Boolean, ZOOM_SOTT As Boolean
    Public ZOOM_STRAT As Boolean, ZOOM_OIRATIO As Boolean

    '** PORTA SUL LABEL DEL GRAFICO PER IL VALORE DELL'ASSE X
    Public X_GRAF_SMILE() As Double
    Public X_GRAF_POND() As String, X_GRAF_DIFFOI() As Double, X_GRAF_SOMMAVOL() As Double
    Public X_GRAF_RIP() As Double, X_GRAF_OI() As Double, X_GRAF_STOR() As String
    Public X_GRAF_OIFUT() As String, X_GRAF_STRAT() As String, X_GRAF_OIRATIO() As String

    '** LEGENDA DEL GRAFICO
    Public PUNT_GRAF_SMILE As Integer, PUNT_GRAF_DIFFOI As Integer, PUNT_GRAF_RIPOI As Integer, PUNT_GRAF_OIOPZ As Integer
    Public PUNT_GRAF_STOR As Integer, PUNT_GRAF_OIFUT As Integer, PUNT_GRAF_POND As Integer, PUNT_GRAF_STRAT As Integer
    Public PUNT_GRAF_OIRATIO As Integer

    '** DICHIARAZIONE DELL'OI DELLE OPZIONI
    Public Y_GRAF_OI_C() As Double, Y_GRAF_OI_P() As Double
    Public Y_GRAF_DIFFOI_C() As Double, Y_GRAF_DIFFOI_P() As Double
    Public Y_GRAF_SOMMAVOL_C() As Double, Y_GRAF_SOMMAVOL_P() As Double
    Public Y_GRAF_SMILE_SUP() As Double, Y_GRAF_SMILE_INF() As Double, Y_GRAF_OIFUT_TOT() As Double, Y_GRAF_OIFUT_SCAD() As Double
    Public Y_GRAF_RATIO_POND() As Double
    Public Y_GRAF_POND_C() As Double, Y_GRAF_POND_P() As Double, Y_GRAF_RATIO_PC() As Double
    Public Y_GRAF_OI_TOT_SCAD_C() As Double, Y_GRAF_OI_TOT_SCAD_P() As Double

    '** COLORI PER IL GRAFICO SMILE PER LE POSIZIONI 
    Public COLOR(0) As System.Drawing.Color, COLOR_RGB(100) As Integer

    '** MESSAGGIO PROVENIENTE DAL SERVER
    Public MSG_SERVER(30) As String

    '** VARIABILI PER IL POSIZIONAMENTO DEI FORM
    Public POS_FRM(9, 2) As Integer

    '** DICHIARAZIONE NOME DEL FILE DELLE SCADENZE
    Public NOME_FILE_SCAD(8) As String

End Module
