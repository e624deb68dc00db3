''' <summary>
''' Omb.exe online: against the licence server's stand-in (stubs/licence_server.py), and behind a
''' granted login against the test's own peer (Peer). All on port 3100, so in one class.
''' </summary>
Public Class OnlineTests

    ''' <summary>Runs the calling test in a child against the licence server's stand-in; returns
    ''' what the child and the server wrote, or Nothing in the child.</summary>
    Private Function Contro_Il_Server(ByRef server_output As String, <Runtime.CompilerServices.CallerMemberName> Optional ByVal test As String = "") As String
        ' In the child, where TEST_CHILD is set, the function returns Nothing at once so the test
        ' body runs there; only the host starts the server and reads its output.
        If Environment.GetEnvironmentVariable("TEST_CHILD") IsNot Nothing Then Return Nothing
        ' Every test in this class uses port 3100, so the server lives for just one child run, and
        ' Using disposes it even if In_Child throws.
        Using server = Programs.Start_Server(Programs.Stub("licence_server.py"), 3100)
            ' Assigning to the function's name sets the result but lets the server still be
            ' stopped and read below.
            Contro_Il_Server = Programs.In_Child(Me, test:=test)
            ' ReadToEnd returns only at the end of the stream, so the server is killed first;
            ' otherwise the read would wait until the server exited by itself.
            server.Kill()
            server_output = server.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub Empty_UserId_Asks_For_It_And_Does_Not_Connect()
        Dim server_output As String = Nothing
        Dim output = Contro_Il_Server(server_output)
        If output IsNot Nothing Then
            ' After Trim, the output must split on vbLf into exactly these two lines; any extra
            ' line the child writes makes the arrays differ.
            Assert.Equal({"MessageBox Errore Credenziali: Inserire UserId", "passed"}, output.Trim().Split({vbLf}, StringSplitOptions.None))
            ' An empty server output shows the click sent nothing when UserId is blank.
            Assert.Equal("", server_output)
            Return
        End If
        ' This is the child's part: the login form is shown and Online is clicked with no UserId
        ' typed.
        Avvio.Login.Show()
        Avvio.Login.Cmd_Online.PerformClick()
        Assert.False(ONLINE)
    End Sub

    <Fact>
    Public Sub The_Licence_Server_Refuses_The_Login_And_The_Socket_Is_Closed()
        Dim server_output As String = Nothing
        Dim output = Contro_Il_Server(server_output)
        If output IsNot Nothing Then
            ' The stub saw one COMM11 line, with the mixed-case UserId typed below arriving in
            ' lower case, and then saw the socket close.
            Assert.Equal("COMM11*mario**2.02*" & vbLf & "closed", server_output.Trim())
            Assert.Contains("MessageBox Errore Credenziali: Autenticazione Non Riuscita, UserId o Password Errati.", output)
            Assert.EndsWith("passed", output.Trim())
            Return
        End If
        Avvio.Login.Show()
        Avvio.Login.Text_UserID.Text = "MaRio"
        Avvio.Login.Cmd_Online.PerformClick()
        ' The refusal comes back over the socket, so the test waits for the label instead of
        ' checking it right after the click.
        Assert.True(Peer.Attendi(Function() Avvio.Login.Lbl_Stato.Text = "Non Autenticato"))
    End Sub

    <Fact>
    Public Sub Granted_Login_Downloads_The_Data_Starts_And_Changes_Underlying()
        If Programs.Passed_In_Child(Me) Then Return
        Using peer As New Peer
            ' Accesso completes a granted login with the test's Peer, and the three labels show
            ' the client data the peer sent.
            peer.Accesso()
            Assert.Equal({"C001", "Mario Rossi", "Connesso"}, {Avvio.Login.Lbl_CodCliente.Text, Avvio.Login.Lbl_NomeCliente.Text, Avvio.Login.Lbl_Stato.Text})
            peer.Servi_Dati("FtseMib", "Dax")
            ' COMM39 names the zip and the port to fetch it from; once loaded, the main window
            ' opens and the login form hides.
            peer.Invia("COMM39*FtseMib.zip*" & peer.Ftp_Port & "*")
            Assert.True(Peer.Attendi(Function() Avvio.Base.Visible))
            Assert.False(Avvio.Login.Visible)
            Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Archivi", "FtseMib_Storico.txt")))
            ' Only the unpacked text files stay in Archivi; the zip itself is gone after loading.
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Archivi", "FtseMib.zip")))
            ' The value follows the rule call OI = 1000n + 100k + d: with expiry n = 1, strike k =
            ' 1 and newest day d = 1 it is 1000 + 100 + 1 = 1101.
            Assert.Equal(1101.0, Y_GRAF_OI_C(1))

            ' Picking the second underlying (index 1) shows the loading frame and sends COMM38
            ' with 2, the index plus one.
            Avvio.Base.Cmb_Sot.SelectedIndex = 1
            Assert.True(Avvio.Base.Frm_InCariamento.Visible)
            Assert.Equal("In Caricamento Dati:  Dax", Avvio.Base.Lbl_InCaricamento.Text)
            Assert.Equal("COMM38*2*", peer.Ricevi())
            peer.Invia("COMM39*Dax.zip*" & peer.Ftp_Port & "*")
            Assert.True(Peer.Attendi(Function() Not Avvio.Base.Frm_InCariamento.Visible))
            Assert.Equal("Dax_Opz_18_12_26.txt", NOME_FILE_SCAD(1)) : Assert.Equal(5.0, P_VAL_OP)
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Archivi", "Dax.zip")))
        End Using
    End Sub

    <Fact>
    Public Sub The_Licence_Expiry_Box_Shows_For_0_To_10_Days_Left()
        Dim output = Programs.In_Child(Me)
        If output IsNot Nothing Then
            ' Splitting on "MessageBox " and skipping the text before the first match gives one
            ' entry per box shown.
            Dim boxes = output.Split({"MessageBox "}, StringSplitOptions.None).Skip(1).ToArray()
            ' Three COMM12 logins give only two boxes: 0 days and 10 days each show one, while 11
            ' days shows none.
            Assert.Equal(2, boxes.Length)
            Assert.StartsWith("Option Market Balance®: La Licenza di OMB® Scade Oggi.", boxes(0))
            Assert.StartsWith("Option Market Balance®: Tra 10 Giorni la Licenza di OMB® è in Scadenza.", boxes(1))
            Assert.EndsWith("passed", output.Trim())
            Return
        End If
        Using peer As New Peer
            peer.Accesso("0")
            For Each giorni In {"10", "11"}
                ' Resetting PRIMA_AUTENTICAZIONE makes each COMM12 count as a first login again,
                ' and the program answers each with COMM38*1*.
                PRIMA_AUTENTICAZIONE = False
                peer.Invia("COMM12*C001*Mario*Rossi*" & giorni & "*")
                Assert.Equal("COMM38*1*", peer.Ricevi())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Messages_Of_The_Server_While_Connected()
        If Programs.Passed_In_Child(Me) Then Return
        Using peer As New Peer
            peer.Accesso()
            ' the connection LED blinks green
            Assert.True(Peer.Attendi(Function() Avvio.Base.Lbl_LedConn.BackColor = Color.Chartreuse))
            ' The LED must show both greens in turn, so it blinks rather than staying one colour.
            Assert.True(Peer.Attendi(Function() Avvio.Base.Lbl_LedConn.BackColor = Color.GreenYellow))

            peer.Invia("COMM14*77*")
            ' COMM14 carrying 77 is answered with COMM15, the same 77, and 1.
            Assert.Equal("COMM15*77*1*", peer.Ricevi())
            ' a reply split over two reads, then two replies in one read
            peer.Invia("COMM14*7") : Ritardo(1000) : peer.Invia("8*COMM20*Primo*")
            Assert.Equal("COMM15*78*1*", peer.Ricevi())

            ' a second message while the first is open waits for OK
            Assert.True(Peer.Attendi(Function() Avvio.Msg.Visible AndAlso Avvio.Msg.Text_Msg_Server.Text = "Primo"))
            peer.Invia("COMM20*Secondo*")
            ' While the first box is still open, the second text only waits in MSG_SERVER and does
            ' not replace the shown text.
            Assert.True(Peer.Attendi(Function() MSG_SERVER.Contains("Secondo")))
            Assert.Equal("Primo", Avvio.Msg.Text_Msg_Server.Text)
            Avvio.Msg.OK_Button.PerformClick()
            ' The form is read again after OK, because it is then the box that shows the second
            ' text.
            Dim secondo = Avvio.Msg
            Assert.True(secondo.Visible) : Assert.Equal("Secondo", secondo.Text_Msg_Server.Text)
            secondo.OK_Button.PerformClick()
            Assert.False(secondo.Visible)

            peer.Invia("COMM25*Ciao COMM45a tutti*")
            ' The COMM45 inside the chat text is removed: "Ciao COMM45a tutti" is shown as "Ciao a
            ' tutti".
            Assert.True(Peer.Attendi(Function() Avvio.Base.Text_Chat.Text = "Ciao a tutti" & vbCrLf))
            peer.Invia("COMM31*")
            Ritardo(1000)
            ' A second after COMM31, the chat text is unchanged.
            Assert.Equal("Ciao a tutti" & vbCrLf, Avvio.Base.Text_Chat.Text)

            peer.Invia("COMM17*1*Riconosciuto*")
            ' COMM17 with 1 makes the program close the socket, and the LED turns red.
            Assert.True(peer.Chiusa())
            Assert.True(Peer.Attendi(Function() Avvio.Base.Lbl_LedConn.BackColor = Color.Red))
        End Using
    End Sub

    ''' <summary>In the child, logs in and sends MESSAGGIO, then waits: a test that ends the program
    ''' sees no "passed". In the host, returns the child's output.</summary>
    Private Function Dopo_L_Accesso(ByVal messaggio As String, Optional ByVal answer As String = "OK", Optional ByVal folder As String = Nothing,
                                    Optional ByVal http_proxy As String = "",
                                    <Runtime.CompilerServices.CallerMemberName> Optional ByVal test As String = "") As String
        ' In the host, In_Child returns the child's output and the peer part is skipped; in the
        ' child it returns Nothing, so the login and message happen there.
        Dim output = Programs.In_Child(Me, answer, folder, http_proxy, test)
        If output Is Nothing Then
            Using peer As New Peer
                peer.Accesso()
                peer.Invia(messaggio)
                ' The three-second wait keeps the peer open so the program can act on the message
                ' before Using closes the connection.
                Ritardo(3000)
            End Using
        End If
        Return output
    End Function

    <Fact>
    Public Sub COMM16_Disconnects_And_Ends()
        Dim output = Dopo_L_Accesso("COMM16*")
        ' Nothing means this is the child, which has already done its work.
        If output Is Nothing Then Return
        Assert.Contains("MessageBox Sconnessione da Server: Disconnesso da Altra Istanza", output)
        ' The program ended before the test method returned, so the child never writes "passed".
        Assert.DoesNotContain("passed", output)
    End Sub

    <Fact>
    Public Sub COMM17_Refused_Shows_Its_Text_And_Ends()
        Dim output = Dopo_L_Accesso("COMM17*0*Non riconosciuto*")
        If output Is Nothing Then Return
        ' The output is only the box, whose text is the part after "0*".
        Assert.Equal("MessageBox Option Market Balance®: Non riconosciuto", output.Trim())
    End Sub

    <Fact>
    Public Sub COMM19_Yes_With_1_Ends_And_Upgrade_Exe_Updates_And_Restarts_Omb_Exe()
        ' The update host and its folder are made only in the host; the child gets them through
        ' In_Child.
        Dim folder As String = Nothing, http_proxy = "", host As Diagnostics.Process = Nothing
        If Environment.GetEnvironmentVariable("TEST_CHILD") Is Nothing Then
            folder = Programs.New_Folder()
            ' the update's Omb.exe is Tests.exe, which leaves started.txt in its folder
            host = Programs.Start_Update_Host("Omb_203.zip", "Omb.exe", folder, http_proxy)
        End If
        Try
            ' The "Yes" answer confirms the update box, and the 1 flag makes the program end and
            ' hand over to Upgrade.exe.
            Dim output = Dopo_L_Accesso("COMM19*1*Omb_203.zip*Nuova versione*", "Yes", folder, http_proxy)
            If output Is Nothing Then Return
            ' then what Upgrade.exe writes: the trace of aggiornamento.txt's Process.Start under Mono
            Assert.StartsWith("MessageBox Aggiornamento Relase: Nuova versione", output.Trim())
            ' Upgrade.exe read path.txt in the test's folder, downloaded and unzipped there, and restarted Omb.exe from it
            Assert.True(Peer.Attendi(Function() File.Exists(Path.Combine(folder, "started.txt"))))
        Finally
            ' Finally stops the update host even when an assertion fails; in the child host is
            ' Nothing and the ?. skips the call.
            host?.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub COMM19_Yes_With_0_Ends()
        Dim output = Dopo_L_Accesso("COMM19*0*x.zip*Vecchia*", "Yes")
        ' With flag 0, answering Yes still ends the program, so the box is the only output.
        If output IsNot Nothing Then Assert.Equal("MessageBox Aggiornamento Relase: Vecchia", output.Trim())
    End Sub

    <Fact>
    Public Sub COMM19_No_Stays()
        Dim output = Dopo_L_Accesso("COMM19*1*x.zip*Nuova*", "No")
        ' Answering No keeps the program running, so the child also writes "passed".
        If output IsNot Nothing Then Assert.Equal("MessageBox Aggiornamento Relase: Nuova" & vbLf & "passed", output.Trim())
    End Sub

    <Fact>
    Public Sub A_Failed_Download_Says_So_And_Ends()
        ' Port 1 serves no file, so the download fails and the program closes with the error box.
        Dim output = Dopo_L_Accesso("COMM39*FtseMib.zip*1*")
        If output Is Nothing Then Return
        Assert.Equal("MessageBox Chiusura Programma: Errore Nello Scarico Dati, Option Balance verrà Chiuso", output.Trim())
    End Sub

End Class
