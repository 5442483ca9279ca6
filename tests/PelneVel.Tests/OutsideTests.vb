''' <summary>
''' The jobs that reach outside the program: the update check (against a listener of the test on
''' the update address, http://localhost:8765/), the support mail (against an SMTP listener of the
''' test on port 25, where the hosts file points mail.gawab.com), registration and the tray menu.
''' </summary>
Public Class OutsideTests
    ''' <summary>
    ''' Starts the listener on the update address before returning, so the form's request cannot
    ''' arrive before anyone is listening. The task then serves exactly one request with the given
    ''' status and body, and yields the path that was asked for. Callers dispose the listener, which
    ''' also stops it.
    ''' </summary>
    Private Shared Function ServeUpdate(ByVal listener As Net.HttpListener, ByVal answer As String, Optional ByVal status As Integer = 200) As Task(Of String)
        listener.Prefixes.Add("http://localhost:8765/")
        listener.Start()
        Return Task.Run(Function()
                            Dim context = listener.GetContext()
                            Dim body = Text.Encoding.UTF8.GetBytes(answer)
                            context.Response.StatusCode = status
                            context.Response.OutputStream.Write(body, 0, body.Length)
                            context.Response.Close()
                            Return context.Request.Url.AbsolutePath
                        End Function)
    End Function

    <Fact>
    Public Sub TheUpdateTextServedForThisVersionIsShown()
        SaveSetup({NewDir()}, {}, NewDir())
        Using form = LoadedForm(), listener As New Net.HttpListener
            ' Serves one answer and keeps the requested path, so the test can check which version
            ' the form asked about.
            Dim asked = ServeUpdate(listener, "PelneVel 1.2.5.0 is out.")
            Dim said As New List(Of String)
            AnswerMessageBox(DialogResult.No, said)

            ' The check is called on the test thread. The message box it opens therefore runs its
            ' modal loop here, where the timer from AnswerMessageBox can tick and answer it before
            ' this call returns.
            Invoke(form, "doUpdateCheckThreaded")

            ' The requested path carries the running version, so the served text is the one meant
            ' for this version.
            Assert.Equal("/1.2.4.9", asked.Result)
            Assert.Equal({"Update available", "PelneVel 1.2.5.0 is out."}, said)
        End Using
    End Sub

    <Fact>
    Public Sub ABlankUpdateAnswerShowsNothing()
        SaveSetup({NewDir()}, {}, NewDir())
        Dim said As New List(Of String)
        ' The answer timer sits in the Using block because no box is expected. Disposing it
        ' withdraws the answer, so it cannot answer a box opened later.
        Using form = LoadedForm(), listener As New Net.HttpListener, answer = AnswerMessageBox(DialogResult.No, said)
            ' The body is only whitespace and a line break, and the assertion below expects no
            ' message box for it.
            ServeUpdate(listener, " " & vbCrLf)
            Invoke(form, "doUpdateCheckThreaded")
        End Using
        Assert.Empty(said)
    End Sub

    <Fact>
    Public Sub AFailedUpdateCheckIsWrittenToTheLog()
        SaveSetup({NewDir()}, {}, NewDir())
        Using form = LoadedForm(), listener As New Net.HttpListener
            ' A 404 makes the check fail. The failure should land in the log file in the app-data
            ' folder that FormHelper's constructor set aside.
            ServeUpdate(listener, "Not here", 404)
            Invoke(form, "doUpdateCheckThreaded")
        End Using
        Assert.Contains("Update check failed: ", File.ReadAllText(PelneVel.PelneVel.getAppdataDir() & "/logfile.log"))
    End Sub

    <Fact>
    Public Sub TheUpdateQuestionIsAskedOnceAndTheAnswerKept()
        ' Deleting the stored answer undoes what LoadedForm would write, so the first start below
        ' has to ask the update question itself.
        File.Delete(PelneVel.PelneVel.getAppdataDir() & "/RegistrySettings.xml")
        SaveSetup({NewDir()}, {}, NewDir())
        Dim said As New List(Of String)
        ' The form is started twice with a one-box answer each time. If the second start asked
        ' again, said would hold four strings instead of two.
        For Each start In {1, 2}
            ' The form is created and loaded directly rather than through LoadedForm, which would
            ' write the answer file before the form could ask.
            Using answer = AnswerMessageBox(DialogResult.No, said), form As New PelneVel.PelneVel
                Invoke(form, "formSetup_load", form, EventArgs.Empty)
            End Using
        Next
        Assert.Equal({"Update check", "Should PelneVel look for updates each time it starts?"}, said)
        ' The No answer is kept as the string "False" under StartWithCheckUpdate.
        Assert.Equal("False", New backupXML(PelneVel.PelneVel.getAppdataDir() & "/RegistrySettings.xml").strFileGetValueFromXML("StartWithCheckUpdate"))
    End Sub

    ''' <summary>Takes one mail as an SMTP server does and returns what came after DATA.</summary>
    Private Shared Function ReceiveMail(ByVal server As Net.Sockets.TcpListener) As String
        ' Accepts one client and speaks just enough of the protocol: a 220 greeting, 354 to DATA,
        ' and 250 to every other command until QUIT. AutoFlush and CRLF line ends send each reply
        ' as a whole line at once.
        Using client = server.AcceptTcpClient(), reader As New StreamReader(client.GetStream()), writer As New StreamWriter(client.GetStream())
            writer.AutoFlush = True
            writer.NewLine = vbCrLf
            writer.WriteLine("220 ready")
            Dim data As New Text.StringBuilder
            Dim line As String = reader.ReadLine()
            ' A closed connection, where the read returns Nothing, ends the loop the same way QUIT
            ' does.
            Do Until line Is Nothing OrElse line.StartsWith("QUIT")
                If line.StartsWith("DATA") Then
                    writer.WriteLine("354 go on")
                    line = reader.ReadLine()
                    ' Body lines are collected up to the lone "." terminator, and the 250 after
                    ' this loop acknowledges the whole message.
                    Do Until line = "."
                        data.AppendLine(line)
                        line = reader.ReadLine()
                    Loop
                End If
                writer.WriteLine("250 ok")
                line = reader.ReadLine()
            Loop
            writer.WriteLine("221 bye")
            Return data.ToString()
        End Using
    End Function

    <Fact>
    Public Sub TheSupportMailRefusesAnEmptyFieldAndSendsTheSettingsAndTheLog()
        SaveSetup({NewDir()}, {}, NewDir())
        ' The server starts before the form sends anything. It is stopped in Finally so the port
        ' is freed even when an assertion fails.
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 25)
        server.Start()
        Try
            ' Receiving runs on a worker thread because the test thread is busy in the Help
            ' dialog's modal loop while the mail is sent.
            Dim mail = Task.Run(Function() ReceiveMail(server))
            Dim said As New List(Of String)
            Using form = LoadedForm()
                Invoke(form, "tmrMainTimerTick", form, EventArgs.Empty)
                ' Writing a line makes sure logfile.log exists and has content to be attached.
                Invoke(form, "writelog", "A line of the log")
                AnswerNextDialog(Of PelneVel.Help)(Sub(help)
                                              ' The main timer goes on storing its interval while the settings are attached.
                                              Dim until = DateTime.Now.AddSeconds(1.5)
                                              ' DoEvents keeps the form's timers ticking for 1.5
                                              ' seconds while Help is open, so the settings file
                                              ' is still being written as the mail attaches it.
                                              Do While DateTime.Now < until
                                                  Application.DoEvents()
                                              Loop
                                              help.TextBoxHelpName.Text = "Ann"
                                              help.TextBoxHelpProblem.Text = "The backup stops."
                                              ' Answers three boxes in turn: the refusal for the
                                              ' empty e-mail field, the send question, and the
                                              ' success note. The caption and text of each go into
                                              ' said, six strings in all.
                                              AnswerMessageBoxes({DialogResult.OK, DialogResult.OK, DialogResult.OK}, said)
                                              ' This first click is made with the e-mail field
                                              ' still empty.
                                              help.Button_HelpSendEmail.PerformClick()
                                              help.TextBoxHelpEmail.Text = "ann@example.com"
                                              help.Button_HelpSendEmail.PerformClick()
                                          End Sub)
                ' The click blocks in Help's modal loop until the answer above has finished.
                Click(form, "cmdHelp_Click")
                ' The attached settings file is free again: an option can be saved.
                Click(form, "cbxLogErrors_Click")
            End Using

            ' Captions sit at the even indexes of said, so indexes 0, 2 and 4 are the three boxes
            ' in order.
            Assert.Equal({"Missing info", "Send mail?", "Email successful"}, {said(0), said(2), said(4)})
            ' said(3) is the send question's text, which ends with the attached paths one per
            ' line, with the log last.
            Assert.EndsWith("Settings.xml" & vbNewLine & PelneVel.PelneVel.getAppdataDir() & "\logfile.log", said(3))
            ' Waits at most ten seconds for the server to reach QUIT or a closed connection.
            Assert.True(mail.Wait(10000))
            Assert.Contains("The backup stops.", mail.Result)
            Assert.Contains("name=Settings.xml", mail.Result)
            Assert.Contains("name=logfile.log", mail.Result)
        Finally
            server.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub RegistrationKeepsItsValuesAndRefusesACodeWithoutAName()
        SaveSetup({NewDir()}, {}, NewDir())
        ' Blanking the three stored registration values makes the dialog open with empty fields.
        For Each key In {"Name", "Email", "Code"}
            SaveSetting("PelneVel", "PelneVelSettingReg", key, String.Empty)
        Next
        Dim said As New List(Of String)
        Dim refusedWhileOpen As Boolean
        Dim kept() As String = Nothing
        Using form = LoadedForm()
            ' E-mail and code are filled but not the name, so the first OK should be refused with
            ' a message box while the dialog stays open.
            AnswerNextDialog(Of Registration)(Sub(registration)
                                                  registration.TextBox_RegEmail.Text = "ann@example.com"
                                                  registration.TextBox_RegCode.Text = "CODE-1"
                                                  AnswerMessageBox(DialogResult.OK, said)
                                                  registration.OK_Button.PerformClick()
                                                  ' Read right after the refused click, while still
                                                  ' inside the dialog's modal loop.
                                                  refusedWhileOpen = registration.Visible
                                                  registration.TextBox_RegName.Text = "Ann"
                                                  ' The second OK has a name, so it should close the
                                                  ' dialog and store all three values.
                                                  registration.OK_Button.PerformClick()
                                              End Sub)
            Click(form, "RegisterToolStripMenuItem_Click")
            ' Opening the dialog again reads back what was stored, then cancels without changing
            ' it.
            AnswerNextDialog(Of Registration)(Sub(registration)
                                                  kept = {registration.TextBox_RegName.Text, registration.TextBox_RegEmail.Text, registration.TextBox_RegCode.Text}
                                                  registration.Cancel_Button.PerformClick()
                                              End Sub)
            Click(form, "RegisterToolStripMenuItem_Click")
        End Using

        Assert.Equal("Pemberitahuan", said(0))
        Assert.True(refusedWhileOpen)
        Assert.Equal({"Ann", "ann@example.com", "CODE-1"}, kept)
    End Sub
End Class
