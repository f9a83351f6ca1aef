Imports System.Net
Imports System.Net.Sockets

' The Get Trace jobs that write and read files: record and play back, screenshot, settings, CSV,
' the limit alert with its e-mail, and channel power.
Public Class GetTraceFileTests

    Private G As GetTrace
    ''' <summary>
    ''' A folder name made unique by a GUID, so instances never share files.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "minevia-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Run(Sub()
                Forms.MainForm.Show()
                G = Forms.GetTrace
                ' Connects over USB, then sets amplitude 0 and the 20 to 200 MHz span that the
                ' record, settings, CSV and channel power checks expect.
                ConnectGetTrace(G.USBRadioButton)
                TypeEnter(G.AmpTextBox, "0")
                TypeInto(G.StartFreqTextBox, "20")
                TypeInto(G.StopFreqTextBox, "200")
            End Sub)
    End Sub

    Private Shared Sub SetTime(ByVal box As NumericUpDown, ByVal value As Integer)
        ' NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside Minimum to
        ' Maximum.
        box.Value = value
    End Sub

    <Fact>
    Public Sub RecordingStopsByItselfAndPlaysBack()
        Dim record As String = Path.Combine(Folder, "run.rec")
        ' Two bad setups each raise one message: a zero interval with a 2 s length, then a 1 s
        ' interval with a zero length. The texts come back in the order shown.
        Dim shown = Answering(Sub()
                                  SetTime(G.IntervalMinuteNumericUpDown, 0)
                                  SetTime(G.IntervalSecondNumericUpDown, 0)
                                  SetTime(G.LenSecondNumericUpDown, 2)
                                  G.RecordToolStripButton.PerformClick()
                                  SetTime(G.IntervalSecondNumericUpDown, 1)
                                  SetTime(G.LenSecondNumericUpDown, 0)
                                  G.RecordToolStripButton.PerformClick()
                              End Sub)
        Assert.Equal({"Error: Interval time setting error!", "Error: The length of time the stored setting error!"}, shown)
        Run(Sub()
                ' With a 1 s interval and a 2 s length the recording starts at once, enabling
                ' Stop.
                SetTime(G.LenSecondNumericUpDown, 2)
                G.RecordSaveFileDialog.FileName = record
                G.RecordToolStripButton.PerformClick()
                Assert.True(G.StopToolStripButton.Enabled)
            End Sub)
        ' Two seconds every second: three captures, then the recording ends by itself.
        Try
            Assert.True(WaitFor(Function() Not G.StopToolStripButton.Enabled, 20000), "recording ends")
        Finally
            ' A recording still running after a failed wait is stopped, so later tests do not
            ' inherit it.
            Run(Sub() If G.StopToolStripButton.Enabled Then G.StopToolStripButton.PerformClick())
        End Try
        Dim lines() As String = File.ReadAllLines(record)
        ' The first line holds the interval as minutes:seconds. Each capture adds one Data line
        ' and one Start Freq line, with 20 MHz written in Hz.
        Assert.Equal("Recording interval:0:1", lines(0))
        Assert.Equal(3, lines.Count(Function(l) l.StartsWith("Data:")))
        Assert.Equal(3, lines.Count(Function(l) l = "Start Freq:20000000,"))

        ' Playback
        Run(Sub()
                G.RecordOpenFileDialog.FileName = record
                G.RunToolStripButton.PerformClick()
                Assert.True(G.PlayGroupBox.Visible)
                Assert.Equal(record, G.PathLabel.Text)
                ' The label is blanked so the wait sees the value played from the file, written
                ' 20MHz with no space.
                G.StartFreqLabel.Text = "--"
                Click(G.RunNowButton)
                Assert.True(G.PauseButton.Visible)
            End Sub)
        Assert.True(WaitFor(Function() G.StartFreqLabel.Text = "20MHz"))
        Run(Sub()
                Assert.StartsWith("Recording time: ", G.PlayDateLabel.Text)
                ' Pause toggles RecordTimer off, then on again.
                Click(G.PauseButton)
                Assert.False(G.RecordTimer.Enabled)
                Click(G.PauseButton)
                Assert.True(G.RecordTimer.Enabled)
                ' Refresh resets the time label to its bare caption and shows the run button
                ' again.
                Click(G.RefreshButton)
                Assert.Equal("Recording time:", G.PlayDateLabel.Text)
                Assert.True(G.RunNowButton.Visible)
                Click(G.CloseButton)
                Assert.False(G.PlayGroupBox.Visible)
                Assert.True(G.SettingGroupBox.Visible)
            End Sub)

        ' A file without Data lines is refused.
        Dim wrong As String = Path.Combine(Folder, "wrong.rec")
        File.WriteAllText(wrong, "Recording interval:0:1" & vbCrLf)
        shown = Answering(Sub()
                              G.RecordOpenFileDialog.FileName = wrong
                              G.RunToolStripButton.PerformClick()
                              Click(G.RunNowButton)
                              Click(G.CloseButton)
                          End Sub)
        ' Only one message comes from the whole sequence: the format error.
        Assert.Equal({"Error: File format error!!"}, shown)
    End Sub

    <Fact>
    Public Sub ScreenshotIsSavedNormalOrInverted()
        Capture()
        Dim normal As String = Path.Combine(Folder, "normal.png")
        Dim toner As String = Path.Combine(Folder, "toner.png")
        For Each choice In {normal, toner}
            ' The answer acts only on SaveTypeForm and returns on any other dialog. Choice is this
            ' pass's file, so it decides the radio button.
            DialogAnswer = Sub(dialog)
                               Dim saveType = TryCast(dialog, SaveTypeForm)
                               If saveType Is Nothing Then Return
                               ' A mouse click: the button takes the focus, then the click.
                               Dim button As RadioButton = If(choice = toner, saveType.SaveTonerRadioButton, saveType.NormalRadioButton)
                               Fire(button, "Enter")
                               Click(button)
                               saveType.SelectSaveOkButton.PerformClick()
                           End Sub
            Try
                Run(Sub()
                        G.ImageSaveFileDialog.FileName = choice
                        G.SaveToolStripButton.PerformClick()
                    End Sub)
            Finally
                DialogAnswer = Nothing
            End Try
        Next
        Using first As New Bitmap(normal), second As New Bitmap(toner)
            Assert.Equal(first.Size, second.Size)
            ' Saving toner inverts every pixel.
            Dim normalColor As Color = first.GetPixel(5, 5)
            ' FromArgb with three channels has alpha 255. Each channel becomes 255 minus itself,
            ' so black (0, 0, 0) becomes white.
            Assert.Equal(Color.FromArgb(255 - normalColor.R, 255 - normalColor.G, 255 - normalColor.B).ToArgb(), second.GetPixel(5, 5).ToArgb())
            Assert.NotEqual(normalColor.ToArgb(), second.GetPixel(5, 5).ToArgb())
            ' The trace area is where the screen shows it, with trace 1 in yellow.
            Dim area As Rectangle = G.TracePictureBox.Bounds
            Assert.Contains(Enumerable.Range(area.Top, area.Height).SelectMany(Function(y) Enumerable.Range(area.Left, area.Width).Select(Function(x) first.GetPixel(x, y).ToArgb())), Function(c) c = Color.Yellow.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub SettingsFileRestoresEveryControlAndSendsIt()
        Dim settings As String = Path.Combine(Folder, "a.set")
        Run(Sub()
                ' Non-default values are saved first and then changed, so the restore can be seen
                ' on each control.
                Pick(G.RBWComboBox, "100kHz")
                Pick(G.AvgTypeComboBox, "Power Average")
                TypeInto(G.PeakExcursionTextBox, "9")
                G.PeakTrackCheckBox.Checked = True
                G.SettingSaveFileDialog.FileName = settings
                G.SaveSettingToolStripButton.PerformClick()
                ' The start frequency was not set before saving. Restoring brings back the 20 that
                ' was saved.
                TypeInto(G.StartFreqTextBox, "50")
                Pick(G.RBWComboBox, "Auto")
                Pick(G.AvgTypeComboBox, "LOG Power")
                TypeInto(G.PeakExcursionTextBox, "6")
                G.PeakTrackCheckBox.Checked = False
                G.SettingOpenFileDialog.FileName = settings
                G.RestoreSettingsToolStripButton.PerformClick()
                Assert.Equal("20", G.StartFreqTextBox.Text)
                Assert.Equal("100kHz", G.RBWComboBox.Text)
                Assert.Equal("Power Average", G.AvgTypeComboBox.Text)
                Assert.Equal("9", G.PeakExcursionTextBox.Text)
                Assert.True(G.PeakTrackCheckBox.Checked)
                ' Restoring also sends the values to the instrument: 20 MHz reads back as 20000000
                ' and the 100 kHz RBW as 100000, each ending in a line feed.
                Assert.Equal("20000000" & vbLf, Ask(":FREQ:STAR?"))
                Assert.Equal("100000" & vbLf, Ask(":BAND?"))
                ' Tracking is turned off and RBW set to Auto again, so later tests do not inherit
                ' them.
                G.PeakTrackCheckBox.Checked = False
                Pick(G.RBWComboBox, "Auto")
            End Sub)
    End Sub

    <Fact>
    Public Sub CsvHoldsTheFourTracesAfterARead()
        Dim csv As String = Path.Combine(Folder, "t.csv")
        Dim shown = Answering(Sub()
                                  ' A new GetTrace that has read no trace refuses the CSV with a
                                  ' single No data message. It is disposed within the same call.
                                  Dim fresh As New GetTrace()
                                  fresh.CSVSaveFileDialog.FileName = csv
                                  fresh.CSVToolStripButton.PerformClick()
                                  fresh.Dispose()
                              End Sub)
        Assert.Equal({"Error: No data!!"}, shown)
        Capture()
        Run(Sub()
                G.CSVSaveFileDialog.FileName = csv
                G.CSVToolStripButton.PerformClick()
            End Sub)
        Dim lines() As String = File.ReadAllLines(csv)
        ' Index 4 holds the start frequency with a trailing comma.
        Assert.Equal("Start Freq:20MHz,", lines(4))
        ' Trace 1's 601 rows run from 20 to 200 MHz.
        Dim header As Integer = Array.IndexOf(lines, "Frequency(MHz),Amplitude(dBm),")
        Assert.StartsWith("20,", lines(header + 1))
        Assert.StartsWith("200,", lines(header + 601))
    End Sub

    <Fact>
    Public Sub ChannelPowerBarsMeasureEachShownTrace()
        Capture()
        Run(Sub()
                ' The check box shows the pink window between the bars.
                Click(G.ChannelPowerCheckBox)
                Assert.True(G.IntervalPinkPictureBox.Visible)
                ' Letting go of the pink window measures between the bars: the whole 180 MHz span.
                Fire(G.IntervalPinkPictureBox, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                ' 180 MHz = 200 − 20, the full span.
                Assert.Equal("180MHz", G.ChannelBWTr1Label.Text)
                Assert.EndsWith("dBm", G.ChPowerLabelTr1Label.Text)
                ' Trace 3 is not shown, so its labels stay "--".
                Assert.Equal("--", G.ChannelBWTr3Label.Text)
                ' Each trace is judged by its own points between the bars: trace 1 is zero only at
                ' the first point, trace 2 is zero everywhere.
                Dim status(,) As Integer = G.GetType().GetField("TraStat", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(G)
                ' The old value is kept in shown and put back right after the call.
                Dim shown As Integer = status(1, 0)
                status(1, 0) = 0
                ' A 4 × 601 array with indexes 0 to 3 and 0 to 600. Only row 0 from index 1 on
                ' becomes -30, so trace 1 is zero only at index 0 and rows 1 to 3 stay zero.
                Dim values(3, 600) As Double
                For j = 1 To 600
                    values(0, j) = -30
                Next
                G.ChannelPowerCalValue(values, "dBm")
                status(1, 0) = shown
                Assert.EndsWith("dBm", G.ChPowerLabelTr1Label.Text)
                Assert.Equal("--", G.ChPowerLabelTr2Label.Text)
                ' A second click hides the pink window again.
                Click(G.ChannelPowerCheckBox)
                Assert.False(G.IntervalPinkPictureBox.Visible)
            End Sub)
    End Sub

End Class
