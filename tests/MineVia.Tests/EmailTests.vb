' The E-mail dialog, SendEmail, and the limit alert that mails while Get Trace records.
Public Class EmailTests

    Private Shared Sub FillEmailDialog(ByVal server As Smtp)
        Dim mail = Forms.SettingEmailForm
        mail.SenderTextBox.Text = "analyzer@example.com"
        mail.RecipientTextBox.Text = "engineer@example.com"
        mail.SMTPServerTextBox.Text = "127.0.0.1"
        mail.PortTextBox.Text = server.Port.ToString()
        mail.SubjectTextBox.Text = "Limit exceeded"
    End Sub

    <Fact>
    Public Sub DialogChecksAddressesAndPortAndSendsPictureToTheServer()
        Using server As New Smtp()
            ' Messages shown while the actions run are returned in order and compared below: the
            ' bad address first, then the bad port.
            Dim shown = Answering(Sub()
                                      Dim mail = Forms.SettingEmailForm
                                      mail.SenderTextBox.Text = ""
                                      ' With the sender field empty the send check box stays
                                      ' disabled, and filling every field through FillEmailDialog
                                      ' enables it.
                                      Assert.False(mail.SendemailCheckBox.Enabled)
                                      FillEmailDialog(server)
                                      Assert.True(mail.SendemailCheckBox.Enabled)
                                      mail.RecipientTextBox.Text = "not an address"
                                      Fire(mail.RecipientTextBox, "Leave")
                                      mail.RecipientTextBox.Text = "engineer@example.com"
                                      ' 70000 is above 65535, the largest TCP port, so leaving
                                      ' this box must report a range error.
                                      mail.PortTextBox.Text = "70000"
                                      Fire(mail.PortTextBox, "Leave")
                                      mail.PortTextBox.Text = server.Port.ToString()
                                      mail.IntervalNumericUpDown.Value = 2
                                      Click(mail.EmailSettingButton)
                                      ' An interval of 2 minutes gives 2 × 60 × 1000 = 120000 ms,
                                      ' and both the Get Trace timer and the remote form's timer
                                      ' must take it.
                                      Assert.Equal(120000, Forms.GetTrace.SendEMailTimer.Interval)
                                      Assert.Equal(120000, Forms.RemoteForm.Timer1.Interval)
                                  End Sub)
            ' The range message has the rejected value appended with no separator, so the expected
            ' text is "Error: Range 0 to 65535" followed directly by "70000".
            Assert.Equal({"Error: Invalid e-mail format : not an address", "Error: Range 0 to 65535" & "70000"}, shown)
            ' SendEmail attaches Picture.png from the current directory, as the name check further
            ' down shows, so a blank 4×4 image is enough.
            Using picture As New Bitmap(4, 4)
                picture.Save(Path.Combine(CurDir(), "Picture.png"), Imaging.ImageFormat.Png)
            End Using
            Run(Sub()
                    FillEmailDialog(server)
                    Forms.SettingEmailForm.SendEmail()
                End Sub)
            Assert.True(WaitFor(Function() server.Count() = 1))
            Assert.Contains("Subject: Limit exceeded", server.Messages(0))
            Assert.Contains("charset=utf-8", server.Messages(0))
            ' The pattern allows the attachment name either quoted or unquoted.
            Assert.Matches("name=""?Picture.png", server.Messages(0))
            Assert.Contains("To: engineer@example.com", server.Messages(0))
            ' A server that cannot be reached is reported once the send has failed.
            Dim closed As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            ' Starting on port 0 and then stopping gives a port the system just handed out with
            ' nothing listening on it, so connecting there fails.
            closed.Start()
            Dim closedPort As Integer = CType(closed.LocalEndpoint, Net.IPEndPoint).Port
            closed.Stop()
            shown = Answering(Sub()
                                  Forms.SettingEmailForm.PortTextBox.Text = closedPort.ToString()
                                  Forms.SettingEmailForm.SendEmail()
                                  ' Keeps pumping window messages for 3 seconds, so a failure
                                  ' reported after the send returns still shows inside Answering
                                  ' and is collected.
                                  Dim waited As Stopwatch = Stopwatch.StartNew()
                                  While waited.ElapsedMilliseconds < 3000
                                      Windows.Forms.Application.DoEvents()
                                      Threading.Thread.Sleep(20)
                                  End While
                              End Sub)
            ' Exactly one message: the failure is reported once, not once per attempt.
            Assert.Single(shown)
            Assert.StartsWith("Error: ", shown(0))
        End Using
    End Sub

    <Fact>
    Public Sub TraceAboveTheLimitWhileRecordingMailsThePictureOnce()
        Dim picture As String = Path.Combine(CurDir(), "Picture.png")
        ' Removing any old picture lets the File.Exists check at the end prove that this recording
        ' wrote it.
        If File.Exists(picture) Then File.Delete(picture)
        Using server As New Smtp()
            Dim G As GetTrace = Nothing
            Run(Sub()
                    Forms.MainForm.Show()
                    G = Forms.GetTrace
                    ConnectGetTrace(G.USBRadioButton)
                    TypeEnter(G.AmpTextBox, "0")
                    Pick(G.LimitTraceSelectComboBox, "Trace1")
                    TypeInto(G.LimitTextBox, "-40")
                    FillEmailDialog(server)
                    ' Single send mode is why exactly one mail is expected and why the send check
                    ' box must be cleared afterwards.
                    Forms.SettingEmailForm.SendModeSingleRadioButton.Checked = True
                    Forms.SettingEmailForm.SendemailCheckBox.Checked = True
                    ' Samples every 1 s for 2 s in total, so the recording ends on its own within
                    ' the 20000 ms wait below.
                    G.IntervalMinuteNumericUpDown.Value = 0
                    G.IntervalSecondNumericUpDown.Value = 1
                    G.LenMinuteNumericUpDown.Value = 0
                    G.LenSecondNumericUpDown.Value = 2
                    ' Gives the record a new file in the temp folder on each run.
                    G.RecordSaveFileDialog.FileName = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".rec")
                    G.RecordToolStripButton.PerformClick()
                End Sub)
            Try
                ' Recording has ended when the Stop button is disabled again.
                Assert.True(WaitFor(Function() Not G.StopToolStripButton.Enabled, 20000), "recording ends")
            Finally
                ' Stops a recording that is still running when the wait fails, so it does not keep
                ' going into later tests.
                Run(Sub() If G.StopToolStripButton.Enabled Then G.StopToolStripButton.PerformClick())
            End Try
            Assert.True(WaitFor(Function() server.Count() >= 1), "mail sent")
            ' The half-second pause gives a second mail, if one were sent, time to arrive before
            ' the count is checked to be exactly 1.
            Threading.Thread.Sleep(500)
            Assert.Equal(1, server.Count())
            Assert.True(File.Exists(picture))
            Run(Sub() Assert.False(Forms.SettingEmailForm.SendemailCheckBox.Checked))
        End Using
    End Sub

End Class
