' Reads the analyzer's current settings through SendCommand queries, parses the replies and shows
' them on the form's labels, holding start frequency, span, resolution bandwidth and sweep time in
' fields. ShowRelBarValue labels the eleven reference-level bar marks, stepping down by the scale
' in dB. For Watts or Volts it converts each mark from dBm and gives it a metric prefix through
' WattsVoltsBarAddUnit. A timer steps the sweep progress bar, and two check boxes switch the
' marker peak threshold and peak tracking on or off.
Imports NationalInstruments.VisaNS
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Start frequency as a number, converted implicitly from the reply text, so it outlives
    ''' ReadParameter along with span and RBW.
    ''' </summary>
    Private FreqStartValue As Double
    Private FreqSpanValue As Double
    Private RBWValue As Double
    Private RefValueUnitString As String
    ''' <summary>
    ''' Holds the parsed sweep time reply multiplied by 1000, so a reply of 0.05 is stored as 50.
    ''' </summary>
    Private SweepTimeValue As Double
#End Region

#Region "Read Parameter"
    Public Function ReadParameter()
        Dim RelValue As String
        Dim PeakValue As String
        Dim CenterFreq As String
        Dim SpanFreq As String
        Dim StartFreq As String
        Dim StopFreq As String
        Dim VideoBand As String
        Dim ResBand As String
        Dim Att As String
        Dim Imp As String
        Dim bRet As Boolean

        ' The power unit is read first because AmpUnitChange needs it to label the reference level.
        RefValueUnitString = SendCommand(":UNIT:POWer?", True, bRet)
        ' Every query is sent before the Try block, so all replies are gathered even if a later
        ' parse fails.
        Dim SweepTimeString As String = SendCommand(":SWEep:TIME?", True, bRet)


        RelValue = SendCommand(":disp:trac:y:rlev?", True, bRet)
        PeakValue = SendCommand(":DISP:trac:y:pdiv?", True, bRet)
        CenterFreq = SendCommand(":freq:cent?", True, bRet)
        SpanFreq = SendCommand(":freq:span?", True, bRet)
        StartFreq = SendCommand(":freq:star?", True, bRet)
        StopFreq = SendCommand(":freq:stop?", True, bRet)
        VideoBand = SendCommand(":band:vid?", True, bRet)
        ResBand = SendCommand(":band?", True, bRet)
        Att = SendCommand(":INPut:ATTenuation?", True, bRet)
        Imp = SendCommand(":INPut:IMPedance?", True, bRet)
        Try
            ' The Float style accepts a sign, a decimal point and an exponent, so a reply such as
            ' -1.00E+01 parses to -10.
            RefLevel = Double.Parse(RelValue, System.Globalization.NumberStyles.Float)
            RefValueLabel.Text = ReadTraceForm.AmpUnitChange(RefLevel, RefValueUnitString.ToString)
            ShowRelBarValue(RefLevel)
            ' Val reads only the leading numeric part, so 1.0E+01 gives 10 and text with no
            ' leading digits gives 0.
            ScaleLabel.Text = Val(PeakValue)

            '*****show Frequence value
            FreqStartValue = StartFreq
            ' These assignments convert reply text to Double implicitly; a non-numeric reply
            ' throws into the Catch below and leaves the later labels unchanged.
            FreqSpanValue = SpanFreq
            RBWValue = ResBand
            StartFreqLabel.Text = FreqUnitChange(StartFreq)
            CenterFreqLabel.Text = FreqUnitChange(CenterFreq)
            StopFreqLabel.Text = FreqUnitChange(StopFreq)
            RBWLabel.Text = FreqUnitChange(ResBand)
            VBWLabel.Text = FreqUnitChange(VideoBand)
            SpanFreqLabel.Text = FreqUnitChange(SpanFreq)

            AttLabel.Text = Val(Att)
            ' ScaleValue takes the label text just set from Val, so it holds the numeric scale per
            ' division.
            ScaleValue = ScaleLabel.Text
            ' For example, a reply of 0.05 stores 50 here, and the label gets 50 / 1000 = 0.05
            ' back through TimeUnitChange.
            SweepTimeValue = Double.Parse(SweepTimeString, System.Globalization.NumberStyles.Float) * 1000
            SweepLabel.Text = ReadTraceForm.TimeUnitChange(SweepTimeValue / 1000)

            '************Timer 1
            Timer1.Interval = 500
            SweepProgressBar.Maximum = 5

        Catch ex As Exception
            ' Any parse failure in the block lands here, and fields and labels set before the
            ' failing line keep their new values.
            MessageBox.Show(ex.Message, "Error06", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function

#End Region

#Region "Set Ref-Level Bar Value"
    Public Function ShowRelBarValue(ByVal rel As Double)

        ' Mark i sits (i - 1) scale steps below rel, so rel = 0 with a scale of 10 gives 0, -10,
        ' ..., -100. Labels Rel1Label to Rel11Label must exist in the control tree, because taking
        ' index 0 of an empty Find result throws.
        For i As Integer = 1 To 11
            Dim Amp_UnitBarValue As Double
            Select Case UnitComboBox.Text
                Case "Watts"
                    Amp_UnitBarValue = (Changunit_WattstodBm(rel))
                    ' The step is subtracted in dB, so with a scale of 10 each watt mark is one
                    ' tenth of the one above it, such as 1 W then 0.1 W.
                    Me.Controls.Find("Rel" & i & "Label", True)(0).Text = WattsVoltsBarAddUnit(Changunit_dBmtoWatts(Amp_UnitBarValue - ((i - 1) * ScaleComboBox.Text)), UnitComboBox.Text)
                Case "Volts"
                    Amp_UnitBarValue = (Changunit_VoltstodBm(rel))

                    Me.Controls.Find("Rel" & i & "Label", True)(0).Text = WattsVoltsBarAddUnit(Changunit_dBmtoVolts(Amp_UnitBarValue - ((i - 1) * ScaleComboBox.Text)), UnitComboBox.Text)
                Case Else
                    Me.Controls.Find("Rel" & i & "Label", True)(0).Text = rel - ((i - 1) * ScaleComboBox.Text)
            End Select
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' 30 dBm gives 10^3 * 10^-3 = 1 W, and 0 dBm gives 0.001 W.
    ''' </summary>
    Public Function Changunit_dBmtoWatts(ByVal changunitvar As Double) As Double
        Dim temp As Double
        Dim voltage As Double
        '*******Change dBm Value to Watts
        temp = changunitvar / 10
        voltage = (10 ^ (temp)) * (10 ^ -3)                    'voltage= 10 pow.(Ref_Level /10)*10pow.(-3)
        Return voltage
    End Function
    ''' <summary>
    ''' Converts to watts with 10^(dBm/10) / 1000, then takes sqrt(P * R) across a fixed 50 ohm
    ''' load, so 0 dBm gives sqrt(0.001 * 50), about 0.224 V.
    ''' </summary>
    Public Function Changunit_dBmtoVolts(ByVal changunitvar As Double) As Double
        Dim wattsvalue As Double
        Dim volts As Double
        Dim resistance As Double = 50

        '*************If you want to change dBm to volts........
        wattsvalue = (10 ^ (changunitvar / 10)) * (1 / 1000) * resistance
        volts = Math.Sqrt(wattsvalue)
        Return volts

    End Function

    ''' <summary>
    ''' Picks the largest metric prefix that keeps the value at 1 or above, scales it and formats it
    ''' with ###.#, so 0.0025 becomes 2.5 with m. The formatted string goes back into the Double
    ''' before ToString, and any other unit returns Nothing.
    ''' </summary>
    Public Function WattsVoltsBarAddUnit(ByVal AmpValue As Double, ByVal ss As String) As String
        Select Case ss
            Case "Watts"
                ' Watts of 1 or more are truncated by Int, so 3.7 shows as 3, while the Volts
                ' branch keeps one decimal.
                If (AmpValue >= 1) Then
                    AmpValue = Int(AmpValue)
                    Return AmpValue.ToString
                ElseIf (AmpValue >= 0.001) Then
                    AmpValue = Format(AmpValue * 1000, "###.#")
                    Return AmpValue.ToString & "m"
                ElseIf (AmpValue >= 0.000001) Then
                    AmpValue = Format(AmpValue * 1000000, "###.#")
                    Return AmpValue.ToString & "u"
                ElseIf (AmpValue >= 0.000000001) Then
                    AmpValue = Format(AmpValue * 1000000000, "###.#")
                    Return AmpValue.ToString & "n"
                ElseIf (AmpValue >= 0.000000000001) Then
                    AmpValue = Format(AmpValue * 1000000000000, "###.#")
                    Return AmpValue.ToString & "p"
                Else
                    ' Values below 1e-12, including zero and negatives, fall through to here and
                    ' are scaled by 1e15 with f.
                    AmpValue = Format(AmpValue * 1000000000000000, "###.#")
                    Return AmpValue.ToString & "f"
                End If

            Case "Volts"
                If (AmpValue >= 1) Then
                    AmpValue = Format(AmpValue, "###.#")
                    Return AmpValue.ToString
                ElseIf (AmpValue >= 0.001) Then
                    AmpValue = Format(AmpValue * 1000, "###.#")
                    Return AmpValue.ToString & "m"
                ElseIf (AmpValue >= 0.000001) Then
                    AmpValue = Format(AmpValue * 1000000, "###.#")
                    Return AmpValue.ToString & "u"
                ElseIf (AmpValue >= 0.000000001) Then
                    AmpValue = Format(AmpValue * 1000000000, "###.#")
                    Return AmpValue.ToString & "n"
                ElseIf (AmpValue >= 0.000000000001) Then
                    AmpValue = Format(AmpValue * 1000000000000, "###.#")
                    Return AmpValue.ToString & "p"
                Else
                    AmpValue = Format(AmpValue * 1000000000000000, "###.#")
                    Return AmpValue.ToString & "f"
                End If


            Case Else
                Return Nothing

        End Select
    End Function

#End Region
#Region "Control Peak Marker"
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Each tick advances the bar by its Step until it reaches Maximum, which ReadParameter
        ' sets to 5.
        SweepProgressBar.PerformStep()
    End Sub

#End Region
#Region "Peak Threshold and Track"
    Private Sub PeakThresholdCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakThresholdCheckBox.CheckedChanged
        Dim bRet As Boolean
        ' The threshold state is switched on before PeakThresholdTextBoxSet is called with the
        ' same sender, and unchecking only sends OFF.
        If PeakThresholdCheckBox.Checked = True Then
            '****turn on the Peak Threshold

            SendCommand(":CALC:MARK:PEAK:THR:STAT ON", False, bRet)
            '****Set the Threshold value

            PeakThresholdTextBoxSet(sender)
        Else
            SendCommand(":CALC:MARK:PEAK:THR:STAT OFF", False, bRet)
        End If
    End Sub

    Private Sub PeakTrackCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakTrackCheckBox.CheckedChanged
        Dim bRet As Boolean
        ' Peak tracking follows the box, sending ON when it is checked and OFF otherwise, and
        ' reads no reply because the second argument is False.
        If PeakTrackCheckBox.Checked = True Then
            '****Turn on the Peak Track
            SendCommand(":CALC:MARK:PEAK:CTR:STAT ON", False, bRet)
        Else
            SendCommand(":CALC:MARK:PEAK:CTR:STAT OFF", False, bRet)
        End If
    End Sub

#End Region

End Class
