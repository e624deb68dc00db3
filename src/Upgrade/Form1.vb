''' <summary>
''' Runs a one-shot update when the form loads. It waits about a second and checks that path.txt
''' exists beside the executable. It then reads the update archive name and the program name from
''' that file and deletes it. Next it downloads the archive, extracts it into the startup folder and
''' deletes it. Finally it launches the program and aggiornamento.txt, then ends. The steps share
''' the two name fields, so the read must come before the download, the extraction and the relaunch,
''' and any download or extraction error shows a message and ends the application.
''' </summary>
Public Class Form1

    Private ESISTE_FILE As Boolean
    Private NOME_FILE_AGG As String
    Private NOME_PROGRAMMA As String
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Aggiornamento"
        Label1.BringToFront()
        Me.Show()
        Label1.Text = "Autenticazione..."
        ' The wait keeps pumping messages, so the label set just above can repaint during the
        ' pause.
        RITARDO(1000)
        Ctrl_Esistenza_File_Path()
        If Not ESISTE_FILE Then
            MessageBox.Show("Aggiornamento Non Disponibile", "Aggiornamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If
        Label1.Text = "Aggiornamento in Corso..."
        Carica_Dati_da_File_Path_e_lo_Cancella()
        Scarica_File_Zip()
        Unzippa_File_Aggiornamento_e_lo_Cancella()
        Riapre_Programma_Dopo_Aggiornamento()
        Apre_File_Testo_Aggiornamento()
        End

    End Sub

    Private Sub Ctrl_Esistenza_File_Path()
        Dim FILE_PATH As String

        FILE_PATH = Application.StartupPath & "\path.txt"
        On Error Resume Next
        ' If GetAttr raises because the file is missing, Resume Next skips this assignment and
        ' leaves ESISTE_FILE False; a directory named path.txt also yields False.
        ESISTE_FILE = (Not (GetAttr(FILE_PATH) And FileAttribute.Directory) = FileAttribute.Directory)

    End Sub

    Private Sub Carica_Dati_da_File_Path_e_lo_Cancella()
        Dim ROW As Integer = 0
        Dim str1 As Object
        Dim FILE_PATH As String
        Dim fs As System.IO.FileStream
        Dim sr As System.IO.StreamReader

        FILE_PATH = Application.StartupPath & "\path.txt"
        fs = New System.IO.FileStream(FILE_PATH, IO.FileMode.Open, IO.FileAccess.Read)
        sr = New System.IO.StreamReader(fs)
        ' Row 0 is read but ignored, row 1 gives the archive name, row 2 the program name, and
        ' later rows are skipped; a shorter file leaves the missing fields Nothing.
        Do While sr.EndOfStream <> True
            str1 = sr.ReadLine
            If ROW = 1 Then
                NOME_FILE_AGG = str1
            End If
            If ROW = 2 Then
                NOME_PROGRAMMA = str1
            End If
            ROW = ROW + 1
        Loop
        sr.Close()
        ' Deleting path.txt means a later run reports no update available until it is written
        ' again.
        Kill(FILE_PATH)

    End Sub

    Private Sub Scarica_File_Zip()

        On Error GoTo NOFILEZIP
        Dim myWebClient As New System.Net.WebClient
        ' The archive name serves both as the URL suffix and as the local file name in the startup
        ' folder.
        myWebClient.DownloadFile("https://www.softwareupdates.example/upgrade/" & NOME_FILE_AGG, Application.StartupPath & "\" & NOME_FILE_AGG)
        Exit Sub
NOFILEZIP:
        Beep()
        MessageBox.Show("Errore Nello Scarico File di Aggiornamento", "Aggiornamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End

    End Sub

    Private Sub Unzippa_File_Aggiornamento_e_lo_Cancella()

        On Error GoTo NOUNZIP
        Dim PATH_FILE_ZIP As String

        PATH_FILE_ZIP = Application.StartupPath & "\" & NOME_FILE_AGG
        Me.Zip.OpenZip(PATH_FILE_ZIP)
        Me.Zip.BasePath = Application.StartupPath
        Me.Zip.ExtractFile2("*.*", "*.*")
        Me.Zip.Close()
        Kill(Application.StartupPath & "\" & NOME_FILE_AGG)
        Exit Sub
NOUNZIP:
        Beep()
        MessageBox.Show("Errore Nello Scarico File di Aggiornamento", "Aggiornamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End

    End Sub

    Private Sub Riapre_Programma_Dopo_Aggiornamento()
        Dim Procedure As New Process
        ' Path.Combine keeps NOME_PROGRAMMA unchanged if it is already an absolute path.
        Procedure.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, NOME_PROGRAMMA)
        Procedure.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        Procedure.Start()

    End Sub

    Private Sub Apre_File_Testo_Aggiornamento()
        Dim Procedure As New Process

        Procedure.StartInfo.FileName = Application.StartupPath & "\aggiornamento.txt"
        Procedure.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        Procedure.Start()

    End Sub

    Public Sub RITARDO(ByVal TIME_RITARDO As Integer)

        Dim tempo As DateTime = Now
        ' Busy-waits on the wall clock until more than TIME_RITARDO milliseconds pass, so 1000
        ' gives just over one second.
        Do
            Application.DoEvents()
        Loop Until (Now - tempo).TotalMilliseconds > TIME_RITARDO

    End Sub
End Class
