' The EMI pretest window: start, sweep, stop and the setting panel.
Public Class EmiSweepTests

    Private R As ReadTraceForm

    Public Sub New()
        R = ShowEmi()
    End Sub

    ''' <summary>The peak table's frequencies, with the threshold at 40 dBuV over the stand-in's noise.</summary>
    Private Function PeakFrequencies() As Double()
        Dim found As Double() = Nothing
        ' Empty rows show "--" and are dropped before Val, so the count is the number of peaks
        ' found rather than 20.
        Run(Sub() found = Enumerable.Range(1, 20).Select(Function(n) R.Controls.Find("Peak" & n & "FreqLabel", True)(0).Text).Where(Function(t) t <> "--").Select(Function(t) Val(t)).ToArray())
        Return found
    End Function

    <Fact>
    Public Sub StartSweepsTheBandsUntilStopped()
        Run(Sub()
                ' The label is reset so that the wait below only passes on a value written by this
                ' run.
                R.Peak1FreqLabel.Text = "--"
                R.StartToolStripButton.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() R.Peak1FreqLabel.Text <> "--", 30000))
        Dim found = PeakFrequencies()
        ' One peak for each instrument signal, in the same order. Each lies within ±0.5% of
        ' Signals(s, 0) / 1e6.
        Assert.Equal(Global.Analyzer.Instrument.Signals.GetLength(0), found.Length)
        For s As Integer = 0 To found.Length - 1
            Assert.InRange(found(s), Global.Analyzer.Instrument.Signals(s, 0) / 1000000.0 * 0.995, Global.Analyzer.Instrument.Signals(s, 0) / 1000000.0 * 1.005)
        Next
        Run(Sub()
                ' 100 MHz at -20 dBm is 87 dBuV, drawn in yellow on the log axis below the 100 dBuV top.
                Assert.InRange(DrawnAt(R, 100, Color.Yellow).Min(), LevelRow(87) - 3, LevelRow(87) + 3)
                ' Or accepts either timer as a sign that the sweep is still going.
                Assert.True(R.Timer1.Enabled Or R.Timer3.Enabled)
                R.StopToolStripButton.PerformClick()
                ' Stop turns Timer1 off, enables Start again and hides the capturing group.
                Assert.False(R.Timer1.Enabled)
                Assert.True(R.StartToolStripButton.Enabled)
                Assert.False(R.CapturingGroupBox.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SingleSweepStopsByItself()
        Run(Sub() R.PictureToolStripButton.PerformClick())
        ' The picture button is disabled during the sweep. Its return to enabled marks the end.
        Assert.True(WaitFor(Function() R.PictureToolStripButton.Enabled, 30000))
        Run(Sub()
                Assert.False(R.StopToolStripButton.Enabled)
                ' The labels keep two spaces between the number and the unit.
                Assert.Equal("9  kHz", R.StartFreqLabel.Text)
                Assert.Equal("3  GHz", R.StopFreqLabel.Text)
            End Sub)
        ' Five peaks rise above the 40 dBuV threshold that ShowEmi sets.
        Assert.Equal(5, PeakFrequencies().Length)
    End Sub

    <Fact>
    Public Sub SettingPanelAppliesSingleScan()
        Run(Sub()
                R.SettingToolStripButton.PerformClick()
                Assert.True(R.SettingGroupBox.Visible)
                Pick(R.ModeNameComboBox, "Single scan")
                ' SeteingOKButton applies the chosen mode, shows it in ModeNameLabel and hides the
                ' panel.
                Click(R.SeteingOKButton)
                Assert.False(R.SettingGroupBox.Visible)
                Assert.Equal("Single scan", R.ModeNameLabel.Text)
                R.StartToolStripButton.PerformClick()
            End Sub)
        Try
            Assert.True(WaitFor(Function() R.StartToolStripButton.Enabled, 30000))
        Finally
            ' Wide scan is put back even if the wait fails.
            Run(Sub() Pick(R.ModeNameComboBox, "Wide scan"))
        End Try
    End Sub

    <Fact>
    Public Sub SweepIntervalWaitsBetweenPassesUntilUnchecked()
        Run(Sub()
                ' With the interval on, the sweep waits on Timer3 after a pass, with Timer1 off.
                R.OpenIntervalCheckBox.Checked = True
                R.StartToolStripButton.PerformClick()
            End Sub)
        Try
            Assert.True(WaitFor(Function() R.Timer3.Enabled, 30000))
            Run(Sub()
                    Assert.False(R.Timer1.Enabled)
                    ' Unchecking during the wait turns Timer3 off and Timer1 on at once, so the
                    ' interval is not waited out.
                    R.OpenIntervalCheckBox.Checked = False
                    Assert.False(R.Timer3.Enabled)
                    Assert.True(R.Timer1.Enabled)
                End Sub)
        Finally
            Run(Sub()
                    ' Interval off and the sweep stopped, whatever happened above.
                    R.OpenIntervalCheckBox.Checked = False
                    R.StopToolStripButton.PerformClick()
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ReferenceLevelAndScaleMoveTheScale()
        Run(Sub()
                TypeInto(R.ReflevelTextBox, "90")
                Pick(R.ScaleComboBox, "5")
                ' At 5 dB per division from 90, label n reads 90 − 5 × (n − 1), giving eleven
                ' labels from 90 down to 40.
                Assert.Equal({"90", "85", "80", "75", "70", "65", "60", "55", "50", "45", "40"}, Enumerable.Range(1, 11).Select(Function(n) R.Controls.Find("Rel" & n & "Label", True)(0).Text))
                Assert.Equal("90  dBuV/m", R.RefValueLabel.Text)
                ' Back to 10 dB and 100 dBuV, the scale that LevelRow assumes for the other tests.
                Pick(R.ScaleComboBox, "10")
                TypeInto(R.ReflevelTextBox, "100")
            End Sub)
    End Sub

    <Fact>
    Public Sub SweepsOverEveryInterface()
        Dim wireless As New Global.Analyzer.Server(Instrument, 9000, 0)
        ' The server runs through every pass of the loop and is stopped in Finally even if a pass
        ' fails.
        wireless.Start()
        Try
            For Each port In {R.ComPortRadioButton, R.USBRadioButton, R.GPIBRadioButton, R.TCPIPRadioButton, R.WirelessRadioButton}
                Run(Sub()
                        Click(port)
                        ' Only the wireless choice enables the IP box, and only the USB choice
                        ' enables the USB list. Exactly one radio button stays checked.
                        Assert.Equal(port Is R.WirelessRadioButton, R.IP1TextBox.Enabled)
                        Assert.Equal(port Is R.USBRadioButton, R.USBComboBox.Enabled)
                        Assert.Equal(1, {R.ComPortRadioButton, R.USBRadioButton, R.GPIBRadioButton, R.TCPIPRadioButton, R.WirelessRadioButton}.Count(Function(b) b.Checked))
                        R.PictureToolStripButton.PerformClick()
                    End Sub)
                Assert.True(WaitFor(Function() R.PictureToolStripButton.Enabled, 30000))
                Assert.Equal(5, PeakFrequencies().Length)
            Next
        Finally
            wireless.Stop()
            ' The com port is chosen again, so that later tests start on the first interface, as
            ' ShowEmi expects.
            Run(Sub() Click(R.ComPortRadioButton))
        End Try
    End Sub

End Class

Friend Module EmiSteps

    ''' <summary>Opens the EMI pretest window from the main window, on the stand-in's first interface, 100 dBuV top, 40 dBuV threshold.</summary>
    Public Function ShowEmi() As ReadTraceForm
        Dim R As ReadTraceForm = Nothing
        ' Both commands go to the instrument before the window opens, so every test starts from
        ' the same instrument state.
        Instrument.Execute(":CALC:MARK:PEAK:CTR:STAT OFF")
        Instrument.Execute(":DISP:TRAC1:MODE WRIT")
        Run(Sub()
                Forms.MainForm.Show()
                ' Clicked only when unchecked, so the item ends up checked whatever state the
                ' previous test left.
                If Not Forms.MainForm.EMIPretestToolStripMenuItem.Checked Then Forms.MainForm.EMIPretestToolStripMenuItem.PerformClick()
                R = Forms.ReadTraceForm
                ' Any sweep left running by an earlier test is stopped first.
                If R.StopToolStripButton.Enabled Then R.StopToolStripButton.PerformClick()
                ' A 100 dBuV top and a 40 dBuV threshold, the values that LevelRow and the peak
                ' counts depend on.
                TypeInto(R.ReflevelTextBox, "100")
                R.ThresholdNumericUpDown.Value = 40
                R.ThresholdCheckBox.Checked = True
            End Sub)
        Return R
    End Function

    ''' <summary>The picture rows of a colour in the column of a frequency (MHz) on the 600-pixel log axis from 9 kHz to 3 GHz.</summary>
    Public Function DrawnAt(ByVal R As ReadTraceForm, ByVal megahertz As Double, ByVal colour As Color) As Integer()
        ' At 100 MHz, log10(11111) / log10(333333) ≈ 0.7325, and × 600 = 439.5, which rounds to
        ' 440, so x = 450.
        Dim x As Integer = 10 + CInt(Math.Log10(megahertz / 0.009) / Math.Log10(3000 / 0.009) * 600)
        ' A new Bitmap built from the image, so pixels are read from a copy.
        Dim picture As New Bitmap(R.TracePictureBox.Image)
        ' Returns an empty array when the colour is absent from the column, which is what the
        ' Assert.Empty checks rely on.
        Return Enumerable.Range(0, picture.Height).Where(Function(y) picture.GetPixel(x, y).ToArgb() = colour.ToArgb()).ToArray()
    End Function

    ''' <summary>The picture row of a level (dBuV) with the top at 100 dBuV and 10 dB a 45-pixel division.</summary>
    Public Function LevelRow(ByVal level As Double) As Integer
        ' For 87 dBuV: 10 + CInt(13 × 4.5 = 58.5). CInt rounds half to even, giving 58, so row 68.
        Return 10 + CInt((100 - level) / 10 * 45)
    End Function

    ''' <summary>Makes one sweep with the picture button and waits for its end.</summary>
    Public Sub SweepOnce(ByVal R As ReadTraceForm)
        Run(Sub() R.PictureToolStripButton.PerformClick())
        ' Fails the calling test if the picture button is not enabled again within the wait.
        Assert.True(WaitFor(Function() R.PictureToolStripButton.Enabled, 30000))
    End Sub

End Module
