' Reads up to four traces from the connected instrument on each Timer1 tick, turns the readings
' into vertical pixel positions, and draws them as coloured polylines on a background bitmap shown
' in TracePictureBox. The tick shares form-wide state with the rest of the class: TraStat chooses
' which traces are read and how, and TraPixelValue and TraDataValue receive the results. Timer1
' and Timer4 are stopped at the start of each tick and restarted only when a recording is still
' running. Without a recording, each tick is a single read. During a recording, each tick saves
' the sweep and may send e-mail, and recording stops after LengthOfTime sweeps.
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    Friend WithEvents IntervalX1PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ChannelPowerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents ChannelBWTr1Label As System.Windows.Forms.Label
    Friend WithEvents ChPowerLabelTr1Label As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents ChPowerLabelTr4Label As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents ChannelBWTr4Label As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents ChPowerLabelTr3Label As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents ChannelBWTr3Label As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents ChPowerLabelTr2Label As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents ChannelBWTr2Label As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents BauRateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    ''' <summary>
    ''' Gates repeated e-mail sending during a recording: a new send is made only while this timer
    ''' is disabled.
    ''' </summary>
    Friend WithEvents SendEMailTimer As System.Windows.Forms.Timer
    Friend WithEvents WirelessRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents IPPoint3Label As System.Windows.Forms.Label
    Friend WithEvents IP4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IPPoint1Label As System.Windows.Forms.Label
    Friend WithEvents IPPoint2Label As System.Windows.Forms.Label
    Friend WithEvents IP3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents WirelessGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Reads the traces, draws them, and then either schedules the next recording sweep or returns
    ''' the toolbar to its idle state. Any exception in reading, parsing or saving lands in the
    ''' Catch, which closes the record file and resets the controls.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim MainPaperGraphics As Graphics
        Dim PenArray(4) As Pen
        Dim SameTraceFound As Boolean = False
        Dim EarlierTrace As Integer
        Dim SameTraceIndex As Integer
        Dim Flag As Boolean
        ' Only traces with status 0 are marked here, so reusing data from an earlier trace only
        ' happens between status-0 traces.
        Dim IsDrawn(3) As Boolean
        IsDrawn(0) = False
        IsDrawn(1) = False
        IsDrawn(2) = False
        IsDrawn(3) = False

        Dim temp(4, 600) As String
        Dim TempForData(600) As String
        Dim RecordInterval As Double

        Dim TempForArray(4, 600) As Double
        Dim i, j As Integer
        ' Value in seconds: 1 minute and 30 seconds gives 90.
        RecordInterval = IntervalMinuteNumericUpDown.Value * 60 + IntervalSecondNumericUpDown.Value
        Try
            ' 451 lies outside the 0 to 450 range that drawn points are clamped to, so blank
            ' traces are distinguishable.
            For i = 0 To 3
                For j = 0 To 600
                    TraPixelValue(i, j) = 451
                Next j
            Next i

            ' Stopped first so that no further tick fires during the instrument read.
            Timer1.Enabled = False
            Timer4.Enabled = False

            CapturingGroupBox.Visible = False

            For i = 0 To 3
                ' Status BLANK leaves the trace out entirely: it is not queried or drawn, and its
                ' pixels stay at 451.
                If TraStat(i, 0) <> BLANK Then
                    If TraStat(i, 0) = 0 Then
                        IsDrawn(i) = True
                        SameTraceFound = False
                        ' Looks for an earlier status-0 trace with the same TraStat(i, 1) value.
                        ' If several match, the last one checked wins.
                        For EarlierTrace = 0 To i
                            If EarlierTrace = i Then
                                Exit For
                            End If
                            If IsDrawn(EarlierTrace) = True Then
                                If TraStat(i, 1) = TraStat(EarlierTrace, 1) Then
                                    SameTraceIndex = EarlierTrace
                                    SameTraceFound = True
                                End If
                            End If
                        Next

                        If SameTraceFound = False Then
                            If IDNSelect = False Then
                                ' The reply is split at commas. A reply with fewer than 601 fields
                                ' makes the copy loop below throw, ending in the Catch.
                                TempForData = Split(SendCommand(":trac? trac" & i + 1, True, Flag), ",")
                            Else
                                TempForData = Split(SendCommand_TraceReadByte(":pixel? trac" & i + 1, True, Flag), ",")
                            End If
                        Else
                            ' Reuses the strings already read for the matching trace instead of
                            ' querying the instrument again.
                            For j = 0 To 600
                                TempForData(j) = temp(SameTraceIndex, j)
                            Next
                        End If
                    Else
                        ' Traces whose status is neither BLANK nor 0 are always queried, with no
                        ' reuse.
                        If IDNSelect = False Then
                            TempForData = Split(SendCommand(":trac? trac" & i + 1, True, Flag), ",")
                        Else
                            TempForData = Split(SendCommand_TraceReadByte(":pixel? trac" & i + 1, True, Flag), ",")
                        End If
                    End If
                    For j = 0 To 600
                        temp(i, j) = TempForData(j)
                    Next
                End If
            Next i

            ' One pen per trace in trace order. PenArray(4) is never assigned, which is why the
            ' disposal below uses ?. on each pen.
            PenArray(0) = New Pen(Color.Yellow, 1.0F)
            PenArray(1) = New Pen(Color.Fuchsia, 1.0F)
            PenArray(2) = New Pen(Color.Cyan, 1.0F)

            PenArray(3) = New Pen(Color.FromArgb(255, 128, 0), 1.0F)

            Dim Temp2Bitmap As Bitmap = My.Resources.MainPB

            MainPaperGraphics = Graphics.FromImage(Temp2Bitmap)


            For i = 0 To 3    ''traces are in outer loop since traces are discontinous
                If TraStat(i, 0) <> BLANK Then
                    For j = 0 To 600
                        ' Parsing uses the current culture. Text that is not a number throws and
                        ' ends the tick in the Catch.
                        TempForArray(i, j) = Double.Parse(temp(i, j), Globalization.NumberStyles.Float)
                        ' Watts and Volts readings are converted to dBm along with the reference
                        ' level, so every unit maps through the same dB scale of 45 pixels per
                        ' ScaleValue. Example: RefLevel 0, reading -20, ScaleValue 10 gives 20 *
                        ' 45 / 10 = 90 pixels below the top.
                        Select Case UnitComboBox.Text
                            Case "Watts"
                                TraPixelValue(i, j) = Int((Changunit_WattstodBm(RefLevel) - Changunit_WattstodBm(TempForArray(i, j))) * 45.0# / ScaleValue)
                            Case "Volts"
                                TraPixelValue(i, j) = Int((Changunit_VoltstodBm(RefLevel) - Changunit_VoltstodBm(TempForArray(i, j))) * 45.0# / ScaleValue)
                            Case Else
                                TraPixelValue(i, j) = Int((RefLevel - TempForArray(i, j)) * 45.0# / ScaleValue)
                        End Select

                        ' Clamping keeps points within the 450-pixel plot height, so values above
                        ' the reference level sit at 0.
                        If TraPixelValue(i, j) < 0 Then
                            TraPixelValue(i, j) = 0
                        End If

                        If TraPixelValue(i, j) > 450 Then
                            TraPixelValue(i, j) = 450
                        End If

                        ' Each point is joined to the previous one, so a trace's first point only
                        ' supplies the start of the first segment.
                        If j > 0 Then
                            MainPaperGraphics.DrawLine(PenArray(i), j - 1 + MAIN_SHIFT_X, TraPixelValue(i, j - 1) + MAIN_SHIFT_Y, j + MAIN_SHIFT_X, TraPixelValue(i, j) + MAIN_SHIFT_Y)
                        End If

                        ' Keeps the unconverted reading in the unit shown in UnitComboBox.
                        TraDataValue(i, j) = TempForArray(i, j)
                    Next
                End If
            Next i


            TraReadCounter = 1
            UnitString = UnitComboBox.Text



            ' Parameters are re-read at most once after a run/record change, and the flag is then
            ' cleared.
            If RecordRunChangeFlag = True Then
                ReadParameter()
                RecordRunChangeFlag = False
                Me.Refresh()
            End If

            ' Markers are drawn onto the same bitmap before it is shown, so they appear above the
            ' traces.
            MarkerShow(MainPaperGraphics)
            TracePictureBox.Image = Temp2Bitmap
            MainPaperGraphics.Dispose()
            Array.ForEach(PenArray, Sub(UsedPen) UsedPen?.Dispose())

            If RecordFlag = True Then
                SweepProgressBar.Value = 1
                CapturingGroupBox.Visible = True
                ' RecordSaveFile can clear RecordFlag, which is why the flag is tested again
                ' before choosing the interval.
                RecordSaveFile()
                If RecordFlag = True Then

                    ' RecordInterval is in seconds, so 1 min 30 s gives 90000 ms. A zero interval
                    ' makes the Timer throw, which lands in the Catch.
                    Timer1.Interval = RecordInterval * 1000
                Else
                    Timer1.Interval = SweepTimeValue
                End If

                If RecordFlag = True Then
                    ' The maximum counts 100 ms steps. For example, a 90 s interval gives 90000 /
                    ' 100 = 900.
                    SweepProgressBar.Maximum = Int(RecordInterval * 1000) / 100
                Else
                    ' Keeps the progress bar maximum at least 1 when the sweep time is shorter
                    ' than 100 ms.
                    If Int(SweepTimeValue) / 100 < 1 Then
                        SweepProgressBar.Maximum = 1
                    Else
                        SweepProgressBar.Maximum = Int(SweepTimeValue) / 100
                    End If

                End If

                ' Counts recorded sweeps toward LengthOfTime.
                LengthOfTimeCount = LengthOfTimeCount + 1
                If SettingEmailForm.SendemailCheckBox.Checked = True Then
                    ' In single mode, a successful send unchecks the option so e-mail goes out
                    ' once. Otherwise, a send is made only while SendEMailTimer is off, and the
                    ' timer is then started.
                    If SettingEmailForm.SendModeSingleRadioButton.Checked = True AndAlso SendEmailTempBitmap(TempForArray) = True Then
                        SettingEmailForm.SendemailCheckBox.Checked = False
                    ElseIf SendEMailTimer.Enabled = False Then
                        SendEmailTempBitmap(TempForArray)
                        SendEMailTimer.Enabled = True
                    End If
                End If
                ' Recording ends once the sweep count reaches LengthOfTime: the file is closed,
                ' all timers stop, and the controls are re-enabled.
                If LengthOfTime <= LengthOfTimeCount Then ''''''''''Value of Parameter

                    RecordFile.Close()
                    Timer1.Enabled = False
                    RunToolStripButton.Enabled = True

                    StopToolStripButton.Enabled = False
                    RecordingGroupBox.Enabled = True

                    LimitLineGroupBox.Enabled = True

                    RecordingIntervalGroupBox.Enabled = True
                    RecordFlag = False
                    RecordTimer.Enabled = False
                    Timer4.Enabled = False
                    CapturingGroupBox.Visible = False
                    CapturingGroupBox.Refresh()
                    ' The record, picture and second toolbar buttons are re-enabled only while the
                    ' instrument connection flag is set.
                    If ConnectFlag = True Then ''''''''''''''''Value of Parameter
                        RecordToolStripButton.Enabled = True
                        PictureToolStripButton.Enabled = True
                        ToolStripButton2.Enabled = True
                    End If
                Else
                    ' Re-arms both timers for the next sweep using the interval set above.
                    Timer1.Enabled = True
                    Timer4.Enabled = True

                End If
            Else
                ' Outside a recording, the tick acts as a single read: the timers stay off and the
                ' toolbar returns to idle.
                RunToolStripButton.Enabled = True
                PictureToolStripButton.Enabled = True
                ToolStripButton2.Enabled = True

                RecordToolStripButton.Enabled = True
                StopToolStripButton.Enabled = False
                RecordingGroupBox.Enabled = True

                LimitLineGroupBox.Enabled = True

                RecordingIntervalGroupBox.Enabled = True
                RecordFlag = False

                Timer1.Enabled = False
                Timer4.Enabled = False
            End If

        Catch ex As Exception
            ' The record file is only open while recording, so it is closed only in that case.
            If RecordFlag = True Then
                RecordFile.Close()
            End If

            Timer1.Enabled = False
            RecordTimer.Enabled = False
            RunToolStripButton.Enabled = True

            PictureToolStripButton.Enabled = True
            ToolStripButton2.Enabled = True

            RecordToolStripButton.Enabled = True
            StopToolStripButton.Enabled = False
            RecordingGroupBox.Enabled = True

            LimitLineGroupBox.Enabled = True

            RecordingIntervalGroupBox.Enabled = True
            CapturingGroupBox.Visible = False
            RecordFlag = False

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Divides watts by 10^-3 to get milliwatts, then takes 10 log10. For example, 0.001 W gives 1
    ''' mW and 0 dBm. Zero gives negative infinity, and a negative input gives NaN.
    ''' </summary>
    Public Function Changunit_WattstodBm(ByVal changunitvar As Double) As Double

        Dim powerMiliWatts As Double
        Dim powerdBm As Double

        powerMiliWatts = changunitvar / (10 ^ (-3))
        powerdBm = 10 * Log10(powerMiliWatts)
        Return powerdBm

    End Function

    ''' <summary>
    ''' Squares the voltage, so the sign is ignored. For example, 1 V gives 10 log10(1 / 0.05) = 10
    ''' log10(20), about 13.01 dBm, and 0 V gives negative infinity.
    ''' </summary>
    Public Function Changunit_VoltstodBm(ByVal changunitvar As Double) As Double


        Dim powerdBm As Double
        powerdBm = 10 * Log10(((changunitvar * changunitvar) / 0.05))

        Return powerdBm
    End Function
End Class
