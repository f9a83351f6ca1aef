Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Graticule rows are drawn at this offset plus 0 to 450 px in steps of 45, and every row from
    ''' LevelToPixel is added to it, so the trace area spans MAIN_SHIFT_Y to MAIN_SHIFT_Y + 450.
    ''' </summary>
    Const MAIN_SHIFT_Y As Integer = 10           'the trace starts 10 pix below the picture top

#Region "Start and Setting"
    ''' <summary>
    ''' Load builds the frequency axis first, then restores the mode, finds instruments and draws
    ''' once. StartFormFlag is set only near the end, so the Scale, Reflevel and Threshold handlers
    ''' skip redrawing while controls are being set up, and ShowRelValue then draws the empty
    ''' graticule.
    ''' </summary>
    Private Sub ReadTraceForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'the trace axis: 600 pix from 9 kHz to 3 GHz on a log scale
        FreqStartValue = FREQ_MINVALUE * 10 ^ 6
        FreqSpanValue = (FREQ_MAXVALUE - FREQ_MINVALUE) * 10 ^ 6
        For index = 0 To 600
            ' Column frequencies in MHz, spaced evenly in log. Index 0 gives FREQ_MINVALUE, index
            ' 600 gives FREQ_MAXVALUE, and index 300 gives their geometric mean, e.g. sqrt(1 *
            ' 100) = 10 for a 1 to 100 range. real_freq_log must hold at least 601 entries.
            real_freq_log(index) = FREQ_MINVALUE * 10 ^ (index * Math.Log10(FREQ_MAXVALUE / FREQ_MINVALUE) / 600)
        Next
        If My.Settings.singlescan Then
            ' Setting SelectedIndex raises ModeNameComboBox_SelectedIndexChanged, which writes
            ' both mode settings back.
            ModeNameComboBox.SelectedIndex = 1
        Else
            ModeNameComboBox.SelectedIndex = 0
        End If
        ModeNameLabel.Text = ModeNameComboBox.Text
        ThresholdNumericUpDown.Enabled = ThresholdCheckBox.Checked
        ' SearchDevice disables Start and Picture while it searches, so they are enabled again
        ' after it returns, even when no instrument was found.
        SearchDevice()
        StartToolStripButton.Enabled = True
        PictureToolStripButton.Enabled = True
        MainForm.ReShowList()
        Timer2.Enabled = True
        StartFormFlag = True
        ShowRelValue()
    End Sub

    Private Sub RefreshToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripButton.Click
        SearchDevice()
        StartToolStripButton.Enabled = True
        PictureToolStripButton.Enabled = True
    End Sub

    Private Sub SettingToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingToolStripButton.Click
        SettingGroupBox.Visible = True
        SettingGroupBox.BringToFront()
    End Sub

    Private Sub SeteingOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeteingOKButton.Click
        SettingGroupBox.Visible = False
        ModeNameLabel.Text = ModeNameComboBox.Text
        ShowRelValue()
    End Sub

    Private Sub StartToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripButton.Click
        'wide scan sweeps until Stop, single scan once
        SingleSweep = (ModeNameComboBox.Text = "Single scan")
        StartSweep()
    End Sub

    Private Sub PictureToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureToolStripButton.Click
        ' The Picture button always takes a single pass, whatever the mode.
        SingleSweep = True
        StartSweep()
    End Sub

    ''' <summary>
    ''' Opens the session of the checked interface and starts Timer1, which sweeps one band a tick.
    ''' </summary>
    Public Function StartSweep()
        MainForm.MenuStrip1.Focus()
        Try
            ' COM opens a SerialSession and every other option a MessageBasedSession, the same
            ' split that StopSweep and SendCommand rely on. A non-numeric baud rate or a failed
            ' Open lands in the Catch, which shows Error04 and returns before any button changes,
            ' so the form stays ready to start.
            If ComPortRadioButton.Checked Then
                spSession = CType(NationalInstruments.VisaNS.ResourceManager.GetLocalManager().Open(COMComboBox.Text), NationalInstruments.VisaNS.SerialSession)
                spSession.BaudRate = Int(BauRateComboBox.Text)
                spSession.FlowControl = (NationalInstruments.VisaNS.FlowControlTypes.RtsCts)
                ' Timeouts are in milliseconds: 20 s for serial links and 5 s for the other
                ' sessions.
                spSession.Timeout = 20000
                DeviceNameLabel.Text = COMComboBox.Text
            Else
                If TCPIPRadioButton.Checked Then
                    DeviceNameLabel.Text = TCPIPComboBox.Text
                ElseIf USBRadioButton.Checked Then
                    DeviceNameLabel.Text = USBComboBox.Text
                ElseIf GPIBRadioButton.Checked Then
                    DeviceNameLabel.Text = GPIBComboBox.Text
                Else
                    DeviceNameLabel.Text = "TCPIP0::" & IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text & "::9000::SOCKET"
                End If
                mbSession = CType(NationalInstruments.VisaNS.ResourceManager.GetLocalManager().Open(DeviceNameLabel.Text), NationalInstruments.VisaNS.MessageBasedSession)
                mbSession.Timeout = 5000
            End If
            ' The instrument is switched to dBuV before any read, since trace levels, the
            ' reference level and the scale labels are all treated as dBuV.
            SendCommand(":UNIT:POW DBUV", False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error04", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
        ' These lock the settings that a running sweep reads each tick; StopSweep undoes the same
        ' set.
        ProbeFactorDataGridView.Enabled = False
        CableLossDataGridView.Enabled = False
        PreampFactorDataGridView.Enabled = False
        SettingToolStripButton.Enabled = False
        StartToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        StopToolStripButton.Enabled = True
        ' DrawTraceImage draws the live trace, and the marker code places markers, only while this
        ' is checked.
        StartToolStripButton.Checked = True
        SettingGroupBox.Visible = False
        SweepProgressBar.Value = SweepProgressBar.Minimum
        CapturingGroupBox.Visible = True
        CapturingGroupBox.BringToFront()
        'max hold starts again from the floor
        For index = 0 To Band_Range.Length - 2
            For index2 = 0 To 600
                TraMaxDataValue(index, index2) = -999
            Next
        Next
        ' Each Timer1 tick reads the band at SweepBandIndex, so a sweep always begins with the
        ' first band. Timer4 only animates the progress bar.
        SweepBandIndex = 0
        Timer1.Enabled = True
        Timer4.Enabled = True
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes the command, or with selectcase True asks it and returns the reply.
    ''' </summary>
    Public Function SendCommand(ByVal commandstring As String, ByVal selectcase As Boolean) As String
        ' A SerialSession is used through the MessageBasedSession type, so one code path writes to
        ' either link. The session is picked by the checked option, which must be the one
        ' StartSweep opened.
        Dim session As NationalInstruments.VisaNS.MessageBasedSession = mbSession
        If ComPortRadioButton.Checked Then
            session = spSession
        End If
        If selectcase Then
            ' Query writes the command and reads the reply. The command ends with CR LF in both
            ' cases, and a plain write returns an empty string.
            Return session.Query(commandstring & vbCrLf)
        End If
        session.Write(commandstring & vbCrLf)
        Return ""
    End Function
#End Region

#Region "Sweep"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'one band a tick: set it, read its 601 points and place them on the log axis
        Dim BandComboBox As ComboBox = Controls.Find("Band" & Chr(Asc("A") + SweepBandIndex) & "ComboBox", True)(0)
        Dim TraceString() As String
        ' The three correction tables are rebuilt from their grids each tick. The grids are
        ' disabled while sweeping, so every band of one sweep uses the same values.
        Dim ProbeFactorTable As SortedList(Of Double, Double) = FactorTable(ProbeFactorDataGridView)
        Dim CableLossTable As SortedList(Of Double, Double) = FactorTable(CableLossDataGridView)
        Dim PreampFactorTable As SortedList(Of Double, Double) = FactorTable(PreampFactorDataGridView)
        ' Band edges are in MHz, as the multiplication by 10 ^ 6 in the start and stop commands
        ' shows.
        Dim BandSpan As Double = Band_Range(SweepBandIndex + 1) - Band_Range(SweepBandIndex)
        ' The timer is off for the whole tick and restarted only at the end, so the next band is
        ' set only after this one is read, and an error leaves the sweep halted.
        Timer1.Enabled = False
        Try
            ' For example, an edge of 30 MHz is sent as ":FREQ:STAR 30000000".
            SendCommand(":FREQ:STAR " & Band_Range(SweepBandIndex) * 10 ^ 6, False)
            SendCommand(":FREQ:STOP " & Band_Range(SweepBandIndex + 1) * 10 ^ 6, False)
            SendCommand(":BAND " & BandComboBox.Text, False)
            If VBWComboBox.Text = "Auto" Then
                SendCommand(":BAND:VID:AUTO ON", False)
            Else
                SendCommand(":BAND:VID " & VBWComboBox.Text, False)
            End If
            ' Detector text that matches no case sends nothing, so the instrument keeps its
            ' previous detector. "RMS" is sent as the averaging detector.
            Select Case DetectionComboBox.Text
                Case "Auto"
                    SendCommand(":DET:AUTO ON", False)
                Case "Normal"
                    SendCommand(":DET NORM", False)
                Case "Positive"
                    SendCommand(":DET POS", False)
                Case "Negative"
                    SendCommand(":DET NEG", False)
                Case "Sample"
                    SendCommand(":DET SAMP", False)
                Case "RMS"
                    SendCommand(":DET AVER", False)
                Case "Quasi-Peak"
                    SendCommand(":DET QPE", False)
                Case "EAVG"
                    SendCommand(":DET EAV", False)
            End Select
            ' The reply must hold at least 601 comma-separated values. Fewer makes the index
            ' throw, which stops the sweep with Error03. Val reads a non-numeric field as 0.
            TraceString = Split(SendCommand(":TRAC? TRACE1", True), ",")
            For index = 0 To 600
                TraDataValue(SweepBandIndex, index) = Val(TraceString(index))
                ' With Max Hold each point keeps the larger of the stored max and the new reading,
                ' so stored 40 and new 35 give 40. Without it the stored value just follows the
                ' last reading, so switching Max Hold on starts from that reading.
                If MaxHoldRadioButton.Checked And TraMaxDataValue(SweepBandIndex, index) > TraDataValue(SweepBandIndex, index) Then
                    TraDataValue(SweepBandIndex, index) = TraMaxDataValue(SweepBandIndex, index)
                End If
                TraMaxDataValue(SweepBandIndex, index) = TraDataValue(SweepBandIndex, index)
                ' Frequency in MHz of linear point index. For a 30 to 1000 MHz band, point 300 is
                ' 30 + 970 * 300 / 600 = 515 MHz.
                Dim PointFreq As Double = Band_Range(SweepBandIndex) + BandSpan * index / 600
                ProbeFactorTraValue(SweepBandIndex, index) = FactorValue(ProbeFactorTable, PointFreq)
                CableLossTraValue(SweepBandIndex, index) = FactorValue(CableLossTable, PointFreq)
                PreampFactorTraValue(SweepBandIndex, index) = FactorValue(PreampFactorTable, PointFreq)
            Next
            ' The instrument reports bandwidths in Hz and sweep time in seconds, so a reply of
            ' 120000 shows as "120  kHz".
            RBWLabel.Text = FreqUnitChange(Val(SendCommand(":BAND?", True)))
            VBWLabel.Text = FreqUnitChange(Val(SendCommand(":BAND:VID?", True)))
            SweepLabel.Text = TimeUnitChange(Val(SendCommand(":SWE:TIME?", True)))
            AttLabel.Text = Val(SendCommand(":INP:ATT?", True))
        Catch ex As Exception
            ' StopSweep disposes the session and re-enables the settings. Exit Sub skips drawing
            ' and leaves Timer1 off.
            StopSweep()
            MessageBox.Show(ex.Message, "Error03", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' These labels describe the whole log axis, not the band just read. The centre is the
        ' geometric mean because the axis is logarithmic: 1 MHz and 100 MHz, held in Hz, give
        ' sqrt(1e6 * 1e8) = 1e7, shown as "10  MHz".
        StartFreqLabel.Text = FreqUnitChange(FreqStartValue)
        CenterFreqLabel.Text = FreqUnitChange(Math.Round(Math.Sqrt(FreqStartValue * (FreqStartValue + FreqSpanValue))))
        StopFreqLabel.Text = FreqUnitChange(FreqStartValue + FreqSpanValue)
        SpanFreqLabel.Text = FreqUnitChange(FreqSpanValue)
        ' PlaceBand fills only the columns inside this band. Columns of bands not yet read keep
        ' their last values, so the drawn trace refreshes band by band.
        PlaceBand(SweepBandIndex)
        DrawTraceImage()
        SweepBandIndex = SweepBandIndex + 1
        ' Band_Range.Length - 1 is the band count, so the last band index is Length - 2.
        If SweepBandIndex < Band_Range.Length - 1 Then
            Timer1.Enabled = True
            Exit Sub
        End If
        'the whole range is read
        SweepBandIndex = 0
        ' The peak table is built only after every band has been placed.
        PeakTableShow()
        ' Single scan stops here. With the interval option a wide scan waits MAXHOLDDELAYTIME ms
        ' through Timer3; otherwise the next sweep starts on the next Timer1 tick.
        If SingleSweep Then
            StopSweep()
        ElseIf OpenIntervalCheckBox.Checked Then
            Timer3.Interval = MAXHOLDDELAYTIME
            Timer3.Enabled = True
        Else
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        'the interval between two sweeps is over; Stop may have come in the meantime
        Timer3.Enabled = False
        ' Stop is enabled only between StartSweep and StopSweep, so a stop pressed during the wait
        ' is not undone by restarting Timer1.
        If StopToolStripButton.Enabled Then
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        DataLabel.Text = "Data: " & Now.ToString
    End Sub

    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' The bar wraps to the start when full, so it shows activity rather than how much of the
        ' sweep is done.
        If SweepProgressBar.Value >= SweepProgressBar.Maximum Then
            SweepProgressBar.Value = SweepProgressBar.Minimum
        End If
        SweepProgressBar.PerformStep()
    End Sub

    ''' <summary>
    ''' Each pixel of the band takes the highest point between its neighbours' frequencies, so a
    ''' narrow signal is not lost where many points share one pixel.
    ''' </summary>
    Public Function PlaceBand(ByVal BandIndex As Integer)
        ' Each log column covers half a column either side in log terms. FirstIndex and LastIndex
        ' are the band's linear points inside that window, clamped to 0..600. Where a column is
        ' narrower than one linear point, FirstIndex exceeds LastIndex, the inner loop runs no
        ' times and the nearest point stays.
        Dim BandSpan As Double = Band_Range(BandIndex + 1) - Band_Range(BandIndex)
        Dim DecadeValue As Double = Math.Log10(FREQ_MAXVALUE / FREQ_MINVALUE) / 600
        Dim FirstIndex As Integer
        Dim LastIndex As Integer
        For index = 0 To 600
            ' Column 600 sits at FREQ_MAXVALUE, so it passes this test in every band that starts
            ' at or below it. Min(600, ...) then maps it to that band's last point, and the last
            ' band placed decides its value.
            If real_freq_log(index) >= Band_Range(BandIndex) And (real_freq_log(index) < Band_Range(BandIndex + 1) Or index = 600) Then
                ' The window edges are the frequencies half a column below and above, turned into
                ' linear indices of the band. Ceiling keeps the first index inside the window and
                ' floor keeps the last.
                FirstIndex = Math.Max(0, Math.Ceiling((FREQ_MINVALUE * 10 ^ ((index - 0.5) * DecadeValue) - Band_Range(BandIndex)) / BandSpan * 600))
                LastIndex = Math.Min(600, Math.Floor((FREQ_MINVALUE * 10 ^ ((index + 0.5) * DecadeValue) - Band_Range(BandIndex)) / BandSpan * 600))
                ' The search starts from the nearest linear point: a 50 MHz column in a 10 to 100
                ' MHz band gives CInt(40 / 90 * 600) = CInt(266.67) = 267. Only a strictly higher
                ' reading replaces it, so a tie keeps the nearest point.
                Log_TraIndex(index) = Math.Min(600, CInt((real_freq_log(index) - Band_Range(BandIndex)) / BandSpan * 600))
                For index2 = FirstIndex To LastIndex
                    If TraDataValue(BandIndex, index2) > TraDataValue(BandIndex, Log_TraIndex(index)) Then
                        Log_TraIndex(index) = index2
                    End If
                Next
                ' The peak data keep the raw reading and its MHz frequency. The drawn value adds
                ' probe factor and cable loss and subtracts preamp gain at the same point, e.g. 40
                ' + 2 + 1 - 20 = 23 dBuV.
                Peak_Table_Freq(index) = Band_Range(BandIndex) + BandSpan * Log_TraIndex(index) / 600
                Peak_Table_Amp(index) = TraDataValue(BandIndex, Log_TraIndex(index))
                Draw_Point_Array_Cubic(index) = Peak_Table_Amp(index) + ProbeFactorTraValue(BandIndex, Log_TraIndex(index)) + CableLossTraValue(BandIndex, Log_TraIndex(index)) - PreampFactorTraValue(BandIndex, Log_TraIndex(index))
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Pixel row of a level in dBuV below the top line, kept inside the 450 pix of the graticule.
    ''' </summary>
    Public Function LevelToPixel(ByVal LevelValue As Double) As Integer
        ' The scale is dB per division, and a division is 45 px. Reference 100, scale 10 and level
        ' 70 give (100 - 70) / 10 * 45 = 135 px. Levels above the reference clamp to 0, and those
        ' more than 10 divisions below clamp to 450. Scale text that Val reads as 0 makes the
        ' quotient infinite or NaN, and CInt then throws.
        Return Math.Max(0, Math.Min(450, CInt((Val(ReflevelTextBox.Text) - LevelValue) / Val(ScaleComboBox.Text) * 45)))
    End Function

    ''' <summary>
    ''' Pixel column of a frequency in MHz on the log axis.
    ''' </summary>
    Public Function FreqToPixel(ByVal FreqValue As Double) As Integer
        ' FREQ_MINVALUE maps to 0 and FREQ_MAXVALUE to 600. The value must be in MHz and above
        ' zero.
        Return CInt(Math.Log10(FreqValue / FREQ_MINVALUE) / Math.Log10(FREQ_MAXVALUE / FREQ_MINVALUE) * 600)
    End Function

    ''' <summary>
    ''' Draws the graticule, the limit lines, the threshold, the stored traces and the trace.
    ''' </summary>
    Public Function DrawTraceImage()
        ' Each call draws on a new bitmap made from the background resource, so nothing from the
        ' previous frame remains.
        Dim TraceBitmap As New Bitmap(My.Resources.MainPB)
        Dim gbmp As Graphics = Graphics.FromImage(TraceBitmap)
        ' Eleven lines give ten divisions of 45 px, matching LevelToPixel and the eleven Rel
        ' labels.
        For index = 0 To 10
            gbmp.DrawLine(Pens.DimGray, MAIN_SHIFT_X, MAIN_SHIFT_Y + index * 45, MAIN_SHIFT_X + 600, MAIN_SHIFT_Y + index * 45)
        Next
        ' Vertical lines go at both axis ends and at each decade from 10 kHz to 1 GHz, with all
        ' values given in MHz.
        For Each DecadeValue As Double In {FREQ_MINVALUE, 0.01, 0.1, 1, 10, 100, 1000, FREQ_MAXVALUE}
            gbmp.DrawLine(Pens.DimGray, MAIN_SHIFT_X + FreqToPixel(DecadeValue), MAIN_SHIFT_Y, MAIN_SHIFT_X + FreqToPixel(DecadeValue), MAIN_SHIFT_Y + 450)
        Next
        'the line colours are those of the limit labels under the trace
        DrawLimitLine(gbmp, Pens.Red, LimitLineValue, LimitLineCounter, 0)
        If CheckBoxMarginAdd.Checked Then
            DrawLimitLine(gbmp, Pens.Orange, LimitLineValue, LimitLineCounter, MarginAddNumericUpDown.Value)
        End If
        If AdditionalCheckBox.Checked Then
            DrawLimitLine(gbmp, Pens.Blue, LimitLineAdditionalValue, LimitLineAdditionalCounter, 0)
            If CheckBoxMarginAdd.Checked Then
                DrawLimitLine(gbmp, Pens.DarkCyan, LimitLineAdditionalValue, LimitLineAdditionalCounter, MarginAddNumericUpDown.Value)
            End If
        End If
        If ThresholdCheckBox.Checked Then
            gbmp.DrawLine(Pens.Green, MAIN_SHIFT_X, MAIN_SHIFT_Y + LevelToPixel(ThresholdNumericUpDown.Value), MAIN_SHIFT_X + 600, MAIN_SHIFT_Y + LevelToPixel(ThresholdNumericUpDown.Value))
        End If
        DrawViewTrace(gbmp)
        If StartToolStripButton.Checked Then
            For index = 0 To 600
                ' TraPixelValue is refreshed only here, and the marker code reads it to put
                ' markers on the trace, so markers follow the last frame drawn while Start was
                ' checked. The 601 points are joined by 600 segments.
                TraPixelValue(index) = LevelToPixel(Draw_Point_Array_Cubic(index))
                If index > 0 Then
                    gbmp.DrawLine(Pens.Yellow, MAIN_SHIFT_X + index - 1, MAIN_SHIFT_Y + TraPixelValue(index - 1), MAIN_SHIFT_X + index, MAIN_SHIFT_Y + TraPixelValue(index))
                End If
            Next
        End If
        ' The Graphics is released before the bitmap is handed to the picture box.
        gbmp.Dispose()
        TracePictureBox.Image = TraceBitmap
        Return Nothing
    End Function

    ''' <summary>
    ''' The scale labels from the reference level down, one a division.
    ''' </summary>
    Public Function ShowRelValue()
        ' Label n shows the reference minus (n - 1) scale steps, so reference 100 and scale 10
        ' give 100, 90 and so on down to 0 across the eleven rows.
        For index = 1 To 11
            Controls.Find("Rel" & index & "Label", True)(0).Text = Val(ReflevelTextBox.Text) - (index - 1) * Val(ScaleComboBox.Text)
        Next
        ' AmpUnitChange matches only the exact upper-case unit followed by a line feed, and gives,
        ' for example, "100  dBuV/m".
        RefValueLabel.Text = AmpUnitChange(Val(ReflevelTextBox.Text), "DBUV" & Chr(10))
        ScaleLabel.Text = ScaleComboBox.Text
        ' The trace is redrawn before the markers, since markers use the pixel rows computed
        ' during the draw.
        DrawTraceImage()
        ReDrawMarker()
        Return Nothing
    End Function
#End Region

#Region "Setting Panel"
    Private Sub ConnectTypeRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TCPIPRadioButton.CheckedChanged, GPIBRadioButton.CheckedChanged, USBRadioButton.CheckedChanged, ComPortRadioButton.CheckedChanged, WirelessRadioButton.CheckedChanged
        ' CheckedChanged fires on uncheck too. Returning then means only the newly checked button
        ' runs, and the unchecks done below re-enter and exit here.
        If Not sender.Checked Then
            Exit Sub
        End If
        'Wireless sits in its own group box, so the two groups clear each other by hand
        If sender Is WirelessRadioButton Then
            ComPortRadioButton.Checked = False
            USBRadioButton.Checked = False
            GPIBRadioButton.Checked = False
            TCPIPRadioButton.Checked = False
        Else
            WirelessRadioButton.Checked = False
        End If
        ' Only the inputs of the checked interface stay enabled.
        IP1TextBox.Enabled = WirelessRadioButton.Checked
        IP2TextBox.Enabled = WirelessRadioButton.Checked
        IP3TextBox.Enabled = WirelessRadioButton.Checked
        IP4TextBox.Enabled = WirelessRadioButton.Checked
        COMComboBox.Enabled = ComPortRadioButton.Checked
        BauRateComboBox.Enabled = ComPortRadioButton.Checked
        USBComboBox.Enabled = USBRadioButton.Checked
        GPIBComboBox.Enabled = GPIBRadioButton.Checked
        TCPIPComboBox.Enabled = TCPIPRadioButton.Checked
    End Sub

    Private Sub ComboBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles COMComboBox.KeyPress, GPIBComboBox.KeyPress, TCPIPComboBox.KeyPress, USBComboBox.KeyPress, BauRateComboBox.KeyPress, VBWComboBox.KeyPress, DetectionComboBox.KeyPress, ModeNameComboBox.KeyPress, TemperatureUnitComboBox.KeyPress, ScaleComboBox.KeyPress, _
                                              BandAComboBox.KeyPress, BandBComboBox.KeyPress, BandCComboBox.KeyPress, BandDComboBox.KeyPress, BandEComboBox.KeyPress, ThresholdNumericUpDown.KeyPress, _
                                              AdditionalComboBox.KeyPress, FailMaskComboBox.KeyPress, MarginAddNumericUpDown.KeyPress, EMIFolderTextBox.KeyPress
        ' All typing is swallowed, so these controls change only through a list choice, the mouse
        ' or the arrow keys.
        e.Handled = True
    End Sub

    Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles COMComboBox.KeyDown, GPIBComboBox.KeyDown, TCPIPComboBox.KeyDown, USBComboBox.KeyDown, BauRateComboBox.KeyDown, VBWComboBox.KeyDown, DetectionComboBox.KeyDown, ModeNameComboBox.KeyDown, TemperatureUnitComboBox.KeyDown, ScaleComboBox.KeyDown, _
                                              BandAComboBox.KeyDown, BandBComboBox.KeyDown, BandCComboBox.KeyDown, BandDComboBox.KeyDown, BandEComboBox.KeyDown, ThresholdNumericUpDown.KeyDown, _
                                              AdditionalComboBox.KeyDown, FailMaskComboBox.KeyDown, MarginAddNumericUpDown.KeyDown
        ' Up and Down still step through the items. All other keys are swallowed.
        If e.KeyValue <> Keys.Down And e.KeyValue <> Keys.Up Then
            e.Handled = True
        End If
    End Sub

    Private Sub ModeNameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeNameComboBox.SelectedIndexChanged
        ' The two flags are always kept opposite, and Load reads only singlescan.
        My.Settings.widescan = (ModeNameComboBox.SelectedIndex = 0)
        My.Settings.singlescan = (ModeNameComboBox.SelectedIndex = 1)
    End Sub

    Private Sub ScaleComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleComboBox.SelectedIndexChanged
        ' Before Load sets StartFormFlag, a scale change would redraw while other controls are
        ' still unset.
        If StartFormFlag Then
            ShowRelValue()
        End If
    End Sub

    Private Sub ReflevelTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReflevelTextBox.KeyPress
        'digits, one leading minus, a point and the control keys
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or (e.KeyChar = "-" And ReflevelTextBox.SelectionStart = 0) Or (e.KeyChar = "." And ReflevelTextBox.Text.IndexOf(".") = -1)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub ReflevelTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReflevelTextBox.TextChanged
        ' IsNumeric keeps partial text such as "-" or "." from redrawing while the user types.
        If StartFormFlag And IsNumeric(ReflevelTextBox.Text) Then
            ShowRelValue()
        End If
    End Sub

    Private Sub ReflevelTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReflevelTextBox.Leave
        ' Leaving always redraws. Text that is still not a number is read by Val, which gives 0
        ' for "-".
        ShowRelValue()
    End Sub

    Private Sub ThresholdCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThresholdCheckBox.CheckedChanged
        ' The threshold value can be edited only while its line is shown.
        ThresholdNumericUpDown.Enabled = ThresholdCheckBox.Checked
        If StartFormFlag Then
            DrawTraceImage()
        End If
    End Sub

    Private Sub OpenIntervalCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenIntervalCheckBox.CheckedChanged
        'a wide scan waits MAXHOLDDELAYTIME between two sweeps while this is checked
        If Not OpenIntervalCheckBox.Checked And Timer3.Enabled Then
            Timer3.Enabled = False
            Timer1.Enabled = True
        End If
    End Sub
#End Region

End Class
