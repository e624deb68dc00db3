''' <summary>
''' Downloads a zipped history archive over FTP, unpacks it into the archive folder and loads its
''' text files into shared module-level arrays. Carica_Tutti_Archivi_Dati first reads the list of
''' expiry file names, then for each of four expiries parses one file into the staging arrays POI
''' and FUT and at once copies them into that expiry's F_SC and O_SC arrays, because the next parse
''' reuses the staging arrays. The O_SC arrays lay each row's strikes on one uniform price grid, and
''' Ctrl_Dati_Volumi then marks rows whose paired data columns are all zero. Download or unzip
''' failures show a message and end the process.
''' </summary>
Module M_Storici

    Public Sub Scarica_File_Storico_Da_Server(ByVal NOME_ZIP As String, ByVal PORTAFTP As String)
        ' Any failure in the download, such as connection, credentials or a missing remote file,
        ' jumps to Errore.
        On Error GoTo Errore

        Dim myWebClient As New System.Net.WebClient

        ' The login name is the fixed prefix "OI_" joined to USERID, with PSW_DOWNLOAD as the
        ' password.
        myWebClient.Credentials = New System.Net.NetworkCredential("OI_" & USERID, PSW_DOWNLOAD)

        myWebClient.DownloadFile("ftp://" & IP_SERVER & ":" & PORTAFTP & "/" & NOME_ZIP, Application.StartupPath & "\" & CD_ARCHIVI & "\" & NOME_ZIP)

        Exit Sub
Errore:
        ' After the message, ChiudeSock runs before End, so it gets its chance to run before the
        ' whole application terminates.
        MessageBox.Show("Errore Nello Scarico Dati, Option Balance verrà Chiuso    ", "Chiusura Programma", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ChiudeSock()
        End
    End Sub

    Public Sub Unzippa_File_Storico(ByVal NOME_ZIP As String)
        On Error GoTo ERR1

        ' This is the same local path that Scarica_File_Storico_Da_Server writes to, so the
        ' download must have finished first.
        Dim Zip_Sto As String = Application.StartupPath & "\" & CD_ARCHIVI & "\" & NOME_ZIP
        F_Base.Zip.OpenZip(Zip_Sto)
        ' Extraction goes into the archive folder itself, which is where
        ' Carica_Nomi_File_Txt_delle_Scadenze, Carica_File_Txt and Carica_Storico_Indice look for
        ' the text files.
        F_Base.Zip.BasePath = Application.StartupPath & "\" & CD_ARCHIVI & "\"
        'scompatta zip
        F_Base.Zip.ExtractFile2("*.*", "*.*")
        ' The zip is closed before Kill deletes it, so once this method succeeds only the
        ' extracted files remain in the folder.
        F_Base.Zip.Close()
        Kill(Application.StartupPath & "\" & CD_ARCHIVI & "\" & NOME_ZIP)
        Exit Sub
ERR1:
        Beep()
        Dim SCELTA As DialogResult

        SCELTA = MessageBox.Show("Errore nello scarico dello Storico dal Server." & vbCrLf & vbCrLf & _
               "Cycles Navigator verra chiuso.", "Errore Download", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' The dialog offers only OK, so confirming it always leads to ChiudeSock and program
        ' termination.
        If SCELTA = DialogResult.OK Then

            ChiudeSock()
            End
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the file names must be known before any expiry file is read, and each expiry
    ''' must be copied out of POI/FUT before the next one is parsed.
    ''' </summary>
    Public Sub Carica_Tutti_Archivi_Dati()
        Dim i As Integer
        ' Fills NOME_FILE_SCAD(1..4), from which Carica_File_Txt builds its path.
        Carica_Nomi_File_Txt_delle_Scadenze()
        For i = 1 To 4

            Carica_File_Txt(i)

            ' Runs immediately after each parse, because the next Carica_File_Txt call ReDims POI
            ' and overwrites the FUT rows, losing the previous expiry.
            Popola_Matrici_Scad_Dati_Opzioni(i)

        Next
    End Sub

    ''' <summary>
    ''' Reads SOT_DESC_Scad.txt and keeps the first "|" field of each of its first four lines as the
    ''' file names of expiries 1 to 4. Extra lines are read and ignored, and with fewer lines the
    ''' remaining slots keep their earlier values.
    ''' </summary>
    Public Sub Carica_Nomi_File_Txt_delle_Scadenze()
        Dim i As Integer = 1
        Dim Linea As String()
        Dim filestr As String
        filestr = Application.StartupPath & "\" & CD_ARCHIVI & "\" & SOT_DESC & "_Scad.txt"
        Dim fs As System.IO.FileStream = New System.IO.FileStream(filestr, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim r As System.IO.StreamReader = New System.IO.StreamReader(fs)
        Do While r.EndOfStream = False
            ' Only field 0 before the first "|" is used. A line with no "|" gives the whole line.
            Linea = r.ReadLine.Split("|")
            If i >= 1 And i <= 4 Then
                NOME_FILE_SCAD(i) = Linea(0)
            End If
            i = i + 1
        Loop
        r.Close()
    End Sub
    ''' <summary>
    ''' Reads up to 1000 lines of SOT_DESC_Storico.txt into STOR_IND rows 1 to 1000. Each line's
    ''' first "|" field is split on ";" into a date and four further values, so every line needs at
    ''' least five ";" fields and a first field of at least six characters.
    ''' </summary>
    Public Sub Carica_Storico_Indice()
        Dim ARRAYSTR As String() 'array ddove gestisco la strutta temp
        Dim filestr As String
        filestr = Application.StartupPath & "\" & CD_ARCHIVI & "\" & SOT_DESC & "_Storico.txt"
        Dim fs As System.IO.FileStream = New System.IO.FileStream(filestr, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim r As System.IO.StreamReader = New System.IO.StreamReader(fs)

        Dim X As Integer
        Dim arraytot
        ' ReDim discards the previous index. Row 0 and column 0 are never written, so data starts
        ' at STOR_IND(1, 1).
        ReDim STOR_IND(1000, 5)

        For X = 1 To 1000

            If r.EndOfStream Then Exit For ' STORICO PIU' CORTO: LE RIGHE RESTANTI RESTANO VUOTE
            ARRAYSTR = r.ReadLine.Split("|")

            ' Only the part before the first "|" is used, and its ";" fields map in order to
            ' columns 1 to 5.
            arraytot = Split(ARRAYSTR(0), ";")

            ' The first six characters are split into pairs with slashes, for example "120315"
            ' becomes "12/03/15".
            STOR_IND(X, 1) = arraytot(0).Substring(0, 2) & "/" & arraytot(0).Substring(2, 2) & "/" & arraytot(0).Substring(4, 2)
            STOR_IND(X, 2) = arraytot(1)
            STOR_IND(X, 3) = arraytot(2)
            STOR_IND(X, 4) = arraytot(3)
            STOR_IND(X, 5) = arraytot(4)

        Next
        r.Close()
    End Sub

    Public Sub Carica_File_Txt(ByVal N_SCAD As Integer)
        Dim ARRAYSTR As String() 'array ddove gestisco la strutta temp
        ' Counts every physical line read, including continuation lines, and is used only to
        ' recognise the header (value 0).
        Dim CAMPO_IDENT As Integer = "0"
        Dim CAMPO_FATT As Boolean
        Dim TEMP_STR As String = ""
        Dim CONT_RIGHE As Integer = 1
        Dim arraytot
        Dim filestr As String = ""
        filestr = Application.StartupPath & "\" & CD_ARCHIVI & "\" & NOME_FILE_SCAD(N_SCAD)

        Dim fs As System.IO.FileStream = New System.IO.FileStream(filestr, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim r As System.IO.StreamReader = New System.IO.StreamReader(fs)
        ' Every call starts from an empty POI, so it holds only the current expiry. There is room
        ' for 500 rows and 500 strikes per row, with columns 0 to 7.
        ReDim POI(500, 500, 7)
        ReDim POI_ANT(1, 1, 1)

        Do While r.EndOfStream = False
            ARRAYSTR = r.ReadLine.Split("|")
            ' Header layout: field 1 goes to POI(0, 0, 0), field 0 to POI(0, 0, 1), and the
            ' numeric field 2 to POI(0, 0, 3). Popola_Matrici_Scad_Dati_Opzioni uses that last
            ' value as the strike grid step.
            If CAMPO_IDENT = 0 Then
                arraytot = Split(ARRAYSTR(0), ";")
                POI(0, 0, 0) = arraytot(1)
                POI(0, 0, 1) = arraytot(0)
                POI(0, 0, 3) = Val(arraytot(2))
            Else

                ' A record may span several lines marked with "@". A line ending in "@" but not
                ' starting with it begins a record and resets TEMP_STR. Lines with "@" at both
                ' ends are appended. A line starting with "@" but not ending with it completes the
                ' record and sets CAMPO_FATT. For example, "5;120315;...@", "@...@" and "@...;7"
                ' join, with the markers removed, into one ";" record.
                If (ARRAYSTR(0).Substring(0, 1) = "@") Or (ARRAYSTR(0).Substring(ARRAYSTR(0).Length - 1) = "@") Then

                    If (ARRAYSTR(0).Substring(0, 1) <> "@") And (ARRAYSTR(0).Substring(ARRAYSTR(0).Length - 1) = "@") Then
                        TEMP_STR = Replace(ARRAYSTR(0), "@", "")
                        CAMPO_FATT = False
                    End If
                    If (ARRAYSTR(0).Substring(0, 1) = "@") And (ARRAYSTR(0).Substring(ARRAYSTR(0).Length - 1) = "@") Then
                        TEMP_STR = TEMP_STR & Replace(ARRAYSTR(0), "@", "")
                    End If
                    If (ARRAYSTR(0).Substring(0, 1) = "@") And (ARRAYSTR(0).Substring(ARRAYSTR(0).Length - 1) <> "@") Then
                        TEMP_STR = TEMP_STR & Replace(ARRAYSTR(0), "@", "")
                        CAMPO_FATT = True
                    End If

                    ' The row is parsed only once a record is complete. Partial lines just
                    ' accumulate in TEMP_STR and do not advance CONT_RIGHE.
                    If CAMPO_FATT = True Then
                        arraytot = Split(TEMP_STR, ";")
                        ' Record layout: field 0 is the strike count N, field 1 the date and field
                        ' 2 a number. Fields 3 to 22 are the four FUT blocks, and strikes start at
                        ' field 23 with seven fields each.
                        POI(CONT_RIGHE, 0, 0) = Val(arraytot(0))
                        POI(CONT_RIGHE, 0, 1) = arraytot(1)
                        POI(CONT_RIGHE, 0, 2) = Val(arraytot(2))
                        For CONTA_FUT = 1 To 4
                            FUT(CONT_RIGHE, CONTA_FUT, 0) = arraytot(1)
                            ' Block CONTA_FUT starts at field 3 + 5*(CONTA_FUT-1). For example,
                            ' block 3 reads fields 13 to 17: one text value and four numeric
                            ' values.
                            FUT(CONT_RIGHE, CONTA_FUT, 1) = arraytot(3 + 5 * (CONTA_FUT - 1))
                            FUT(CONT_RIGHE, CONTA_FUT, 2) = Val(arraytot(4 + 5 * (CONTA_FUT - 1)))
                            FUT(CONT_RIGHE, CONTA_FUT, 3) = Val(arraytot(5 + 5 * (CONTA_FUT - 1)))
                            FUT(CONT_RIGHE, CONTA_FUT, 4) = Val(arraytot(6 + 5 * (CONTA_FUT - 1)))
                            FUT(CONT_RIGHE, CONTA_FUT, 5) = Val(arraytot(7 + 5 * (CONTA_FUT - 1)))
                        Next
                        ' Strike k reads fields 23 + 7*(k-1) through 29 + 7*(k-1). For example,
                        ' strike 2 reads fields 30 to 36, so a record with N strikes needs at
                        ' least 23 + 7N fields. N = 0 stores no strikes.
                        For CONTA_PTV = 1 To Val(arraytot(0))
                            POI(CONT_RIGHE, CONTA_PTV, 0) = Val(arraytot(23 + 7 * (CONTA_PTV - 1)))
                            POI(CONT_RIGHE, CONTA_PTV, 1) = Val(arraytot(24 + 7 * (CONTA_PTV - 1)))
                            POI(CONT_RIGHE, CONTA_PTV, 2) = Val(arraytot(25 + 7 * (CONTA_PTV - 1)))
                            POI(CONT_RIGHE, CONTA_PTV, 3) = Val(arraytot(26 + 7 * (CONTA_PTV - 1)))
                            POI(CONT_RIGHE, CONTA_PTV, 4) = Val(arraytot(27 + 7 * (CONTA_PTV - 1)))
                            POI(CONT_RIGHE, CONTA_PTV, 5) = Val(arraytot(28 + 7 * (CONTA_PTV - 1)))
                            POI(CONT_RIGHE, CONTA_PTV, 6) = Val(arraytot(29 + 7 * (CONTA_PTV - 1)))
                        Next
                        'aggiunto da me
                        POI(CONT_RIGHE, 0, 1) = POI(CONT_RIGHE, 0, 1).ToString.Insert(2, "/")
                        ' The first Insert turns "120315" into "12/0315", and this second Insert
                        ' at position 5 gives "12/03/15".
                        POI(CONT_RIGHE, 0, 1) = POI(CONT_RIGHE, 0, 1).ToString.Insert(5, "/")
                        'fine aggiunto da me
                        CONT_RIGHE = CONT_RIGHE + 1
                    End If
                Else
                    ' A line without any "@" marker is a complete single-line record with the same
                    ' layout as the joined case above.
                    arraytot = Split(ARRAYSTR(0), ";")
                    POI(CONT_RIGHE, 0, 0) = Val(arraytot(0))
                    POI(CONT_RIGHE, 0, 1) = arraytot(1)
                    POI(CONT_RIGHE, 0, 2) = Val(arraytot(2))
                    For CONTA_FUT = 1 To 4
                        FUT(CONT_RIGHE, CONTA_FUT, 0) = arraytot(1)
                        FUT(CONT_RIGHE, CONTA_FUT, 1) = arraytot(3 + 5 * (CONTA_FUT - 1))
                        FUT(CONT_RIGHE, CONTA_FUT, 2) = Val(arraytot(4 + 5 * (CONTA_FUT - 1)))
                        FUT(CONT_RIGHE, CONTA_FUT, 3) = Val(arraytot(5 + 5 * (CONTA_FUT - 1)))
                        FUT(CONT_RIGHE, CONTA_FUT, 4) = Val(arraytot(6 + 5 * (CONTA_FUT - 1)))
                        FUT(CONT_RIGHE, CONTA_FUT, 5) = Val(arraytot(7 + 5 * (CONTA_FUT - 1)))
                    Next
                    ' The same seven-field stride as above applies. Val turns any non-numeric text
                    ' into 0 rather than raising an error.
                    For CONTA_PTV = 1 To Val(arraytot(0))
                        POI(CONT_RIGHE, CONTA_PTV, 0) = Val(arraytot(23 + 7 * (CONTA_PTV - 1)))
                        POI(CONT_RIGHE, CONTA_PTV, 1) = Val(arraytot(24 + 7 * (CONTA_PTV - 1)))
                        POI(CONT_RIGHE, CONTA_PTV, 2) = Val(arraytot(25 + 7 * (CONTA_PTV - 1)))
                        POI(CONT_RIGHE, CONTA_PTV, 3) = Val(arraytot(26 + 7 * (CONTA_PTV - 1)))
                        POI(CONT_RIGHE, CONTA_PTV, 4) = Val(arraytot(27 + 7 * (CONTA_PTV - 1)))
                        POI(CONT_RIGHE, CONTA_PTV, 5) = Val(arraytot(28 + 7 * (CONTA_PTV - 1)))
                        POI(CONT_RIGHE, CONTA_PTV, 6) = Val(arraytot(29 + 7 * (CONTA_PTV - 1)))
                    Next
                    'aggiunto da me
                    POI(CONT_RIGHE, 0, 1) = POI(CONT_RIGHE, 0, 1).ToString.Insert(2, "/")
                    ' The same date formatting as in the multi-line branch applies, so every row's
                    ' POI(r, 0, 1) reads like "12/03/15".
                    POI(CONT_RIGHE, 0, 1) = POI(CONT_RIGHE, 0, 1).ToString.Insert(5, "/")
                    'fine aggiunto da me
                    CONT_RIGHE = CONT_RIGHE + 1
                End If
            End If
            ' The increment happens for every line, so only the first line of the file is ever
            ' treated as the header.
            CAMPO_IDENT = CAMPO_IDENT + 1
        Loop

        ' Stores the number of data rows, excluding the header. For example, a header plus three
        ' records leaves CONT_RIGHE at 4, so the count is 3. Later loops use this as their upper
        ' bound.
        POI(0, 0, 2) = CONT_RIGHE - 1
        FUT(0, 0, 2) = CONT_RIGHE - 1
        r.Close()
    End Sub

    Public Sub Carica_File_Txt_Eurex(ByVal N_SCAD As Integer)
    End Sub

    ''' <summary>
    ''' Copies POI/FUT into the arrays of expiry N_SCAD. FUT rows are reformatted into F_SCn, and
    ''' each POI row is spread over a common strike grid in O_SCn, so that column k means the same
    ''' strike in every row.
    ''' </summary>
    Public Sub Popola_Matrici_Scad_Dati_Opzioni(ByVal N_SCAD As Integer)
        Dim X_POI As Integer
        Dim i As Integer
        ' The code takes the first strike of each row as that row's lowest and the last as its
        ' highest, so it relies on strikes being stored in ascending order.
        Dim PRE_MIN_ARR As Double = POI(1, 1, 0)
        Dim PRE_MAX_ARR As Double
        Dim NUM_GRID As Integer
        'trovo il minimo prezzo di esercizio e il massimo
        For i = 2 To POI(0, 0, 2)
            If POI(i, 1, 0) < PRE_MIN_ARR Then
                PRE_MIN_ARR = POI(i, 1, 0)
            End If
        Next

        ' POI(1, 0, 0) is row 1's strike count, so this reads that row's last strike.
        PRE_MAX_ARR = POI(1, POI(1, 0, 0), 0)
        For i = 2 To POI(0, 0, 2)
            If POI(i, POI(i, 0, 0), 0) > PRE_MAX_ARR Then
                PRE_MAX_ARR = POI(i, POI(i, 0, 0), 0)
            End If
        Next

        ' The grid runs from the overall minimum to the maximum in steps of POI(0, 0, 3). For
        ' example, a minimum of 20000, a maximum of 24000 and a step of 500 give (4000 / 500) + 1
        ' = 9 points.
        NUM_GRID = ((PRE_MAX_ARR - PRE_MIN_ARR) / POI(0, 0, 3)) + 1
        ' All four cases do the same work and differ only in the F_SCn and O_SCn arrays they fill.
        Select Case N_SCAD
            Case 1
                ' F_SC1 gets one row per FUT data row, each with blocks 1 to 5 and columns 0 to 5.
                ReDim F_SC1(FUT(0, 0, 2), 5, 5)
                F_SC1(0, 0, 2) = FUT(0, 0, 2)
                For i = 1 To F_SC1(0, 0, 2)

                    Dim limitemioC As Integer
                    ' A SOT_ATT of 1 copies four future blocks. Values 2 to 4 copy only the first
                    ' three.
                    Select Case SOT_ATT
                        Case 1
                            limitemioC = 4
                        Case 2 To 4
                            limitemioC = 3
                    End Select

                    For i2 = 1 To limitemioC
                        ' The date in FUT column 0 is reformatted the same way, for example
                        ' "120315" becomes "12/03/15".
                        F_SC1(i, i2, 0) = FUT(i, i2, 0).Substring(0, 2) & "/" & FUT(i, i2, 0).Substring(2, 2) & "/" & FUT(i, i2, 0).Substring(4, 2)
                        ' An empty text value is skipped, leaving that cell as ReDim left it.
                        If FUT(i, i2, 1) <> "" Then
                            F_SC1(i, i2, 1) = FUT(i, i2, 1)
                        End If
                        F_SC1(i, i2, 2) = FUT(i, i2, 2)
                        F_SC1(i, i2, 3) = FUT(i, i2, 3)
                        F_SC1(i, i2, 4) = FUT(i, i2, 4)
                        F_SC1(i, i2, 5) = FUT(i, i2, 5)
                    Next

                Next

                ' Header cells 0 to 3 mirror POI's header, and cell 4 stores the grid width.
                ' Ctrl_Dati_Volumi reads the row count from cell 2 and the width from cell 4.
                ReDim O_SC1(POI(0, 0, 2), NUM_GRID, 7)
                O_SC1(0, 0, 0) = POI(0, 0, 0)
                O_SC1(0, 0, 1) = POI(0, 0, 1)
                O_SC1(0, 0, 2) = POI(0, 0, 2)
                O_SC1(0, 0, 3) = POI(0, 0, 3)
                O_SC1(0, 0, 4) = NUM_GRID
                ' Each grid row keeps its source row's date in column 1 and the numeric field 2 in
                ' column 2.
                For X_POI = 1 To POI(0, 0, 2)
                    O_SC1(X_POI, 0, 1) = POI(X_POI, 0, 1)
                    O_SC1(X_POI, 0, 2) = POI(X_POI, 0, 2)
                    'popola 
                    For X_MAT_GRID = 1 To NUM_GRID
                        Dim Trovato As Boolean = False
                        For X_ARR_POI = 1 To POI(X_POI, 0, 0)
                            ' Grid point k has the price min + step*(k-1), and the row's strikes
                            ' are searched linearly for it. The 0.000001 tolerance lets prices
                            ' that differ only by floating-point error still match. For example,
                            ' with min 20000 and step 500, point 3 matches a strike of 21000.
                            If Math.Abs(PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1)) - POI(X_POI, X_ARR_POI, 0)) < 0.000001 Then
                                O_SC1(X_POI, X_MAT_GRID, 0) = POI(X_POI, X_ARR_POI, 0)
                                O_SC1(X_POI, X_MAT_GRID, 1) = POI(X_POI, X_ARR_POI, 1)
                                O_SC1(X_POI, X_MAT_GRID, 2) = POI(X_POI, X_ARR_POI, 2)
                                O_SC1(X_POI, X_MAT_GRID, 3) = POI(X_POI, X_ARR_POI, 3)
                                O_SC1(X_POI, X_MAT_GRID, 4) = POI(X_POI, X_ARR_POI, 4)
                                O_SC1(X_POI, X_MAT_GRID, 5) = POI(X_POI, X_ARR_POI, 5)
                                O_SC1(X_POI, X_MAT_GRID, 6) = POI(X_POI, X_ARR_POI, 6)
                                Trovato = True
                                Exit For
                            End If
                        Next
                        ' When a row has no strike at a grid point, the cell still gets the grid
                        ' price, with columns 1 to 6 set to 0. Every row therefore has all
                        ' NUM_GRID columns aligned by price.
                        If Trovato = False Then
                            O_SC1(X_POI, X_MAT_GRID, 0) = PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1))
                            For CONTA_COL = 1 To 6
                                O_SC1(X_POI, X_MAT_GRID, CONTA_COL) = 0
                            Next
                        End If
                    Next
                Next
            Case 2

                ' The same logic as case 1 applies, filling F_SC2 and O_SC2 for the second expiry.
                ReDim F_SC2(FUT(0, 0, 2), 5, 5)
                F_SC2(0, 0, 2) = FUT(0, 0, 2)
                For i = 1 To F_SC2(0, 0, 2)

                    Dim limitemioC As Integer
                    Select Case SOT_ATT
                        Case 1
                            limitemioC = 4
                        Case 2 To 4
                            limitemioC = 3
                    End Select

                    For i2 = 1 To limitemioC
                        F_SC2(i, i2, 0) = FUT(i, i2, 0).Substring(0, 2) & "/" & FUT(i, i2, 0).Substring(2, 2) & "/" & FUT(i, i2, 0).Substring(4, 2)
                        If FUT(i, i2, 1) <> "" Then
                            F_SC2(i, i2, 1) = FUT(i, i2, 1)
                        End If
                        F_SC2(i, i2, 2) = FUT(i, i2, 2)
                        F_SC2(i, i2, 3) = FUT(i, i2, 3)
                        F_SC2(i, i2, 4) = FUT(i, i2, 4)
                        F_SC2(i, i2, 5) = FUT(i, i2, 5)
                    Next

                Next
                ReDim O_SC2(POI(0, 0, 2), NUM_GRID, 7)
                O_SC2(0, 0, 0) = POI(0, 0, 0)
                O_SC2(0, 0, 1) = POI(0, 0, 1)
                O_SC2(0, 0, 2) = POI(0, 0, 2)
                O_SC2(0, 0, 3) = POI(0, 0, 3)
                O_SC2(0, 0, 4) = NUM_GRID
                For X_POI = 1 To POI(0, 0, 2)
                    O_SC2(X_POI, 0, 1) = POI(X_POI, 0, 1)
                    O_SC2(X_POI, 0, 2) = POI(X_POI, 0, 2)
                    'popola 
                    For X_MAT_GRID = 1 To NUM_GRID
                        Dim Trovato As Boolean = False
                        For X_ARR_POI = 1 To POI(X_POI, 0, 0)
                            ' The grid matching works as in case 1: same price formula, same
                            ' tolerance, first match wins.
                            If Math.Abs(PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1)) - POI(X_POI, X_ARR_POI, 0)) < 0.000001 Then
                                O_SC2(X_POI, X_MAT_GRID, 0) = POI(X_POI, X_ARR_POI, 0)
                                O_SC2(X_POI, X_MAT_GRID, 1) = POI(X_POI, X_ARR_POI, 1)
                                O_SC2(X_POI, X_MAT_GRID, 2) = POI(X_POI, X_ARR_POI, 2)
                                O_SC2(X_POI, X_MAT_GRID, 3) = POI(X_POI, X_ARR_POI, 3)
                                O_SC2(X_POI, X_MAT_GRID, 4) = POI(X_POI, X_ARR_POI, 4)
                                O_SC2(X_POI, X_MAT_GRID, 5) = POI(X_POI, X_ARR_POI, 5)
                                O_SC2(X_POI, X_MAT_GRID, 6) = POI(X_POI, X_ARR_POI, 6)
                                Trovato = True
                                Exit For
                            End If
                        Next
                        If Trovato = False Then
                            O_SC2(X_POI, X_MAT_GRID, 0) = PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1))
                            For CONTA_COL = 1 To 6
                                O_SC2(X_POI, X_MAT_GRID, CONTA_COL) = 0
                            Next
                        End If
                    Next
                Next
            Case 3
                ' The same logic as case 1 applies, filling F_SC3 and O_SC3 for the third expiry.
                ReDim F_SC3(FUT(0, 0, 2), 5, 5)
                F_SC3(0, 0, 2) = FUT(0, 0, 2)
                For i = 1 To F_SC3(0, 0, 2)

                    Dim limitemioC As Integer
                    Select Case SOT_ATT
                        Case 1
                            limitemioC = 4
                        Case 2 To 4
                            limitemioC = 3
                    End Select

                    For i2 = 1 To limitemioC
                        F_SC3(i, i2, 0) = FUT(i, i2, 0).Substring(0, 2) & "/" & FUT(i, i2, 0).Substring(2, 2) & "/" & FUT(i, i2, 0).Substring(4, 2)
                        If FUT(i, i2, 1) <> "" Then
                            F_SC3(i, i2, 1) = FUT(i, i2, 1)
                        End If
                        F_SC3(i, i2, 2) = FUT(i, i2, 2)
                        F_SC3(i, i2, 3) = FUT(i, i2, 3)
                        F_SC3(i, i2, 4) = FUT(i, i2, 4)
                        F_SC3(i, i2, 5) = FUT(i, i2, 5)
                    Next

                Next
                ReDim O_SC3(POI(0, 0, 2), NUM_GRID, 7)
                O_SC3(0, 0, 0) = POI(0, 0, 0)
                O_SC3(0, 0, 1) = POI(0, 0, 1)
                O_SC3(0, 0, 2) = POI(0, 0, 2)
                O_SC3(0, 0, 3) = POI(0, 0, 3)
                O_SC3(0, 0, 4) = NUM_GRID
                For X_POI = 1 To POI(0, 0, 2)
                    O_SC3(X_POI, 0, 1) = POI(X_POI, 0, 1)
                    O_SC3(X_POI, 0, 2) = POI(X_POI, 0, 2)
                    'popola 
                    For X_MAT_GRID = 1 To NUM_GRID
                        Dim Trovato As Boolean = False
                        For X_ARR_POI = 1 To POI(X_POI, 0, 0)
                            If Math.Abs(PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1)) - POI(X_POI, X_ARR_POI, 0)) < 0.000001 Then
                                O_SC3(X_POI, X_MAT_GRID, 0) = POI(X_POI, X_ARR_POI, 0)
                                O_SC3(X_POI, X_MAT_GRID, 1) = POI(X_POI, X_ARR_POI, 1)
                                O_SC3(X_POI, X_MAT_GRID, 2) = POI(X_POI, X_ARR_POI, 2)
                                O_SC3(X_POI, X_MAT_GRID, 3) = POI(X_POI, X_ARR_POI, 3)
                                O_SC3(X_POI, X_MAT_GRID, 4) = POI(X_POI, X_ARR_POI, 4)
                                O_SC3(X_POI, X_MAT_GRID, 5) = POI(X_POI, X_ARR_POI, 5)
                                O_SC3(X_POI, X_MAT_GRID, 6) = POI(X_POI, X_ARR_POI, 6)
                                Trovato = True
                                Exit For
                            End If
                        Next
                        If Trovato = False Then
                            ' An unmatched grid point gets its computed price and zeros, as in
                            ' case 1.
                            O_SC3(X_POI, X_MAT_GRID, 0) = PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1))
                            For CONTA_COL = 1 To 6
                                O_SC3(X_POI, X_MAT_GRID, CONTA_COL) = 0
                            Next
                        End If
                    Next
                Next
            Case 4
                ' The same logic as case 1 applies, filling F_SC4 and O_SC4 for the fourth expiry.
                ReDim F_SC4(FUT(0, 0, 2), 5, 5)
                F_SC4(0, 0, 2) = FUT(0, 0, 2)
                For i = 1 To F_SC4(0, 0, 2)

                    Dim limitemioC As Integer
                    Select Case SOT_ATT
                        Case 1
                            limitemioC = 4
                        Case 2 To 4
                            limitemioC = 3
                    End Select

                    For i2 = 1 To limitemioC
                        F_SC4(i, i2, 0) = FUT(i, i2, 0).Substring(0, 2) & "/" & FUT(i, i2, 0).Substring(2, 2) & "/" & FUT(i, i2, 0).Substring(4, 2)
                        If FUT(i, i2, 1) <> "" Then
                            F_SC4(i, i2, 1) = FUT(i, i2, 1)
                        End If
                        F_SC4(i, i2, 2) = FUT(i, i2, 2)
                        F_SC4(i, i2, 3) = FUT(i, i2, 3)
                        F_SC4(i, i2, 4) = FUT(i, i2, 4)
                        F_SC4(i, i2, 5) = FUT(i, i2, 5)
                    Next

                Next

                ReDim O_SC4(POI(0, 0, 2), NUM_GRID, 7)
                O_SC4(0, 0, 0) = POI(0, 0, 0)
                O_SC4(0, 0, 1) = POI(0, 0, 1)
                O_SC4(0, 0, 2) = POI(0, 0, 2)
                O_SC4(0, 0, 3) = POI(0, 0, 3)
                O_SC4(0, 0, 4) = NUM_GRID
                For X_POI = 1 To POI(0, 0, 2)
                    O_SC4(X_POI, 0, 1) = POI(X_POI, 0, 1)
                    O_SC4(X_POI, 0, 2) = POI(X_POI, 0, 2)
                    'popola 
                    For X_MAT_GRID = 1 To NUM_GRID
                        Dim Trovato As Boolean = False
                        For X_ARR_POI = 1 To POI(X_POI, 0, 0)
                            If Math.Abs(PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1)) - POI(X_POI, X_ARR_POI, 0)) < 0.000001 Then
                                O_SC4(X_POI, X_MAT_GRID, 0) = POI(X_POI, X_ARR_POI, 0)
                                O_SC4(X_POI, X_MAT_GRID, 1) = POI(X_POI, X_ARR_POI, 1)
                                O_SC4(X_POI, X_MAT_GRID, 2) = POI(X_POI, X_ARR_POI, 2)
                                O_SC4(X_POI, X_MAT_GRID, 3) = POI(X_POI, X_ARR_POI, 3)
                                O_SC4(X_POI, X_MAT_GRID, 4) = POI(X_POI, X_ARR_POI, 4)
                                O_SC4(X_POI, X_MAT_GRID, 5) = POI(X_POI, X_ARR_POI, 5)
                                O_SC4(X_POI, X_MAT_GRID, 6) = POI(X_POI, X_ARR_POI, 6)
                                Trovato = True
                                Exit For
                            End If
                        Next
                        If Trovato = False Then
                            ' An unmatched grid point gets its computed price and zeros, as in
                            ' case 1.
                            O_SC4(X_POI, X_MAT_GRID, 0) = PRE_MIN_ARR + (POI(0, 0, 3) * (X_MAT_GRID - 1))
                            For CONTA_COL = 1 To 6
                                O_SC4(X_POI, X_MAT_GRID, CONTA_COL) = 0
                            Next
                        End If
                    Next
                Next
        End Select
    End Sub


    ''' <summary>
    ''' Must run after all four O_SCn arrays are populated. In each array, a row whose columns 3 and
    ''' 4 are zero at every grid point gets -1 in both at grid point 1. A second pass does the same
    ''' for columns 5 and 6. The passes touch different columns, so the result of one does not
    ''' affect the other.
    ''' </summary>
    Public Sub Ctrl_Dati_Volumi()
        Dim flag As Boolean
        Dim CONTA_COL As Integer
        Dim CONTA_RIGHE As Integer
        ' The row count and grid width come from the header cells written by
        ' Popola_Matrici_Scad_Dati_Opzioni.
        Dim FINORE_RIGHE As Integer = O_SC1(0, 0, 2)
        Dim FINORE_COLONNE As Integer = O_SC1(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                ' The scan stops at the first nonzero value in either column, since one is enough
                ' to keep the row unmarked.
                If O_SC1(CONTA_RIGHE, CONTA_COL, 3) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC1(CONTA_RIGHE, CONTA_COL, 4) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                ' The -1 replaces the zero at the first grid point as a marker. For example, a row
                ' with nine grid points that are all zero in columns 3 and 4 ends with O_SC1(row,
                ' 1, 3) = -1 and O_SC1(row, 1, 4) = -1.
                O_SC1(CONTA_RIGHE, 1, 3) = -1
                O_SC1(CONTA_RIGHE, 1, 4) = -1
            End If
        Next

        'SCENDO
        FINORE_RIGHE = O_SC2(0, 0, 2)
        ' The same check on columns 3 and 4 runs for the second expiry.
        FINORE_COLONNE = O_SC2(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                If O_SC2(CONTA_RIGHE, CONTA_COL, 3) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC2(CONTA_RIGHE, CONTA_COL, 4) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                O_SC2(CONTA_RIGHE, 1, 3) = -1
                O_SC2(CONTA_RIGHE, 1, 4) = -1
            End If
        Next


        'GG
        FINORE_RIGHE = O_SC3(0, 0, 2)
        ' The same check on columns 3 and 4 runs for the third expiry.
        FINORE_COLONNE = O_SC3(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                If O_SC3(CONTA_RIGHE, CONTA_COL, 3) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC3(CONTA_RIGHE, CONTA_COL, 4) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                O_SC3(CONTA_RIGHE, 1, 3) = -1
                O_SC3(CONTA_RIGHE, 1, 4) = -1
            End If
        Next


        'SM
        FINORE_RIGHE = O_SC4(0, 0, 2)
        ' The same check on columns 3 and 4 runs for the fourth expiry.
        FINORE_COLONNE = O_SC4(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                If O_SC4(CONTA_RIGHE, CONTA_COL, 3) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC4(CONTA_RIGHE, CONTA_COL, 4) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                O_SC4(CONTA_RIGHE, 1, 3) = -1
                O_SC4(CONTA_RIGHE, 1, 4) = -1
            End If
        Next

        'per gli OPZION**********************************************************************************************************************************************************

        'TOTALE
        FINORE_RIGHE = O_SC1(0, 0, 2)
        ' The second pass starts here and applies the same rule to columns 5 and 6, beginning with
        ' the first expiry.
        FINORE_COLONNE = O_SC1(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                If O_SC1(CONTA_RIGHE, CONTA_COL, 5) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC1(CONTA_RIGHE, CONTA_COL, 6) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                ' A row that is all zero in columns 5 and 6 is marked with -1 in both at grid
                ' point 1, independently of any marking on columns 3 and 4.
                O_SC1(CONTA_RIGHE, 1, 5) = -1
                O_SC1(CONTA_RIGHE, 1, 6) = -1
            End If
        Next


        'SCENDO
        FINORE_RIGHE = O_SC2(0, 0, 2)
        ' The column 5 and 6 check runs for the second expiry.
        FINORE_COLONNE = O_SC2(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                If O_SC2(CONTA_RIGHE, CONTA_COL, 5) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC2(CONTA_RIGHE, CONTA_COL, 6) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                O_SC2(CONTA_RIGHE, 1, 5) = -1
                O_SC2(CONTA_RIGHE, 1, 6) = -1
            End If
        Next


        'GG
        FINORE_RIGHE = O_SC3(0, 0, 2)
        ' The column 5 and 6 check runs for the third expiry.
        FINORE_COLONNE = O_SC3(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                If O_SC3(CONTA_RIGHE, CONTA_COL, 5) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC3(CONTA_RIGHE, CONTA_COL, 6) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                O_SC3(CONTA_RIGHE, 1, 5) = -1
                O_SC3(CONTA_RIGHE, 1, 6) = -1
            End If
        Next


        'SM
        FINORE_RIGHE = O_SC4(0, 0, 2)
        ' The column 5 and 6 check runs for the fourth expiry.
        FINORE_COLONNE = O_SC4(0, 0, 4)
        For CONTA_RIGHE = 1 To FINORE_RIGHE
            flag = False
            For CONTA_COL = 1 To FINORE_COLONNE
                If O_SC4(CONTA_RIGHE, CONTA_COL, 5) <> 0 Then
                    flag = True
                    Exit For
                End If
                If O_SC4(CONTA_RIGHE, CONTA_COL, 6) <> 0 Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                ' After this marking, any code reading O_SC4 can tell an entirely empty row from
                ' one with genuine zeros by the -1 at grid point 1.
                O_SC4(CONTA_RIGHE, 1, 5) = -1
                O_SC4(CONTA_RIGHE, 1, 6) = -1
            End If
        Next
    End Sub

    Public Sub Popola_Msf_Dati_Opz(ByVal N_SCAD As Integer)
    End Sub
End Module
