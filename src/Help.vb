' Collects a user's problem report and mails it over SMTP to a fixed support address, together
' with any files queued through addFileToMessage. Callers set strVersion and add files before the
' user presses send. Each added path becomes an attachment on the one shared MailMessage and a
' line in the list shown in the confirmation prompt. The send handler checks the fields and locks
' the form while sending. It closes the form on success or cancel, while a failed send leaves it
' open for another try.
Imports System.Net.Mail

Public Class Help
    ''' <summary>
    ''' Version text that goes into the mail subject; the caller sets it before sending.
    ''' </summary>
    Public strVersion As String = String.Empty
    Private objHelpMessage As New MailMessage
    ''' <summary>
    ''' Newline-separated list of the attached paths, shown in the send confirmation.
    ''' </summary>
    Private strFiles As String = String.Empty

    Private Sub Button_HelpSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_HelpSendEmail.Click
        Dim colorLine As Color
        If TextBoxHelpEmail.Text = String.Empty _
            Or TextBoxHelpName.Text = String.Empty _
            Or TextBoxHelpProblem.Text = String.Empty Then
            'Make sure no fields are blank
            MessageBox.Show("You're missing some info, please complete all fields to help remedy this problem as quickly as possible." _
                                        , "Missing info", MessageBoxButtons.OK)
            Return
        End If

        ' Stays True if the user cancels, so cancelling also closes the form; only a failed send
        ' clears it.
        Dim blnClose = True '//set a flag for closing the window on success
        If MessageBox.Show("Please note the exact error message(s) that you see, as well as the situation in which the problem occurs." _
                                        & vbNewLine & "The following files will also be sent:" & strFiles, "Send mail?", _
                                        MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
            Try
                'Disable the form to prevent any attempts to change while mail is being sent
                TextBoxHelpEmail.Enabled = False
                TextBoxHelpName.Enabled = False
                TextBoxHelpProblem.Enabled = False
                Button_HelpSendEmail.Enabled = False
                ' Saved so Finally can restore it; the red colour marks that a send is in
                ' progress.
                colorLine = Label_HelpTime.ForeColor
                Label_HelpTime.ForeColor = Color.Red

                Dim objSMTPmail As New SmtpClient
                Dim mailFrom As MailAddress

                mailFrom = New MailAddress(TextBoxHelpEmail.Text, TextBoxHelpName.Text)
                objSMTPmail.Host = "mail.gawab.com"
                objSMTPmail.Port = 25
                objHelpMessage.From = mailFrom
                ' Cleared first so that a retry after a failed send doesn't add the recipient
                ' twice.
                objHelpMessage.To.Clear()
                objHelpMessage.To.Add("help@support.example")
                objHelpMessage.Body = TextBoxHelpProblem.Text & vbCrLf & vbCrLf & "My database: " _
                                    & GetSetting("PelneVel", "Settings", "DestinationPath", String.Empty)
                objHelpMessage.Subject = "project_tracking_system_backup help file report (v." & strVersion

                ' Lets the disabled controls and red label repaint before Send blocks the UI
                ' thread.
                Threading.Thread.Sleep(100)
                Application.DoEvents()
                Threading.Thread.Sleep(100)

                objSMTPmail.Send(objHelpMessage)
                objHelpMessage.Dispose()
                MessageBox.Show("Email successfully sent", "Email successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Email failed", MessageBoxButtons.OK)
                ' Keeps the form open, with the message and its attachments still in place, for
                ' another attempt.
                blnClose = False
            Finally
                Label_HelpTime.ForeColor = colorLine
                TextBoxHelpEmail.Enabled = True
                TextBoxHelpName.Enabled = True
                TextBoxHelpProblem.Enabled = True
                Button_HelpSendEmail.Enabled = True
            End Try
        End If

        If blnClose Then Me.Close()

    End Sub
    ''' <summary>
    ''' The attached files stay open until their attachments are disposed, sent or not (Mono's
    ''' MailMessage.Dispose leaves them open), and the program goes on writing its settings file.
    ''' </summary>
    Private Sub Help_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        objHelpMessage.Attachments.Dispose()
    End Sub

    Public Sub addFileToMessage(ByVal strFileName As String)
        ' Empty or missing paths are skipped without notice, so they never appear in the listed
        ' files.
        If strFileName = String.Empty OrElse Not My.Computer.FileSystem.FileExists(strFileName) Then Return
        Dim attachmentFile As New Attachment(strFileName)
        objHelpMessage.Attachments.Add(attachmentFile)
        ' Adding a.txt and then b.txt gives "a.txt", a newline, then "b.txt".
        If strFiles <> String.Empty Then strFiles &= vbNewLine
        strFiles &= strFileName
    End Sub
End Class
