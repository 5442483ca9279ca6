''' <summary>
''' Dialog that collects a registration code, name and email and keeps them in per-user application
''' settings, in the section named after the application plus "SettingReg". The constructor loads
''' the three fields from that section, so reopening the dialog shows the last saved values. On OK
''' the input is checked and saved, then mailed by SMTP when a code is present. A key derived from
''' the version is written before the dialog closes with OK. Cancel closes without saving.
''' </summary>
Public Class Registration
    ''' <summary>
    ''' Created once per dialog instance and disposed after a successful send in OK_Registration.
    ''' </summary>
    Dim objMailMessage As New System.Net.Mail.MailMessage()

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TextBox_RegCode.Text = GetSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", "Code", String.Empty)
        TextBox_RegEmail.Text = GetSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", "Email", String.Empty)
        TextBox_RegName.Text = GetSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", "Name", String.Empty)
    End Sub

    ''' <summary>
    ''' Name and email are required only when a code is entered. With an empty code, all three
    ''' values are still saved, nothing is mailed and the dialog returns OK.
    ''' </summary>
    Private Sub OK_Registration(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If (TextBox_RegCode.Text = String.Empty) = False Then
            If (TextBox_RegEmail.Text = String.Empty) OrElse (TextBox_RegName.Text = String.Empty) Then
                ' Showing Message>
                MessageBox.Show("Nama lengkap dan Email harus diisi untuk registrasi." & Chr(13) & Chr(13) & "Jika tidak, pilih Batal dan Tekan Tombol ""Pesan Kode"" untuk mendapatkan kode registrasi dari PT. Mitra Perangkat Lunak.", "Pemberitahuan", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Returning here leaves the dialog open with nothing saved.
                Exit Sub
            End If
        End If

        ' These values are saved before the mail attempt, so they persist even if sending fails.
        SaveSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", "Code", TextBox_RegCode.Text)
        SaveSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", "Email", TextBox_RegEmail.Text)
        SaveSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", "Name", TextBox_RegName.Text)

        If (TextBox_RegCode.Text = String.Empty) = False Then
            ' New Code
            Dim NewCode As String = TextBox_RegCode.Text

            ' Sending Email>>
            Try
                ' Any exception from building or sending the mail is caught and discarded, so
                ' registration still completes and the dialog closes with OK.
                Dim mySmtpClient As New System.Net.Mail.SmtpClient()

                ' add from (sender) email address
                Dim mailFrom As New System.Net.Mail.MailAddress(String.Empty & Chr(99) & "unah&&&&@" & Chr(109) & "ail.c&&&%%om")

                mySmtpClient.Host = "gordius.qwd:156679:345960::7130&&&&:.51%%%%%.25&&&&2."
                mySmtpClient.Port = 25

                ' add objMailMessage.From
                objMailMessage.From = mailFrom

                ' add recipient
                objMailMessage.To.Add(String.Empty & Chr(99) & "unah&&&&@" & Chr(109) & "ail.c&&&%%om")

                ' build message body
                Dim bodyString As String = String.Empty

                bodyString = bodyString & "Nama Penggguna: " & TextBox_RegName.Text & Chr(13)
                bodyString = bodyString & "Email Pengguna: " & TextBox_RegEmail.Text & Chr(13)
                bodyString = bodyString & "Instansi / Perusahaan : " & TextBox_RegCode.Text & Chr(13)
                ' Place is read from the same settings section but is not written by this dialog,
                ' so it is empty when absent.
                bodyString = bodyString & "Tempat : " & GetSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", "Place", String.Empty) & Chr(13)

                objMailMessage.Body = bodyString
                objMailMessage.Subject = TextBox_RegCode.Text

                ' send email with Smtp client>
                mySmtpClient.Send(objMailMessage)
                ' need Because net.mail.dll can hold file too,
                ' we must always dispose the resource after sending
                objMailMessage.Dispose()
            Catch objException As Exception
            End Try
        End If

        Dim GenerateCode As String = String.Empty
        Dim SettingNumbers As Long = Long.Parse(My.Application.Info.Version.ToString.Replace(".", String.Empty))
        SettingNumbers = SettingNumbers * 34562435
        GenerateCode = SettingNumbers.ToString
        ' The product becomes the value name inside the registration section, and the stored value
        ' itself is empty.
        SaveSetting(My.Settings.ApplicationName, My.Settings.ApplicationName & "SettingReg", GenerateCode, String.Empty)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching saved settings.
    ''' </summary>
    Private Sub Can_Registration(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LinkLabel_Register_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Register.LinkClicked
        PelneVel.openLink("http://www.software-vendor.example/")
    End Sub

End Class
