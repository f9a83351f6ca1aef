' Part of the GetTrace form that keeps the analyzer's frequency, averaging and sweep settings in
' step with the on-screen text boxes. Each setter sends a SCPI command through SendCommand, then
' calls MainFreqCheck to read the start, stop, center and span back. When ConnectFlag is False,
' the start and stop values are instead worked out locally from center and span. MainFreqCheck
' also sizes Timer1 and SweepProgressBar from the sweep time, or from the record interval when
' RecordFlag is set. Setting RecordFlag-dependent RecordRunChangeFlag signals that a recording run
' must pick up the changed settings.
Imports System
Imports System.Threading
Imports System.Convert
Imports System.Math

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies a new center frequency in MHz, taken from the sender's text. Offline, the span is
    ''' shrunk so the band stays within 0..FREQ_MAXVALUE. For example, center 10 with span 30 would
    ''' start at -5, so the span becomes 20, giving start 0 and stop 20.
    ''' </summary>
    Function CenterFreqChange(ByVal sender) '中心频率
        Dim SendFlag As Boolean

        SendCommand(":FREQ:CENT " & sender.text & " MHz", False, SendFlag)
        MainFreqCheck()
        If ConnectFlag = False Then
            ' Uses span 0 when the sender equals FREQ_MAXVALUE or the center box reads zero,
            ' because no band around those points fits in range.
            If FREQ_MAXVALUE = sender.Text OrElse CenterFreqTextBox.Text = 0.0# Then
                SpanTextBox.Text = 0
            ElseIf (sender.Text - (CDbl(SpanTextBox.Text) / 2)) < 0 Then
                SpanTextBox.Text = sender.Text * 2
            ElseIf (sender.Text + (CDbl(SpanTextBox.Text) / 2)) > FREQ_MAXVALUE Then
                SpanTextBox.Text = (FREQ_MAXVALUE - sender.Text) * 2
            End If

            StartFreqTextBox.Text = sender.Text - (CDbl(SpanTextBox.Text) / 2)
            StopFreqTextBox.Text = sender.Text + (CDbl(SpanTextBox.Text) / 2)
        End If
        Return Nothing
    End Function

    Private Sub SpanTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpanTextBox.Leave
        If sender.text = "" Then
            sender.text = TextLastString
        End If
        SpanFreqChange(sender)
        If RecordFlag = True Then
            RecordRunChangeFlag = True
        End If
    End Sub

    ''' <summary>
    ''' Applies a new span. Offline, this moves the center rather than the span to keep the band
    ''' inside 0..FREQ_MAXVALUE. For example, center 5 with span 20 becomes center 10, start 0, stop
    ''' 20.
    ''' </summary>
    Function SpanFreqChange(ByVal sender) '频宽
        Dim SendFlag As Boolean

        SendCommand(":FREQ:SPAN " & sender.text & " MHz", False, SendFlag)
        MainFreqCheck()
        If ConnectFlag = False Then
            If (CenterFreqTextBox.Text - (sender.Text / 2)) < 0.0# Then
                CenterFreqTextBox.Text = sender.Text / 2
            ElseIf (CenterFreqTextBox.Text + (sender.Text / 2)) > FREQ_MAXVALUE Then
                CenterFreqTextBox.Text = FREQ_MAXVALUE - (sender.Text / 2)
            End If
            StartFreqTextBox.Text = CenterFreqTextBox.Text - (sender.Text / 2)
            StopFreqTextBox.Text = CenterFreqTextBox.Text + (sender.Text / 2)
        End If

        ' A zero span makes the marker readout a time axis, so its unit switches to milliseconds.
        If sender.text = 0 Then
            MarkerUnitLabel.Text = "ms"
        Else
            MarkerUnitLabel.Text = "MHz"
        End If

        ' Checks the six marker delta check boxes by name; Find searches nested controls, and only
        ' delta-checked markers are recentred for the new span.
        For i As Integer = 1 To 6
            Dim DeltaCheck As CheckBox = Me.Controls.Find("Mkr" & i & "DeltaCheckBox", True)(0)
            If DeltaCheck.Checked Then
                ChangeMarkerSpanCenter(i)
            End If
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Reads the instrument's frequency settings back into the text boxes and sizes the sweep timer
    ''' and progress bar. It does nothing while disconnected.
    ''' </summary>
    Function MainFreqCheck() '起始、终止、中心和频宽
        Dim SendFlag As Boolean
        Dim temp As String
        Dim temp2 As Double
        Dim TotalSecond As Double

        ' The record interval in seconds, built from the minute and second spinners; it is used
        ' only when RecordFlag is set.
        TotalSecond = (IntervalMinuteNumericUpDown.Value * 60) + IntervalSecondNumericUpDown.Value

        ' Switching the culture to en-US makes Double.Parse and ToString use a dot as the decimal
        ' separator for the instrument's replies.
        Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

        Try
            If ConnectFlag = True Then
                temp = SendCommand(":FREQ:STAR?", True, SendFlag)
                temp2 = Double.Parse(temp, System.Globalization.NumberStyles.Float)
                ' The instrument answers in Hz, while the boxes hold MHz. A box is rewritten only
                ' when its value differs, which avoids raising TextChanged for nothing.
                If StartFreqTextBox.Text <> (temp2 / 1000000) Then
                    StartFreqTextBox.Text = MHzValueToString(temp2)
                End If

                temp = SendCommand(":FREQ:STOP?", True, SendFlag)
                temp2 = Double.Parse(temp, System.Globalization.NumberStyles.Float)
                If StopFreqTextBox.Text <> (temp2 / 1000000) Then
                    StopFreqTextBox.Text = MHzValueToString(temp2)
                End If

                temp = SendCommand(":FREQ:CENT?", True, SendFlag)
                temp2 = Double.Parse(temp, System.Globalization.NumberStyles.Float)
                If CenterFreqTextBox.Text <> (temp2 / 1000000) Then
                    CenterFreqTextBox.Text = MHzValueToString(temp2)
                End If

                temp = SendCommand(":FREQ:SPAN?", True, SendFlag)
                temp2 = Double.Parse(temp, System.Globalization.NumberStyles.Float)
                If SpanTextBox.Text <> (temp2 / 1000000) Then
                    SpanTextBox.Text = MHzValueToString(temp2)
                End If

                temp = SendCommand(":band?", True, SendFlag)
                temp = SendCommand(":band:vid?", True, SendFlag)

                '以下进度条
                temp = SendCommand(":SWEep:TIME?", True, SendFlag)
                temp2 = Double.Parse(temp, System.Globalization.NumberStyles.Float)
                '修正北京出现的时间不足timer1.interval的时间，导致连续波形不出现的情况。
                temp2 = temp2 * 1000.0#
                '以下进度条
                If RecordFlag = True Then
                    Timer1.Interval = TotalSecond * 1000.0#
                Else
                    Timer1.Interval = temp2
                End If
                If RecordFlag = True Then
                    ' The progress bar counts 100 ms steps. For example, a 2.5 s sweep (2500 ms)
                    ' gives a maximum of 25.
                    SweepProgressBar.Maximum = Int(TotalSecond * 1000.0#) / 100
                Else
                    ' Very short sweeps would give a maximum below one step. For example, 50 ms
                    ' gives 0.5, so the maximum is held at 1.
                    If (Int(temp2) / 100) < 1 Then
                        SweepProgressBar.Maximum = 1
                    Else
                        SweepProgressBar.Maximum = Int(temp2) / 100
                    End If
                End If
                '以下进度条
            End If
            Return Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error08", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Formats a Hz value as MHz text. Values under 0.0001 MHz are printed with six decimals, and
    ''' trailing zeros and then a bare dot are stripped. For example, 50 Hz gives "0.000050", which
    ''' becomes "0.00005".
    ''' </summary>
    Public Function MHzValueToString(ByVal tempvalue As Double) As String
        Dim temp As String
        If tempvalue / 1000000 < 0.0001 Then
            temp = (tempvalue / 1000000).ToString("F6")
            ' Each pass removes one character, so temp(i - 1) is always the current last
            ' character.
            For i As Integer = temp.Length To 0 Step -1
                If temp(i - 1) = "0" Then
                    temp = Mid(temp, 1, temp.Length - 1)
                ElseIf temp(i - 1) = "." Then
                    temp = Mid(temp, 1, temp.Length - 1)
                    Exit For
                Else
                    Exit For
                End If
            Next
        Else
            temp = (tempvalue / 1000000).ToString()
        End If
        Return temp
    End Function

    ''' <summary>
    ''' Shared by all four frequency boxes. It caps typed values at FREQ_MAXVALUE and collapses "00"
    ''' to "0". Assigning Text raises this handler again, but the value then passes unchanged.
    ''' </summary>
    Private Sub FreqTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopFreqTextBox.TextChanged, StartFreqTextBox.TextChanged, SpanTextBox.TextChanged, CenterFreqTextBox.TextChanged
        If sender.Text <> "" Then
            If sender.Text > FREQ_MAXVALUE Then
                sender.Text = FREQ_MAXVALUE
                ' Puts the caret back at the end so that typing continues after the replaced text.
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "00" Then
                sender.Text = "0"
                sender.Select(sender.Text.Length, 0)
            End If
        End If
    End Sub

    '--------------------------AvgGroupBox------------------------
    Private Sub AvgOFFRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvgOFFRadioButton.CheckedChanged
        Dim SendFlag As Boolean
        If sender.checked = True Then
            AvgONValueTextBox.Enabled = False
            SendCommand(":AVER:STAT OFF", False, SendFlag)
        End If
    End Sub

    ''' <summary>
    ''' Turns averaging on first, then sends the count already in the box so the instrument uses the
    ''' displayed value.
    ''' </summary>
    Private Sub AvgONRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvgONRadioButton.CheckedChanged
        Dim SendFlag As Boolean
        If sender.checked = True Then
            SendCommand(":AVER:STAT ON", False, SendFlag)
            AvgONValueTextBox.Enabled = True
            SendCommand(":AVER:COUN " + AvgONValueTextBox.Text, False, SendFlag)
        End If
    End Sub

    ''' <summary>
    ''' Only a loose clamp while typing: it caps at 200 and turns "0" into "1". The 4..200 range is
    ''' enforced when the value is committed in AvgValueChange.
    ''' </summary>
    Private Sub AvgONValueTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvgONValueTextBox.TextChanged
        If sender.Text <> "" Then
            If sender.Text > 200 Then
                sender.Text = 200
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "0" Then
                sender.Text = "1"
                sender.Select(sender.Text.Length, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' An emptied box falls back to TextLastString before the value is committed, so an empty count
    ''' is never sent.
    ''' </summary>
    Private Sub AvgONValueTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvgONValueTextBox.Leave
        If sender.text = "" Then
            sender.text = TextLastString
        End If
        AvgValueChange(sender)
    End Sub

    ''' <summary>
    ''' Clamps the average count to 4..200 and then sends it. For example, 2 becomes 4 and 350
    ''' becomes 200.
    ''' </summary>
    Function AvgValueChange(ByVal sender) '平均值
        Dim SendFlag As Boolean
        If (sender.Text = "" OrElse sender.Text < 4) Then
            sender.Text = 4
            sender.Select(sender.Text.Length, 0)
        ElseIf sender.Text > 200 Then
            sender.Text = 200
            sender.Select(sender.Text.Length, 0)
        End If
        SendCommand(":AVER:COUN " + AvgONValueTextBox.Text, False, SendFlag)
        Return Nothing
    End Function

    ''' <summary>
    ''' Enter commits the count. Only digits and control keys such as Backspace reach the box; all
    ''' other keys are swallowed.
    ''' </summary>
    Private Sub AvgONValueTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AvgONValueTextBox.KeyPress
        If e.KeyChar = Chr(13) Then
            AvgValueChange(sender)
        ElseIf Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub AvgTypeComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvgTypeComboBox.SelectedIndexChanged
        AvgTypeChange(sender) '平均方式
    End Sub

    ''' <summary>
    ''' Maps the combo box text to a SCPI averaging type. Any other text sends nothing.
    ''' </summary>
    Function AvgTypeChange(ByVal sender) '平均方式
        Dim SendFlag As Boolean
        If sender.Text = "LOG Power" Then
            SendCommand(":AVER:TYPE LOG", False, SendFlag)
        ElseIf sender.Text = "Volt Average" Then
            SendCommand(":AVER:TYPE VOLT", False, SendFlag)
        ElseIf sender.Text = "Power Average" Then
            SendCommand(":AVER:TYPE POW", False, SendFlag)
        End If
        Return Nothing
    End Function
    '--------------------------SweepGroupBox------------------------

    Private Sub SweepAutoRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SweepAutoRadioButton.CheckedChanged
        Dim SendFlag As Boolean
        ' Automatic sweep time disables manual entry before asking the instrument to choose the
        ' time.
        If SweepAutoRadioButton.Checked = True Then
            SweepManTextBox.Enabled = False
            SendCommand(":SWE:TIME:AUTO ON", False, SendFlag)
        End If
        If RecordFlag = True Then
            RecordRunChangeFlag = True
        End If
    End Sub

    '手动时的时间设置
    Private Sub SweepManRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SweepManRadioButton.CheckedChanged
        ' Enabling the manual box and applying its time right away keeps the instrument in step
        ' with the box.
        If SweepManRadioButton.Checked = True Then
            SweepManTextBox.Enabled = True
            ManSweepTimeSet()
        End If
        If RecordFlag = True Then
            RecordRunChangeFlag = True
        End If
    End Sub

End Class
