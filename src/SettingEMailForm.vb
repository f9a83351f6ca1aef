Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions
Imports System.Net.Mail

Public Class SettingEmailForm

    ''' <summary>
    ''' At load, the send box also needs the account and password. CheckOpenSendFunction only needs
    ''' the sender, server and one recipient or copy.
    ''' </summary>
    Private Sub EmailSettingForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If SendModeRepeatRadioButton.Checked = True Then
            IntervalNumericUpDown.Enabled = True
        End If

        'If "sender" or "Recipient" Or "Carbon copies" are Not null, open the Send function
        If SenderTextBox.Text <> "" Then
            If RecipientTextBox.Text <> "" OrElse CarbonCopiesTextBox.Text <> "" Then
                If SMTPServerTextBox.Text <> "" AndAlso AccountNumberTextBox.Text <> "" AndAlso PasswordTextBox.Text <> "" Then
                    SendemailCheckBox.Enabled = True
                Else
                    SendemailCheckBox.Enabled = False
                End If
            Else
                SendemailCheckBox.Enabled = False
            End If
        Else
            SendemailCheckBox.Enabled = False
        End If
    End Sub

    'Port Key press event
    Private Sub PortTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles PortTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    'Send one facility E-mail function
    Public Function SendEmail()
        Dim email As New System.Net.Mail.MailMessage()
        'recipient address
        Dim Add() As String = {RecipientTextBox.Text, RecipientTextBox.Text}

        'Carbon copies address
        Dim CCAdd() As String = {CarbonCopiesTextBox.Text, CarbonCopiesTextBox.Text}

        Dim smtp As New System.Net.Mail.SmtpClient
        With email
            ' The sender address is also used as the display name.
            .From = New System.Net.Mail.MailAddress(SenderTextBox.Text, SenderTextBox.Text)
            .Body = MessagebodyTextBox.Text
            .Subject = SubjectTextBox.Text
            .BodyEncoding = System.Text.Encoding.GetEncoding("utf-8")

            Dim EMailAddressTemp As String
            'recipient
            EMailAddressTemp = Replace(RecipientTextBox.Text, ";", ",")
            If EMailAddressTemp <> "" Then
                .To.Add(EMailAddressTemp)
            End If

            'carbon copies
            EMailAddressTemp = Replace(CarbonCopiesTextBox.Text, ";", ",")
            If EMailAddressTemp <> "" Then
                .CC.Add(EMailAddressTemp)
            End If

            'attachments paths
            .Attachments.Add(New Attachment(CurDir() & IO.Path.DirectorySeparatorChar & "Picture.png"))
            .IsBodyHtml = True
            .Priority = System.Net.Mail.MailPriority.High
        End With
        Try
            'smtp server address
            With smtp
                .Host = SMTPServerTextBox.Text
                ' The text is converted to Integer implicitly. Empty or out-of-range text throws,
                ' which the Catch below reports.
                .Port = PortTextBox.Text
                .Credentials = New System.Net.NetworkCredential(AccountNumberTextBox.Text, PasswordTextBox.Text)
                ' SendAsync returns before delivery, so this Catch only sees setup errors such as
                ' a bad host or port. A failed delivery, such as a refused login or an unreachable
                ' server, is shown when the send completes. "TEST" is passed as the user state token.
                AddHandler .SendCompleted, Sub(completed, result)
                                               If result.Error IsNot Nothing Then MessageBox.Show(If(result.Error.InnerException, result.Error).Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                           End Sub
                .SendAsync(email, "TEST")
            End With

        Catch ex As Exception
            If ex.InnerException IsNot Nothing Then
                MessageBox.Show(ex.InnerException.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
        Return (Nothing)

    End Function

    'Setting send mode
    Private Sub SendModeSingleRadioButton_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles SendModeSingleRadioButton.Enter
        If SendModeRepeatRadioButton.Checked = True Then
            SendModeRepeatRadioButton.Checked = False
            SendModeSingleRadioButton.Checked = True
            IntervalNumericUpDown.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Repeat button has AutoCheck off, so both buttons are set here by hand. The interval box
    ''' stays enabled only in repeat mode.
    ''' </summary>
    Private Sub SendModeRepeatRadioButton_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles SendModeRepeatRadioButton.Enter
        If SendModeSingleRadioButton.Checked = True Then
            SendModeRepeatRadioButton.Checked = True
            SendModeSingleRadioButton.Checked = False
            IntervalNumericUpDown.Enabled = True
        End If
    End Sub

    'OK button
    Private Sub EmailSettingButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmailSettingButton.Click
        ' Converts minutes to milliseconds for the timer, e.g. 5 min gives 5 * 1000 * 60 = 300000
        ' ms. The maximum of 3600 min gives 216000000 ms, which still fits in an Integer interval.
        GetTrace.SendEMailTimer.Interval = Val(IntervalNumericUpDown.Value) * 1000 * 60
        RemoteForm.Timer1.Interval = Val(IntervalNumericUpDown.Value) * 1000 * 60
        Me.Close()
    End Sub

    'Check E-mail address
    Public Function IsValidEmail(ByVal strIn As String) As Boolean
        ' Accepts a quoted local part, or one that starts and ends alphanumeric with no two dots
        ' in a row. The domain must be a bracketed dotted IPv4 or dotted labels ending in 2 to 6
        ' letters.
        Return Regex.IsMatch(strIn, "^(?("")("".+?""@)|(([0-9a-zA-Z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-zA-Z])@))(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,6}))$")

    End Function

    'Check Recipient / Carbon copies
    Private Sub EmailTextBox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles CarbonCopiesTextBox.Leave, RecipientTextBox.Leave
        Dim FieldADR As String() 'array for e-mail address
        Dim AdrOne As String 'tmp value for string
        If sender.text <> "" Then

            FieldADR = Split(sender.text, ";") 'parsen

            For Each AdrOne In FieldADR 'check each string within array

                ' Checking stops at the first empty entry, so anything after ";;" or a trailing
                ' ";" is not checked.
                If AdrOne = "" Then Exit For
                If IsValidEmail(AdrOne) = True Then
                Else
                    MessageBox.Show("Invalid e-mail format : " & AdrOne, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sender.Focus() 'Sets input focus
                End If
            Next
        End If
        CheckOpenSendFunction()
    End Sub

    'Check the sender
    Private Sub SenderTextBox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles SenderTextBox.Leave
        Dim FieldADR As String() 'array for e-mail address
        Dim AdrOne As String 'tmp value for string
        Dim Counter As Integer = 0

        If sender.text <> "" Then 'something to process?
            FieldADR = Split(sender.text, ";") 'parsen

            For Each AdrOne In FieldADR 'check each string within array

                If AdrOne = "" Then Exit For
                Counter = Counter + 1
                If IsValidEmail(AdrOne) = True Then 'return true or false

                Else

                    MessageBox.Show("Invalid e-mail format : " & AdrOne, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sender.Focus() 'Sets input focus
                End If

                ' The sender field must hold exactly one address, so a second non-empty entry is
                ' rejected.
                If Counter > 1 Then
                    MessageBox.Show("Invalid e-mail format : " & sender.text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sender.Focus()
                    Exit For
                End If
            Next
        End If
        CheckOpenSendFunction()
    End Sub

    Private Sub SMTPServerTextBox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles SMTPServerTextBox.Leave
        CheckOpenSendFunction()
    End Sub


    'Open Email function
    Public Function CheckOpenSendFunction()
        If Me.SenderTextBox.Text <> "" Then
            If Me.SMTPServerTextBox.Text <> "" Then
                If Me.RecipientTextBox.Text <> "" OrElse Me.CarbonCopiesTextBox.Text <> "" Then
                    Me.SendemailCheckBox.Enabled = True
                Else
                    ' Unchecks as well as disables, so a disabled box never stays checked.
                    Me.SendemailCheckBox.Enabled = False
                    Me.SendemailCheckBox.Checked = False
                End If
            Else
                Me.SendemailCheckBox.Enabled = False
                Me.SendemailCheckBox.Checked = False
            End If
        Else
            Me.SendemailCheckBox.Enabled = False
            Me.SendemailCheckBox.Checked = False
        End If
    End Function

    'Port range
    Private Sub PortTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortTextBox.Leave
        ' Val gives 0 for non-numeric text. MaxLength 5 still allows up to 99999, so the upper
        ' bound is checked here.
        If sender.text = "" OrElse Val(sender.text) > 65535 Then
            MessageBox.Show("Range 0 to 65535" & sender.text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            sender.Focus()
        End If
    End Sub
    Private Sub EmailTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SenderTextBox.TextChanged, CarbonCopiesTextBox.TextChanged, RecipientTextBox.TextChanged, SMTPServerTextBox.TextChanged
        CheckOpenSendFunction()
    End Sub

    Private Sub IntervalNumericUpDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IntervalNumericUpDown.KeyDown
        ' Only the Up and Down arrows may change the value, which keeps it a whole number within 1
        ' to 3600.
        If e.KeyValue <> Keys.Down And e.KeyValue <> Keys.Up Then
            e.Handled = True
        End If
    End Sub

    Private Sub IntervalNumericUpDown_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IntervalNumericUpDown.KeyPress
        ' Blocks typed characters so the value cannot be edited as text.
        e.Handled = True
    End Sub

    Private Sub SettingEmailForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Repeats the interval update so it also applies when the form is closed without OK.
        ' Me.Close in the OK handler runs this too.
        GetTrace.SendEMailTimer.Interval = Val(IntervalNumericUpDown.Value) * 1000 * 60
        RemoteForm.Timer1.Interval = Val(IntervalNumericUpDown.Value) * 1000 * 60
    End Sub
End Class
