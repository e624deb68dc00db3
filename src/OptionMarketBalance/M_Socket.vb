Imports System.Net.Sockets ' per usare socket
Imports System.Text  ' converte stringhe in array di bytes

Module M_Socket

    ''' <summary>
    ''' Shared by every routine in this module; Connessione_ClientSock replaces it with a new
    ''' TcpClient on each connection, and the other routines use whichever instance is current.
    ''' </summary>
    Dim ClientSocket As TcpClient
    Dim ServerStream As NetworkStream
    ''' <summary>
    ''' Holds the text after the last complete reply, and any unfinished reply, between calls to
    ''' Ricezione_ClientSock, so a reply split across two reads is joined before it is parsed.
    ''' </summary>
    Dim RICEVUTO As String = ""   ' TESTO RICEVUTO DAL SERVER E NON ANCORA ANALIZZATO


    ' ------------------------------
    ' CONNESSIONE CLIENT SOCKET
    ' ------------------------------

    Sub Connessione_ClientSock()

        ' CONNESSIONE AL SERVER
        If ClientSocket IsNot Nothing Then ClientSocket.Close()
        ' The old client is closed and a new one is created, so each connection starts from a
        ' fresh socket.
        ClientSocket = New TcpClient()
        ' Clearing the buffer keeps leftover text from a previous connection from being joined to
        ' the first reply on the new one.
        RICEVUTO = ""
        ClientSocket.Connect(IP_SERVER, PORTA_SERVER)

        F_Base.Lbl_Stato.Text = "In Connessione"
        F_Base.Lbl_Stato.ForeColor = COLOR(2)

        ' A short pause before the credentials are sent.
        Ritardo(100)

        Richiesta_autorizzazione()

    End Sub

    Sub Richiesta_autorizzazione()

        F_Base.Lbl_Stato.Text = "In Autenticazione"

        Dim Risposta As String

        If ClientSocket.Connected Then

            ' INVIA CREDENZIALI DI ACCESSO AL SERVER
            Risposta = "COMM11*" & USERID & "*" & PASSWORD & "*" & RELASE & "*"
            ' Outgoing commands use the same framing the replies are parsed with: the code, then
            ' fields each followed by "*".
            ServerStream = ClientSocket.GetStream()
            Dim CODICE As [Byte]() = Encoding.ASCII.GetBytes(Risposta)
            ServerStream.Write(CODICE, 0, CODICE.Length)
            ServerStream.Flush()

            ' Turns on the socket timer at 500 ms. Ricezione_ClientSock switches this timer off
            ' while it handles a reply and back on afterwards.
            F_Base.Tmr_Sock.Interval = 500
            F_Base.Tmr_Sock.Enabled = True

        Else

            F_Base.Lbl_Stato.Text = "Non Connesso"
            ChiudeSock()

        End If

        F_Base.Lbl_Stato.Text = "In Connessione"
        F_Base.Lbl_Stato.ForeColor = COLOR(2)

    End Sub

    Sub ChiudeSock()

        ClientSocket.Close()

    End Sub

    ''' <summary>
    ''' When the socket is connected, each call swaps the label between two greens, so repeated
    ''' calls make it blink; otherwise it stays red.
    ''' </summary>
    Sub Led_Connessione_Socket()

        With F_Base

            If ClientSocket.Connected Then

                If .Lbl_LedConn.BackColor = System.Drawing.Color.Chartreuse Then
                    .Lbl_LedConn.BackColor = System.Drawing.Color.GreenYellow
                Else
                    .Lbl_LedConn.BackColor = System.Drawing.Color.Chartreuse
                End If

            Else
                .Lbl_LedConn.BackColor = System.Drawing.Color.Red

            End If

        End With

    End Sub

    ''' <summary>
    ''' Sends COMM38 with SOT_ATT to ask the server for the name of the zip file.
    ''' Ricezione_ClientSock handles the COMM39 reply.
    ''' </summary>
    Sub Richiesta_Nome_File_Zip_da_Scaricare_dal_Server()

        Dim Risposta As String

        If ClientSocket.Connected Then

            Ritardo(500)

            If ONLINE Then

                Risposta = "COMM38" & "*" & SOT_ATT & "*"
                ServerStream = ClientSocket.GetStream()
                Dim CODICE As [Byte]() = Encoding.ASCII.GetBytes(Risposta)
                ServerStream.Write(CODICE, 0, CODICE.Length)
                ServerStream.Flush()

            End If

        Else
            ' Reconnecting also calls Richiesta_autorizzazione, so the COMM11 credentials go out
            ' before the COMM38 request.
            Connessione_ClientSock()

            Ritardo(500)

            ' In both branches the request is sent only when ONLINE is true.
            If ONLINE Then

                Risposta = "COMM38" & "*" & SOT_ATT & "*"
                ServerStream = ClientSocket.GetStream()
                Dim CODICE As [Byte]() = Encoding.ASCII.GetBytes(Risposta)
                ServerStream.Write(CODICE, 0, CODICE.Length)
                ServerStream.Flush()

            End If

        End If

    End Sub

    Sub Ricezione_ClientSock()

        If Not ClientSocket.Connected Then

        Else
            ' The routine returns early only when nothing is waiting on the socket and nothing is
            ' left in the buffer. Leftover text alone is still parsed, so replies that arrived
            ' together are handled one per call.
            If ClientSocket.Available = 0 And RICEVUTO = "" Then Exit Sub

            ' The timer is stopped so that no tick is handled while a reply is being processed,
            ' including while a message box is open.
            F_Base.Tmr_Sock.Enabled = False

            Dim RISP As String, RISP_a() As Object
            RISP = ""
            ServerStream = ClientSocket.GetStream()
            Dim CODICE(10024) As Byte
            Dim NUM_BYTE As Integer = Math.Min(ClientSocket.Available, CODICE.Length)
            ' Read can return fewer bytes than requested, so NUM_BYTE is updated to the count
            ' actually read before the bytes are decoded.
            If NUM_BYTE > 0 Then NUM_BYTE = ServerStream.Read(CODICE, 0, NUM_BYTE)   ' LEGGE PACCHETTO DATI
            Dim RISP_b As String = RICEVUTO & System.Text.Encoding.ASCII.GetString(CODICE, 0, NUM_BYTE)

            ' UNA RISPOSTA FINISCE CON L'* CHE PRECEDE LA SEGUENTE (COMMxx) O CON L'* FINALE;
            ' IL RESTO ATTENDE IL PROSSIMO GIRO DEL TIMER, UNA RISPOSTA INCOMPLETA IL SUO SEGUITO
            Dim FINE As Integer = RISP_b.IndexOf("*COMM")
            ' Worked example: for "COMM12*7*A*B*3*COMM20*hi*", IndexOf finds the "*COMM" at 14.
            ' RISP becomes "COMM12*7*A*B*3*" and RICEVUTO keeps "COMM20*hi*". With no "*COMM" and
            ' a closing "*", the whole text is taken. With neither, FINE stays -1, the whole text
            ' is kept, and the routine waits for more data.
            If FINE < 0 And RISP_b.EndsWith("*") Then FINE = RISP_b.Length - 1
            RICEVUTO = RISP_b.Substring(FINE + 1)
            If FINE < 0 Then
                F_Base.Tmr_Sock.Enabled = True
                Exit Sub
            End If
            RISP = RISP & RISP_b.Substring(0, FINE + 1)

            ' ANALIZZA RISPOSTE I COMANDI RICEVUTI DAL SERVER
            Select Case RISP.Substring(0, 6)

                Case "COMM12"   ' AUTORIZZAZIONE ACCESSO 
                    ' Fields: 1 is the customer code, 2 and 3 make up the customer's name, and 4
                    ' is the number of days left on the licence.
                    RISP_a = Split(RISP, "*")
                    F_Login.Lbl_CodCliente.Text = RISP_a(1)
                    F_Login.Lbl_NomeCliente.Text = RISP_a(2) & " " & RISP_a(3)
                    F_Login.Lbl_Stato.Text = "Connesso"
                    F_Login.Lbl_Stato.ForeColor = COLOR(3)

                    ' Example: field 4 = "0" shows the expiry-today message, "5" shows the
                    ' five-day warning, and "15" shows nothing; Operazioni_di_Avvio1 runs in every
                    ' case.
                    If Not PRIMA_AUTENTICAZIONE Then
                        If IsNumeric(RISP_a(4)) Then
                            If Val(RISP_a(4)) = 0 Then MessageBox.Show("La Licenza di OMB® Scade Oggi.     " & vbNewLine & vbNewLine & "Contattare l'Assistenza per Rinnovarla.", "Option Market Balance®", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            If Val(RISP_a(4)) > 0 And Val(RISP_a(4)) < 11 Then MessageBox.Show("Tra " & RISP_a(4) & " Giorni la Licenza di OMB® è in Scadenza.     " & vbNewLine & vbNewLine & "Contattare l'Assistenza per Rinnovarla.", "Option Market Balance®", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        Operazioni_di_Avvio1()
                    End If

                Case "COMM13"   ' ACCESSO NEGATO
                    F_Login.Lbl_Stato.Text = "Non Autenticato"
                    F_Login.Lbl_Stato.ForeColor = COLOR(4)
                    Beep()
                    MessageBox.Show("Autenticazione Non Riuscita, UserId o Password Errati.", "Errore Credenziali", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ChiudeSock()

                Case "COMM14"   '  AUTORIZZATO ACCESSO MULTI ISTANZE CON STESSA USERID
                    RISP_a = Split(RISP, "*")
                    ' Sends field 1 back together with the value 1 in a COMM15 message.
                    Dim RISPOSTA As String = "COMM15*" & RISP_a(1) & "*" & 1 & "*"    ' UTENTE AUTORIZZATO DISCONNETTERE ALTRA ISTANZA
                    ServerStream = ClientSocket.GetStream()
                    Dim CODICE_INVIO As [Byte]() = Encoding.ASCII.GetBytes(RISPOSTA)
                    ServerStream.Write(CODICE_INVIO, 0, CODICE_INVIO.Length)
                    ServerStream.Flush()

                Case "COMM16"   '   DISCONNESSO DA ALTRA ISTANZA
                    F_Login.Lbl_Stato.Text = "Disconnesso"
                    F_Login.Lbl_Stato.ForeColor = COLOR(4)
                    MessageBox.Show("Disconnesso da Altra Istanza Aperta con Stessa UserId e Password." & vbNewLine & vbNewLine & "Option Market Balance® sarà chiuso.", "Sconnessione da Server", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ChiudeSock()
                    End

                ' COMANDO RICONOSCIMENTO
                Case "COMM17"
                    RISP_a = Split(RISP, "*")
                    Beep()
                    ' Both outcomes show the server's text and close the socket; only the else
                    ' branch also ends the application.
                    If RISP_a(1) = "1" Then   ' RICONOSCIMENTO ESEGUITO
                        MessageBox.Show(RISP_a(2), "Option Market Balance®", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ChiudeSock()
                    Else   ' RICONOSCIMENTO NEGATO
                        MessageBox.Show(RISP_a(2), "Option Market Balance®", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ChiudeSock()
                        End
                    End If

                Case "COMM19"  ' AGGIORNAMENTO RELASE
                    F_Login.Lbl_Stato.Text = "Disconnesso"
                    F_Login.Lbl_Stato.ForeColor = COLOR(4)
                    RISP_a = Split(RISP, "*")

                    Dim Risposta As DialogResult
                    Risposta = MessageBox.Show(RISP_a(3), "Aggiornamento Relase", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    ' The socket is closed before the answer is acted on. Yes with field 1 = "1"
                    ' calls Aggiornamento with field 2, Yes with any other value ends the program,
                    ' and No leaves it running while disconnected.
                    ChiudeSock()
                    If Risposta = Windows.Forms.DialogResult.Yes Then
                        If RISP_a(1) = "1" Then   ' AGGIORNA RELASE
                            Aggiornamento(RISP_a(2))
                        Else
                            End
                        End If
                    End If

                Case "COMM20"
                    RISP_a = Split(RISP, "*")
                    If F_Msg.Visible = True Then
                        ' While F_Msg is open, the text goes into the first empty slot from 1 to
                        ' 30 of MSG_SERVER; if every slot is full, the message is dropped.
                        For N As Integer = 1 To 30
                            If MSG_SERVER(N) = "" Then
                                MSG_SERVER(N) = RISP_a(1)
                                Exit For
                            End If
                        Next N
                    Else
                        Messaggio_Dal_Server(RISP_a(1))
                    End If
                Case "COMM25"
                    RISP_a = Split(RISP, "*")
                    ' Takes everything after "COMM25*" (7 characters), not just field 1, so chat
                    ' text that contains asterisks is not cut short. Example: "COMM25*ciao*" gives
                    ' "ciao".
                    RISP_a(1) = Replace(RISP.Substring(7), "*", "")  ' ELIMINA ASTERISCHI INSERITI DALL'UTENTE
                    For N As Integer = 10 To 99
                        RISP_a(1) = Replace(RISP_a(1), "COMM" & N, "") ' ELIMINA USO ILLECITO DI COMMx INSERITO DA UTENTE
                    Next

                    Testo_Chat(RISP_a(1))
                ' COMM31 is only consumed from the buffer; no action is taken.
                Case "COMM31"
                  ' COMANDO CONTROLLO SOCKET
                Case "COMM39"
                    RISP_a = Split(RISP, "*")
                    ' Field 1 is passed both to the download and to the unzip step, field 2 only
                    ' to the download. The pauses separate download, unzip and
                    ' Operazioni_di_Avvio2.
                    Scarica_File_Storico_Da_Server(RISP_a(1), RISP_a(2))

                    System.Threading.Thread.Sleep(500)
                    Unzippa_File_Storico(RISP_a(1))
                    System.Threading.Thread.Sleep(500)
                    Operazioni_di_Avvio2()
                    
            End Select

            ' Turned back on after every handled reply, so the next tick can parse whatever is
            ' still in RICEVUTO.
            F_Base.Tmr_Sock.Enabled = True
        End If

    End Sub

   
End Module
