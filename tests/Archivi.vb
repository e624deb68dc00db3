''' <summary>
''' Makes the archives as the server's zip would hold them, in the Archivi folder beside the program,
''' for one underlying: 30 trading days (row 1 the newest, 15/12/26) of four expiries with five
''' strikes 30000 to 32000 step 500, and 1000 rows of history. Values follow simple rules so that a
''' test can work a chart's numbers out by hand (day d, strike k, expiry n).
''' </summary>
Public Class Archivi

    Public Const GIORNI As Integer = 30

    Public Shared Function Data(ByVal d As Integer) As Date
        Return New Date(2026, 12, 15).AddDays(1 - d)
    End Function

    Public Shared Function Riga_Giorno(ByVal n As Integer, ByVal d As Integer) As String
        Dim campi As New List(Of String) From {"5", Data(d).ToString("ddMMyy"), CStr(31000 + 10 * d)}
        For f = 1 To 4
            campi.AddRange({"FUT" & f, CStr(31000 + d), CStr(100 * f + d), CStr(200 * f + d), CStr(5000 * f + 10 * n + d)})
        Next
        For k = 1 To 5
            campi.AddRange({CStr(29500 + 500 * k), CStr(1000 * n + 100 * k + d), CStr(2000 * n + 50 * k + 2 * d),
                            CStr(10 * k + d), CStr(5 * k + d),
                            (0.2 + 0.01 * k + 0.001 * d).ToString(Globalization.CultureInfo.InvariantCulture),
                            (0.3 - 0.01 * k + 0.001 * d).ToString(Globalization.CultureInfo.InvariantCulture)})
        Next
        Return String.Join(";", campi) & ";"
    End Function

    ''' <summary>Writes the archives of SOTTOSTANTE into CARTELLA, the Archivi folder unless given.</summary>
    Public Shared Sub Scrivi(ByVal sottostante As String, Optional ByVal cartella As String = Nothing)
        cartella = If(cartella, Path.Combine(Application.StartupPath, "Archivi"))
        Directory.CreateDirectory(cartella)
        Dim nomi = {sottostante & "_Opz_18_12_26.txt", sottostante & "_Opz_15_01_27.txt", sottostante & "_Opz_19_02_27.txt", sottostante & "_Opz_Tutte_00.txt"}
        File.WriteAllLines(Path.Combine(cartella, sottostante & "_Scad.txt"), nomi.Select(Function(nome) nome & "|"))
        For n = 1 To 4
            Dim righe As New List(Of String) From {"31000;0;500"}
            ' the newest day runs over three lines marked with "@", as long days do
            Dim riga = Riga_Giorno(n, 1)
            righe.AddRange({riga.Substring(0, 40) & "@", "@" & riga.Substring(40, 60) & "@", "@" & riga.Substring(100)})
            For d = 2 To GIORNI
                righe.Add(Riga_Giorno(n, d))
            Next
            File.WriteAllLines(Path.Combine(cartella, nomi(n - 1)), righe)
        Next
        File.WriteAllLines(Path.Combine(cartella, sottostante & "_Storico.txt"),
            Enumerable.Range(1, 1000).Select(Function(r) New Date(2026, 12, 15).AddDays(1 - r).ToString("ddMMyy") & ";" & (30000 + r) & ";" & (30100 + r) & ";" & (29900 + r) & ";" & (30050 + r)))
    End Sub

End Class
