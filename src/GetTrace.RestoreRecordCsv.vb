' Loads instrument settings into this form, records repeated captures to a text file, and exports
' trace data as CSV. RestoreSetting reads a chosen file line by line, splits each line on colons
' and sends the value under each key to the matching control. It then restores ConnectFlag,
' re-checks the limit trace and, only when connected, pushes every parameter.
' RecordToolStripButton_Click checks the interval and the length, writes a header into the shared
' RecordFile, locks the controls and starts the timers. SaveCSVFile writes the displayed labels
' and four traces of 601 points each, and two key handlers confine the numeric up-downs to arrow
' keys.
Imports System.IO

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a settings file picked by the user and sets the form's controls from it. ConnectFlag
    ''' is held False while the controls are filled, so code that tests it during the load sees no
    ''' connection, and SettingAllParameter runs once at the end instead. Returns Nothing on every
    ''' path.
    ''' </summary>
    Public Function RestoreSetting()
        ' Declared here so that the Catch below can close the file and give ConnectFlag back.
        Dim ConnectFlagBack As Boolean = ConnectFlag
        Dim SettingFile As StreamReader = Nothing
        Try


            ' Cancelling the dialog or returning an empty name leaves every control and
            ' ConnectFlag unchanged.
            If SettingOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not SettingOpenFileDialog.FileName = "" Then
                    ConnectFlag = False

                    ' The file is read as ASCII, the same encoding the writers below use.
                    SettingFile = My.Computer.FileSystem.OpenTextFileReader(SettingOpenFileDialog.FileName, System.Text.Encoding.ASCII)

                    ' Peek returns -1 at end of file, so the loop stops after the last line,
                    ' including a last line that has no line break.
                    Do While SettingFile.Peek() >= 0
                        Dim Readstring As String = SettingFile.ReadLine
                        ' A line such as "Start:100" gives GetString(0) = "Start" and GetString(1)
                        ' = "100". A line without a colon gives one element, so a key that reads
                        ' GetString(1) throws and control jumps to the Catch, keeping whatever was
                        ' set before that line.
                        Dim GetString() As String = Split(Readstring, ":")
                        ' Keys that match no Case are skipped silently, and matching is
                        ' case-sensitive.
                        Select Case GetString(0)
                            Case "Start"
                                StartFreqTextBox.Text = GetString(1)
                            Case "Stop"
                                StopFreqTextBox.Text = GetString(1)
                            Case "Center"
                                CenterFreqTextBox.Text = GetString(1)
                            Case "Span"
                                SpanTextBox.Text = GetString(1)
                            Case "Amp"
                                AmpTextBox.Text = GetString(1)
                            Case "Unit"
                                ' CInt of a non-number, or an index outside the combo's items,
                                ' throws and ends the load through the Catch.
                                UnitComboBox.SelectedIndex = CInt(GetString(1))
                            Case "Scale"
                                ScaleComboBox.SelectedIndex = CInt(GetString(1))
                            Case "SweepAuto"
                                ' Any text other than exactly "True" selects the manual radio
                                ' button, which unchecks the auto one in the same group.
                                If GetString(1) = "True" Then
                                    SweepAutoRadioButton.Checked = True
                                Else
                                    SweepManRadioButton.Checked = True
                                End If

                            Case "SweepTime"
                                SweepManTextBox.Text = GetString(1)
                            Case "RBW"
                                RBWComboBox.SelectedIndex = CInt(GetString(1))
                            Case "VBW"
                                VBWComboBox.SelectedIndex = CInt(GetString(1))
                            Case "Avg"
                                If GetString(1) = "True" Then
                                    AvgONRadioButton.Checked = True
                                Else
                                    AvgOFFRadioButton.Checked = True
                                End If

                            Case "AvgValue"
                                AvgONValueTextBox.Text = GetString(1)
                            Case "AvgType"
                                AvgTypeComboBox.SelectedIndex = CInt(GetString(1))
                            Case "PeakThreshold"
                                If GetString(1) = "True" Then
                                    PeakThresholdCheckBox.Checked = True
                                Else
                                    PeakThresholdCheckBox.Checked = False
                                End If
                            Case "PeakThresholdValue"
                                PeakThresholdTextBox.Text = GetString(1)

                            Case "PeakExcursionValue"
                                PeakExcursionTextBox.Text = GetString(1)
                            Case "PeakTrack"
                                ' Both the spelling "Ture" and "True" turn tracking on; anything
                                ' else turns it off.
                                If GetString(1) = "Ture" OrElse GetString(1) = "True" Then
                                    PeakTrackCheckBox.Checked = True
                                Else
                                    PeakTrackCheckBox.Checked = False
                                End If
                            Case "Tra1", "Tra2", "Tra3", "Tra4"
                                Dim TraN As Integer
                                ' Mid is one-based, so position 4 picks the digit: "Tra3" gives 3.
                                TraN = CInt(Mid(GetString(0), 4, 1))

                                Dim CWRadio, BlankRadio, ViewRadio, MaxRadio, MinRadio As RadioButton
                                ' Find with True searches nested containers too; indexing (0)
                                ' throws when no control has that name.
                                CWRadio = CType(Me.Controls.Find("Tra" & TraN & "CWRadioButton", True)(0), RadioButton)
                                MaxRadio = CType(Me.Controls.Find("Tra" & TraN & "MaxRadioButton", True)(0), RadioButton)
                                MinRadio = CType(Me.Controls.Find("Tra" & TraN & "MinRadioButton", True)(0), RadioButton)
                                ViewRadio = CType(Me.Controls.Find("Tra" & TraN & "ViewRadioButton", True)(0), RadioButton)
                                BlankRadio = CType(Me.Controls.Find("Tra" & TraN & "BlankRadioButton", True)(0), RadioButton)
                                ' A mode text that matches no Case leaves the trace's radio
                                ' buttons as they were.
                                Select Case GetString(1)
                                    Case "Clear & Write"
                                        CWRadio.Checked = True
                                    Case "Max Hold"
                                        MaxRadio.Checked = True
                                    Case "Min Hold"
                                        MinRadio.Checked = True
                                    Case "View"
                                        ViewRadio.Checked = True
                                    Case "Blank"
                                        BlankRadio.Checked = True
                                End Select
                            Case "Tra1Det", "Tra2Det", "Tra3Det", "Tra4Det"
                                Dim TraN As Integer
                                ' "Tra2Det" gives 2, but the control is looked up under the prefix
                                ' "Trace", as in Trace2DetComboBox.
                                TraN = CInt(Mid(GetString(0), 4, 1))
                                Dim DetCombo As ComboBox
                                DetCombo = CType(Me.Controls.Find("Trace" & TraN & "DetComboBox", True)(0), ComboBox)
                                DetCombo.SelectedIndex = CInt(GetString(1))

                            Case "Mkr1Nor", "Mkr2Nor", "Mkr3Nor", "Mkr4Nor", "Mkr5Nor", "Mkr6Nor"
                                Dim MkrN As Integer
                                MkrN = CInt(Mid(GetString(0), 4, 1))
                                Dim NorCheckBox As CheckBox
                                NorCheckBox = CType(Me.Controls.Find("Mkr" & MkrN & "NorCheckBox", True)(0), CheckBox)
                                If GetString(1) = "True" Then
                                    NorCheckBox.Checked = True
                                Else
                                    NorCheckBox.Checked = False
                                End If
                            Case "DeltaMkr1Nor", "DeltaMkr2Nor", "DeltaMkr3Nor", "DeltaMkr4Nor", "DeltaMkr5Nor", "DeltaMkr6Nor"
                                Dim MkrN As Integer
                                ' The digit sits after the eight letters of "DeltaMkr", so
                                ' position 9 applies: "DeltaMkr4Nor" gives 4.
                                MkrN = CInt(Mid(GetString(0), 9, 1))
                                Dim DeltaCheckBox As CheckBox
                                DeltaCheckBox = CType(Me.Controls.Find("Mkr" & MkrN & "DeltaCheckBox", True)(0), CheckBox)
                                If GetString(1) = "True" Then
                                    DeltaCheckBox.Checked = True
                                Else
                                    DeltaCheckBox.Checked = False
                                End If
                            Case "Mkr1NorValue", "Mkr2NorValue", "Mkr3NorValue", "Mkr4NorValue", "Mkr5NorValue", "Mkr6NorValue"
                                Dim MkrN As Integer
                                MkrN = CInt(Mid(GetString(0), 4, 1))
                                ' Text is set through the base Control, so no cast is needed for
                                ' these boxes.
                                Me.Controls.Find("Mkr" & MkrN & "NorTextBox", True)(0).Text = GetString(1)
                            Case "DeltaMkr1Value", "DeltaMkr2Value", "DeltaMkr3Value", "DeltaMkr4Value", "DeltaMkr5Value", "DeltaMkr6Value"
                                Dim MkrN As Integer
                                MkrN = CInt(Mid(GetString(0), 9, 1))
                                Me.Controls.Find("Mkr" & MkrN & "DeltaTextBox", True)(0).Text = GetString(1)
                            ' The keys are matched in this exact spelling, so the file must use it
                            ' as well.
                            Case "Mkr1Sapn", "Mkr2Sapn", "Mkr3Sapn", "Mkr4Sapn", "Mkr5Sapn", "Mkr6Sapn"
                                Dim MkrN As Integer
                                MkrN = CInt(Mid(GetString(0), 4, 1))
                                Me.Controls.Find("Mkr" & MkrN & "SpanTextBox", True)(0).Text = GetString(1)
                            Case "Mkr1Center", "Mkr2Center", "Mkr3Center", "Mkr4Center", "Mkr5Center", "Mkr6Center"
                                Dim MkrN As Integer
                                MkrN = CInt(Mid(GetString(0), 4, 1))
                                Me.Controls.Find("Mkr" & MkrN & "CenterTextBox", True)(0).Text = GetString(1)
                            Case "Mkr1ToTra", "Mkr2ToTra", "Mkr3ToTra", "Mkr4ToTra", "Mkr5ToTra", "Mkr6ToTra"
                                Dim MkrN As Integer
                                MkrN = CInt(Mid(GetString(0), 4, 1))
                                Dim TacCombo As ComboBox
                                TacCombo = CType(Me.Controls.Find("Mkr" & MkrN & "TacComboBox", True)(0), ComboBox)
                                TacCombo.SelectedIndex = CInt(GetString(1))


                            ' "Store:1:2:3:4" sets 1 day, 2 hours, 3 minutes and 4 seconds. A
                            ' value outside an up-down's Minimum to Maximum throws, and so does a
                            ' line with too few fields.
                            Case "Store"
                                LenDayNumericUpDown.Value = CDec(GetString(1))
                                LenHourNumericUpDown.Value = CDec(GetString(2))
                                LenMinuteNumericUpDown.Value = CDec(GetString(3))
                                LenSecondNumericUpDown.Value = CDec(GetString(4))

                            ' "Record:2:30" sets a 2 minute 30 second interval.
                            Case "Record"
                                IntervalMinuteNumericUpDown.Value = CDec(GetString(1))
                                IntervalSecondNumericUpDown.Value = CDec(GetString(2))

                        End Select
                    Loop
                    ' The file is closed before the flag is restored and the parameters are sent,
                    ' so a failure in those calls leaves no open handle.
                    SettingFile.Close()

                    ConnectFlag = ConnectFlagBack
                    CheckLimitTrace()
                    If ConnectFlag = True Then
                        ' Parameters go to the device only when ConnectFlag was set before the
                        ' load began.
                        SettingAllParameter()
                    End If

                End If

            End If
        Catch ex As Exception
            ' The null-conditional close covers failures that happen before the file was opened.
            SettingFile?.Close()
            ConnectFlag = ConnectFlagBack
            MessageBox.Show(ex.Message, "Error09", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Starts a timed recording. Interval and length are turned into seconds: 2 min 30 s gives 150,
    ''' and 1 day gives 86400.
    ''' </summary>
    Private Sub RecordToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordToolStripButton.Click
        Dim Interval As Double = CDbl(IntervalMinuteNumericUpDown.Value * 60 + IntervalSecondNumericUpDown.Value)
        Dim LengthOfRecord As Double = CDbl(LenSecondNumericUpDown.Value + LenMinuteNumericUpDown.Value * 60 + LenHourNumericUpDown.Value * 60 * 60 + LenDayNumericUpDown.Value * 60 * 60 * 24)
        MainForm.MenuStrip1.Focus()
        Try

            ' A zero interval is rejected here because it is the divisor used for LengthOfTime
            ' below.
            If Interval = 0 Then
                MessageBox.Show("Interval time setting error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                If LengthOfRecord = 0 Then
                    MessageBox.Show("The length of time the stored setting error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else

                    If RecordSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Not RecordSaveFileDialog.FileName = "" Then


                            ' The count includes the capture at time zero: a length of 60 s at a
                            ' 10 s interval gives 60 / 10 + 1 = 7.
                            LengthOfTime = LengthOfRecord / Interval + 1

                            SweepProgressBar.Minimum = 1
                            SweepProgressBar.Value = 1
                            SweepProgressBar.Step = 1
                            CapturingGroupBox.Visible = True
                            CapturingGroupBox.BringToFront()
                            ' These controls are disabled so that settings cannot change while the
                            ' timers run; Stop is enabled for ending the run.
                            RecordingGroupBox.Enabled = False
                            LimitLineGroupBox.Enabled = False
                            RecordingIntervalGroupBox.Enabled = False
                            PictureToolStripButton.Enabled = False
                            ToolStripButton2.Enabled = False
                            RunToolStripButton.Enabled = False
                            RecordToolStripButton.Enabled = False
                            PictureToolStripButton.Enabled = False
                            StopToolStripButton.Enabled = True
                            ' Repaints at once so the locked state and the capture box show before
                            ' the instrument calls below run.
                            Me.Refresh()

                            ' Parameters are sent and then read back before the header is written.
                            SettingAllParameter()
                            ReadParameter()

                            ' Append is False, so an existing file is overwritten. RecordFile is a
                            ' shared field and stays open after this method returns.
                            RecordFile = My.Computer.FileSystem.OpenTextFileWriter(RecordSaveFileDialog.FileName, False, System.Text.Encoding.ASCII)
                            RecordFlag = True
                            ' The header lines look like "Recording interval:2:30" and "Store the
                            ' length of time:1:0:0:0".
                            RecordFile.WriteLine("Recording interval:" & IntervalMinuteNumericUpDown.Value & ":" & IntervalSecondNumericUpDown.Value)

                            RecordFile.WriteLine("Store the length of time:" & LenDayNumericUpDown.Value & ":" & LenHourNumericUpDown.Value & ":" & LenMinuteNumericUpDown.Value & ":" & LenSecondNumericUpDown.Value)
                            ' The capture count and the date bar start over for each recording.
                            LengthOfTimeCount = 0
                            DateProgressBar.Value = 1
                            PlayDateLabel.Text = "Recording time:"
                            PauseButton.Visible = False
                            RunNowButton.Visible = True

                            ' Both timers start only after the file is open and RecordFlag is set.
                            Timer1.Enabled = True
                            Timer4.Enabled = True

                        End If
                    End If
                End If
            End If
            ' Reached on every path that does not throw, including a rejected interval or length
            ' and a cancelled dialog.
            RecordRunChangeFlag = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error10", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus to the main form's menu strip, then writes the CSV.
    ''' </summary>
    Private Sub CSVToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        SaveCSVFile()

    End Sub

    ''' <summary>
    ''' Writes the current traces to a CSV file. A TraReadCounter of zero means no trace has been
    ''' read yet, so only the message is shown. Returns Nothing.
    ''' </summary>
    Public Function SaveCSVFile()
        Dim SaveFile As StreamWriter = Nothing
        Try
            If Not TraReadCounter = 0 Then
                If CSVSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Not CSVSaveFileDialog.FileName = "" Then
                        SaveFile = My.Computer.FileSystem.OpenTextFileWriter(CSVSaveFileDialog.FileName, False, System.Text.Encoding.ASCII)
                        ' The first line is the date label as shown. Each following line is a
                        ' "name:value" pair with a trailing comma, so each reads as a single
                        ' field.
                        SaveFile.WriteLine(DateLabel.Text)
                        SaveFile.WriteLine("Ref:" & RefValueLabel.Text & ",")
                        SaveFile.WriteLine("Att:" & AttLabel.Text & "dB,")
                        SaveFile.WriteLine("Sacle:" & ScaleLabel.Text & "dB/,")
                        SaveFile.WriteLine("Start Freq:" & StartFreqLabel.Text & ",")
                        SaveFile.WriteLine("Center:" & CenterFreqLabel.Text & ",")
                        SaveFile.WriteLine("Stop Freq:" & StopFreqLabel.Text & ",")
                        SaveFile.WriteLine("RBW:" & RBWLabel.Text & ",")
                        SaveFile.WriteLine("VBW:" & VBWLabel.Text & ",")
                        SaveFile.WriteLine("Span:" & SpanFreqLabel.Text & ",")
                        SaveFile.WriteLine("Sweep:" & SweepLabel.Text & ",")

                        Dim Counter, DataCounter As Integer
                        Dim TFreqStep As Double
                        Dim TFreq As Double

                        ' Traces 1 to 4 are written in order as blocks, each with its own title
                        ' line.
                        For Counter = 0 To 3
                            SaveFile.WriteLine("Trace" & (Counter + 1) & ":,")

                            ' RefValueUnitString is compared with a trailing line feed included.
                            ' For any other unit no column header row is written, but the data
                            ' rows still follow.
                            Select Case RefValueUnitString
                                Case "DBM" & vbLf
                                    SaveFile.WriteLine("Frequency(MHz),Amplitude(dBm),")
                                Case "DBMV" & vbLf
                                    SaveFile.WriteLine("Frequency(MHz),Amplitude(dBmV),")
                                Case "DBUV" & vbLf
                                    SaveFile.WriteLine("Frequency(MHz),Amplitude(dBuV),")
                                Case "WATTS" & vbLf
                                    SaveFile.WriteLine("Frequency(MHz),Amplitude(Watts),")
                                Case "VOLTS" & vbLf
                                    SaveFile.WriteLine("Frequency(MHz),Amplitude(Volts),")
                            End Select

                            ' 601 points with 600 steps cover the span from start to stop
                            ' inclusive. For example, a start of 100 MHz and a span of 300 MHz give
                            ' a step of 0.5 MHz, and point 600 falls at 400 MHz. The values are
                            ' kept in Hz and written in MHz. TraDataValue must hold indexes 0 to
                            ' 600 for each of traces 0 to 3.
                            TFreqStep = FreqSpanValue / 600
                            For DataCounter = 0 To 600
                                TFreq = (TFreqStep * DataCounter + FreqStartValue) / 1000000
                                ' Each row is "frequency,amplitude,", with both numbers formatted
                                ' by ToString in the current culture.
                                SaveFile.WriteLine(TFreq.ToString & "," & TraDataValue(Counter, DataCounter).ToString & ",")

                            Next
                        Next
                        ' The file is closed only on success; the Catch closes it otherwise.
                        SaveFile.Close()

                    End If
                End If
            Else
                MessageBox.Show("No data!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            SaveFile?.Close()
            MessageBox.Show(ex.Message, "Error11", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Marks every typed character as handled, so the up-downs cannot be edited by typing and
    ''' change only through arrows or spin buttons.
    ''' </summary>
    Private Sub NumericUpDown_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PlayIntervalNumericUpDown.KeyPress, LenSecondNumericUpDown.KeyPress, LenMinuteNumericUpDown.KeyPress, LenHourNumericUpDown.KeyPress, IntervalSecondNumericUpDown.KeyPress, IntervalMinuteNumericUpDown.KeyPress, LenDayNumericUpDown.KeyPress
        e.Handled = True
    End Sub

    Private Sub NumericUpDown_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LenSecondNumericUpDown.KeyDown, PlayIntervalNumericUpDown.KeyDown, LenHourNumericUpDown.KeyDown, LenMinuteNumericUpDown.KeyDown, LenDayNumericUpDown.KeyDown, IntervalSecondNumericUpDown.KeyDown, IntervalMinuteNumericUpDown.KeyDown
        ' Every key except Up and Down is marked handled, which leaves the arrow keys as the only
        ' keyboard way to step the value.
        If e.KeyValue <> Keys.Down Then
            If e.KeyValue <> Keys.Up Then
                e.Handled = True
            End If
        End If

    End Sub


End Class
