' Handles the peak-search and marker entry boxes and check boxes on the GetTrace form, and turns
' the user's input into command strings sent through SendCommand. Two KeyPress filters limit what
' can be typed. The first accepts digits and one decimal point. The second also accepts a minus
' sign. When Enter is pressed, each filter picks a setter routine by the sending control's Name.
' Leave handlers refill a box left empty from TextLastString and then send it, so a value is sent
' either on Enter or when focus moves away. The marker check boxes turn a marker or delta marker
' on or off, enable its boxes, and fill them from the instrument when ConnectFlag is set, or from
' CenterFreqTextBox when it is not.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    Friend WithEvents Mkr1CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr1SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr6CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr6SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr6DeltaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr6NorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr5CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr5SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr5DeltaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr5NorTextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Copied back into a box by the Leave handlers when the user clears it. The box then carries
    ''' its last text instead of an empty string when the setter builds the command.
    ''' </summary>
    Private TextLastString As String

    ''' <summary>
    ''' Clamps the peak excursion text to the range 0 to PEAKEXC_MAXVALUE while the user types.
    ''' Because sender is late-bound, the text is compared numerically. Each rewrite of Text moves
    ''' the caret back to the start, so Select puts it after the last character.
    ''' </summary>
    Private Sub PeakExcursionTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PeakExcursionTextBox.TextChanged
        If sender.Text <> "" Then
            If sender.Text > PEAKEXC_MAXVALUE Then
                sender.Text = PEAKEXC_MAXVALUE
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text < 0.0 Then
                sender.Text = 0.0
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "00" Then ' 자리수때문에 
                sender.Text = "0"
                sender.Select(sender.Text.Length, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by the frequency, sweep-time, marker-center, marker-normal and peak-excursion boxes.
    ''' Enter runs the matching apply routine, and every other key goes through the digit and
    ''' decimal-point filter below.
    ''' </summary>
    Private Sub FreqTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StartFreqTextBox.KeyPress, StopFreqTextBox.KeyPress, _
    CenterFreqTextBox.KeyPress, SpanTextBox.KeyPress, SweepManTextBox.KeyPress, _
    Mkr1CenterTextBox.KeyPress, Mkr2CenterTextBox.KeyPress, Mkr3CenterTextBox.KeyPress, Mkr4CenterTextBox.KeyPress, Mkr5CenterTextBox.KeyPress, Mkr6CenterTextBox.KeyPress,
    Mkr1NorTextBox.KeyPress, Mkr2NorTextBox.KeyPress, Mkr3NorTextBox.KeyPress, Mkr4NorTextBox.KeyPress, Mkr5NorTextBox.KeyPress, Mkr6NorTextBox.KeyPress, PeakExcursionTextBox.KeyPress
        ' Blocks a leading dot, so the text always starts with a digit when a dot is later
        ' allowed.
        If e.KeyChar = "." AndAlso sender.text = "" Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(13) Then '엔터
            ' sender is an Object, so the target routine is chosen by the control's Name rather
            ' than by reference.
            Select Case sender.name
                Case Mkr1NorTextBox.Name, Mkr2NorTextBox.Name, Mkr3NorTextBox.Name, Mkr4NorTextBox.Name, Mkr5NorTextBox.Name, Mkr6NorTextBox.Name
                    MkrNorTextBoxSetting(sender)
                Case Mkr1SpanTextBox.Name, Mkr2SpanTextBox.Name, Mkr3SpanTextBox.Name, Mkr4SpanTextBox.Name, Mkr5SpanTextBox.Name, Mkr6SpanTextBox.Name
                    MkrSpanTextBoxSet(sender)
                Case Mkr1CenterTextBox.Name, Mkr2CenterTextBox.Name, Mkr3CenterTextBox.Name, Mkr4CenterTextBox.Name, Mkr5CenterTextBox.Name, Mkr6CenterTextBox.Name
                    MkrCenterTextBoxSet(sender)
                Case PeakExcursionTextBox.Name
                    PeakExcursionTextBoxSet(sender)


                Case StartFreqTextBox.Name
                    StartFreqChange(sender)
                Case StopFreqTextBox.Name
                    StopFreqChange(sender)
                Case CenterFreqTextBox.Name
                    CenterFreqChange(sender)
                Case SpanTextBox.Name
                    SpanFreqChange(sender)
                Case SweepManTextBox.Name
                    ManSweepTimeSet()
            End Select
        Else
            ' A control key such as Backspace passes. A dot passes only when the text is not empty
            ' and has no dot yet. Every other non-digit is swallowed. For example, "12" plus "."
            ' becomes "12.", but "12.5" plus "." is rejected.
            If Not Char.IsDigit(e.KeyChar) Then
                If Char.IsControl(e.KeyChar) Then
                    e.Handled = False
                    Exit Sub
                ElseIf sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = "." Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as FreqTextBox_KeyPress, plus a minus sign, for the delta, span and threshold
    ''' boxes.
    ''' </summary>
    Private Sub DeltaFreqTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mkr1SpanTextBox.KeyPress, Mkr2SpanTextBox.KeyPress, Mkr3SpanTextBox.KeyPress, Mkr4SpanTextBox.KeyPress, Mkr5SpanTextBox.KeyPress, Mkr6SpanTextBox.KeyPress, _
    Mkr1DeltaTextBox.KeyPress, Mkr2DeltaTextBox.KeyPress, Mkr3DeltaTextBox.KeyPress, Mkr4DeltaTextBox.KeyPress, Mkr5DeltaTextBox.KeyPress, Mkr6DeltaTextBox.KeyPress, PeakThresholdTextBox.KeyPress
        If e.KeyChar = "." AndAlso sender.text = "" Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(13) Then '엔터
            Select Case sender.name
                Case Mkr1DeltaTextBox.Name, Mkr2DeltaTextBox.Name, Mkr3DeltaTextBox.Name, Mkr4DeltaTextBox.Name, Mkr5DeltaTextBox.Name, Mkr6DeltaTextBox.Name
                    MkrDeltaTextBoxSetting(sender)
                Case Mkr1SpanTextBox.Name, Mkr2SpanTextBox.Name, Mkr3SpanTextBox.Name, Mkr4SpanTextBox.Name, Mkr5SpanTextBox.Name, Mkr6SpanTextBox.Name
                    MkrSpanTextBoxSet(sender)
                Case PeakThresholdTextBox.Name
                    PeakThresholdTextBoxSet(sender)
                Case AmpTextBox.Name
                    AmpChange(sender)
            End Select
        Else
            If Not Char.IsDigit(e.KeyChar) Then
                If Char.IsControl(e.KeyChar) Then
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyChar = "-" Then
                    e.Handled = False
                    Exit Sub
                ElseIf sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = "." Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores an emptied box before sending, so leaving the box always resends the threshold even
    ''' when nothing changed.
    ''' </summary>
    Private Sub PeakThresholdTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PeakThresholdTextBox.Leave
        If sender.text = "" Then
            sender.text = TextLastString
        End If
        PeakThresholdTextBoxSet(sender)
    End Sub
    Function PeakThresholdTextBoxSet(ByVal sender As Object)
        Dim ErrState As Boolean
        ' Reads the box and unit label directly rather than sender. For example, "-60" with a
        ' label of "dBm" sends ":CALC:MARK:PEAK:THR -60 dBm".
        SendCommand(":CALC:MARK:PEAK:THR " & PeakThresholdTextBox.Text & " " & PeakThresholdUnitLabel.Text, False, ErrState)
    End Function

    Private Sub PeakExcursionTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PeakExcursionTextBox.Leave
        If sender.text = "" Then
            sender.text = TextLastString
        End If
        PeakExcursionTextBoxSet(sender)
    End Sub

    Function PeakExcursionTextBoxSet(ByVal sender As Object)
        Dim ErrState As Boolean
        ' For example, a box holding "6" sends ":CALC:MARK:PEAK:EXC 6 db". The unit is fixed,
        ' unlike the threshold, which takes its unit from a label.
        SendCommand(":CALC:MARK:PEAK:EXC " & PeakExcursionTextBox.Text & " db", False, ErrState)
    End Function

    Private Sub MkrNorCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr1NorCheckBox.CheckedChanged, Mkr2NorCheckBox.CheckedChanged, Mkr3NorCheckBox.CheckedChanged, Mkr4NorCheckBox.CheckedChanged, Mkr5NorCheckBox.CheckedChanged, Mkr6NorCheckBox.CheckedChanged
        Dim MkrNum As String
        Dim ErrState As Boolean
        Dim MkrXValue As Double

        ' Takes the fourth character of the name as the marker number. For example,
        ' "Mkr3NorCheckBox" gives "3". This only works for single-digit markers.
        MkrNum = Mid(sender.name, 4, 1)


        ' Clearing the delta check box first raises MkrDeltaCheckBox_CheckedChanged if it was
        ' checked, so ":TYPE NORM" is sent before ":STAT OFF".
        If sender.checked = False Then
            Dim CheckBox As CheckBox
            CheckBox = CType(Me.Controls.Find("Mkr" & MkrNum & "DeltaCheckBox", True)(0), CheckBox)
            CheckBox.Checked = False
            CheckBox.Enabled = False
            Me.Controls.Find("Mkr" & MkrNum & "NorTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & MkrNum & "DeltaTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & MkrNum & "SpanTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & MkrNum & "CenterTextBox", True)(0).Enabled = False
            SendCommand(":CALC:MARK" & MkrNum & ":STAT OFF", False, ErrState)
        Else
            ' The marker is switched on before its X value is queried, so the query reads the
            ' enabled marker.
            SendCommand(":CALC:MARK" & MkrNum & ":STAT ON", False, ErrState)

            Dim CheckBox As CheckBox
            CheckBox = CType(Me.Controls.Find("Mkr" & MkrNum & "DeltaCheckBox", True)(0), CheckBox)
            CheckBox.Enabled = True
            Me.Controls.Find("Mkr" & MkrNum & "NorTextBox", True)(0).Enabled = True
            If ConnectFlag = True Then
                ' The reply is parsed with NumberStyles.Float, so exponent forms such as "1.5E+09"
                ' are accepted.
                MkrXValue = Double.Parse(SendCommand(":CALC:MARK" & MkrNum & ":X?", True, ErrState), Globalization.NumberStyles.Float)
                ' When the span text equals 0, the reply is multiplied by 1000, so 0.0025 shows as
                ' 2.5. Otherwise it is divided by 1000000, so 1.5E+09 shows as 1500.
                If SpanTextBox.Text = 0 Then
                    Me.Controls.Find("Mkr" & MkrNum & "NorTextBox", True)(0).Text = MkrXValue * 1000
                Else
                    Me.Controls.Find("Mkr" & MkrNum & "NorTextBox", True)(0).Text = MkrXValue / 1000000
                End If
            Else
                ' Without a connection, the marker's normal box starts at the current center
                ' frequency text.
                If Not MkrNum = "" Then
                    Me.Controls.Find("Mkr" & MkrNum & "NorTextBox", True)(0).Text = Double.Parse(CenterFreqTextBox.Text, Globalization.NumberStyles.Float)
                End If
            End If
        End If
    End Sub

    Private Sub MkrDeltaCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr1DeltaCheckBox.CheckedChanged, Mkr2DeltaCheckBox.CheckedChanged, Mkr3DeltaCheckBox.CheckedChanged, Mkr4DeltaCheckBox.CheckedChanged, Mkr5DeltaCheckBox.CheckedChanged, Mkr6DeltaCheckBox.CheckedChanged
        Dim MkrNum As String
        Dim ErrState As Boolean

        MkrNum = Mid(sender.name, 4, 1)


        ' Turning delta on enables all four boxes and resets the delta offset to 0 before reading
        ' it back. ChangeMarkerSpanCenter then fills the span and center boxes for this marker
        ' number.
        If sender.checked = True Then
            Me.Controls.Find("Mkr" & MkrNum & "NorTextBox", True)(0).Enabled = True
            Me.Controls.Find("Mkr" & MkrNum & "DeltaTextBox", True)(0).Enabled = True
            Me.Controls.Find("Mkr" & MkrNum & "SpanTextBox", True)(0).Enabled = True
            Me.Controls.Find("Mkr" & MkrNum & "CenterTextBox", True)(0).Enabled = True
            SendCommand(":CALC:DELT" & MkrNum & ":X 0", False, ErrState)
            If ConnectFlag = True Then
                Dim MkrXValue As Double
                MkrXValue = Double.Parse(SendCommand(":CALC:DELT" & MkrNum & ":X?", True, ErrState), Globalization.NumberStyles.Float)
                ' Same scaling as for the normal marker: times 1000 when the span text equals 0,
                ' otherwise divided by 1000000.
                If SpanTextBox.Text = 0 Then
                    Me.Controls.Find("Mkr" & MkrNum & "DeltaTextBox", True)(0).Text = MkrXValue * 1000
                Else
                    Me.Controls.Find("Mkr" & MkrNum & "DeltaTextBox", True)(0).Text = MkrXValue / 1000000
                End If
                ChangeMarkerSpanCenter(MkrNum)
            Else
                If Not MkrNum = "" Then
                    ' Offline defaults: delta and span of 0, with the center taken from the main
                    ' center frequency.
                    Me.Controls.Find("Mkr" & MkrNum & "DeltaTextBox", True)(0).Text = 0
                    Me.Controls.Find("Mkr" & MkrNum & "SpanTextBox", True)(0).Text = 0
                    Me.Controls.Find("Mkr" & MkrNum & "CenterTextBox", True)(0).Text = Double.Parse(CenterFreqTextBox.Text, Globalization.NumberStyles.Float)
                End If
            End If
        Else
            ' The normal box is left enabled because the marker itself stays on. Only the
            ' delta-related boxes are disabled.
            Me.Controls.Find("Mkr" & MkrNum & "DeltaTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & MkrNum & "SpanTextBox", True)(0).Enabled = False
            Me.Controls.Find("Mkr" & MkrNum & "CenterTextBox", True)(0).Enabled = False
            SendCommand(":CALC:MARK" & MkrNum & ":TYPE NORM", False, ErrState)
        End If
    End Sub

    Private Sub MkrNorTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr1NorTextBox.Leave, Mkr2NorTextBox.Leave, Mkr3NorTextBox.Leave, Mkr4NorTextBox.Leave, Mkr5NorTextBox.Leave, Mkr6NorTextBox.Leave
        ' Same restore-then-send rule as the peak boxes. Leaving a marker box always reapplies its
        ' value through MkrNorTextBoxSetting.
        If sender.text = "" Then
            sender.text = TextLastString
        End If
        MkrNorTextBoxSetting(sender)
    End Sub
End Class
