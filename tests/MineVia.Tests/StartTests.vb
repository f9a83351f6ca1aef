Imports MineVia.My

Public Class StartTests

    <Fact>
    Public Sub MainFormOpensGetTraceWithTheDevicesFound()
        ' Run executes on the message-loop thread, where the default form instances belong.
        Run(Sub()
                Forms.MainForm.Show()
                Assert.True(Forms.GetTrace.Visible)
                Assert.Same(Forms.MainForm, Forms.GetTrace.MdiParent)
                ' The expected names match the four VISA_RESOURCES entries that Ui sets up, each
                ' of which points at the loopback analyzer.
                Assert.Equal(New Object() {"ASRL1::INSTR"}, Forms.GetTrace.COMComboBox.Items.Cast(Of Object)().ToArray())
                Assert.Equal("USB0::0x0AAD::0x0001::SN1::INSTR", Forms.GetTrace.USBComboBox.Text)
                Assert.Equal("GPIB0::18::INSTR", Forms.GetTrace.GPIBComboBox.Text)
                Assert.Equal("TCPIP0::127.0.0.1::inst0::INSTR", Forms.GetTrace.TCPIPComboBox.Text)
            End Sub)
    End Sub

End Class

Public Class MainWindowTests

    <Fact>
    Public Sub ModeMenuOpensAndClosesWindowsAndRemembersTheChoice()
        Run(Sub()
                Forms.MainForm.Show()
                ' Emipretest is expected to be on before the click. The first click turns it off
                ' and closes ReadTraceForm, and the second click turns it back on and reopens it.
                Forms.MainForm.EMIPretestToolStripMenuItem.PerformClick()
                Assert.False(MySettings.Default.emipretest)
                Assert.DoesNotContain(Forms.MainForm.MdiChildren, Function(f) TypeOf f Is ReadTraceForm)
                Forms.MainForm.EMIPretestToolStripMenuItem.PerformClick()
                Assert.True(MySettings.Default.emipretest)
                Assert.Contains(Forms.MainForm.MdiChildren, Function(f) TypeOf f Is ReadTraceForm)
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsComeBackAsTheyWereSaved()
        Run(Sub()
                ' Save followed by Reload checks the round trip. Afterwards the value goes back to
                ' "1" for the tests that follow.
                MySettings.Default.Ipaddr4 = "2"
                MySettings.Default.Save()
                MySettings.Default.Reload()
                Assert.Equal("2", MySettings.Default.Ipaddr4)
                ' Checks that a non-ASCII default value survives Save and Reload.
                Assert.Equal("℃", MySettings.Default.temperatureunit)
                MySettings.Default.Ipaddr4 = "1"
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndRecordsFramesToAnAvi()
        ' Path.Combine returns the second argument whenever it is rooted, so the file is
        ' C:\Test.Avi.
        Dim movie As String = Path.Combine(Environment.CurrentDirectory, "C:\Test.Avi")
        If File.Exists(movie) Then File.Delete(movie)
        Run(Sub()
                Forms.AboutForm.Show()
                Assert.Matches("^Version:\d+\.\d+\.\d+\.\d+$", Forms.AboutForm.VersionLabel.Text)
                Click(Forms.AboutForm.StartButton)
                Assert.Equal("Stop", Forms.AboutForm.StartButton.Text)
            End Sub)
        ' Sleeping off the loop thread lets the loop keep recording frames for about 2.5 seconds.
        Threading.Thread.Sleep(2500)
        Run(Sub()
                Click(Forms.AboutForm.StartButton)
                Forms.AboutForm.AboutOKButton.PerformClick()
            End Sub)
        ' These are standard AVI header fields: bytes 48 hold the total frame count and bytes 64
        ' hold the frame width.
        Dim bytes() As Byte = File.ReadAllBytes(movie)
        Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(bytes, 0, 4))
        Assert.Equal("AVI ", Text.Encoding.ASCII.GetString(bytes, 8, 4))
        Assert.InRange(BitConverter.ToInt32(bytes, 48), 1, 3)
        Assert.Equal(670, BitConverter.ToInt32(bytes, 64))
    End Sub

End Class

Public Class RemoteTests

    <Fact>
    Public Sub RemoteWindowShowsTheAnalyzerScreen()
        ' A second server for the same Instrument, with the last argument fixed at 8889. As in Ui,
        ' a 0 port argument lets the system choose a free port.
        Dim screen As New Global.Analyzer.Server(Instrument, 0, 8889)
        screen.Start()
        Try
            Run(Sub() Forms.RemoteForm.Show())
            ' WaitFor runs outside Run because it calls Run on each poll, which lets the loop
            ' receive the image between checks.
            Assert.True(WaitFor(Function() Forms.RemoteForm.ScreenPictureBox.Image IsNot Nothing))
            Run(Sub()
                    Assert.Equal("Connected: 127.0.0.1", Forms.RemoteForm.StateLabel.Text)
                    Dim shown As Bitmap = Forms.RemoteForm.ScreenPictureBox.Image
                    Assert.Equal(New Size(800, 600), shown.Size)
                    ' Scans column 400 from row 80 through row 530 for at least one yellow pixel.
                    Assert.Contains(Enumerable.Range(80, 451).Select(Function(y) shown.GetPixel(400, y).ToArgb()), Function(c) c = Color.Yellow.ToArgb())
                    Forms.RemoteForm.Close()
                End Sub)
        Finally
            ' Stopping the server in Finally frees port 8889 even when an assertion fails.
            screen.Stop()
        End Try
    End Sub

End Class
