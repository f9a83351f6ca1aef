' Handles the limit alert, the channel power readout, Enter-key commits of numeric text boxes, the
' connection-type choice and one toolbar action for the trace form. SendEmailTempBitmap checks one
' chosen trace against the limit value and, on any exceedance, saves the left panel to a PNG and
' calls SettingEmailForm.SendEmail. ChannelPowerCalValue turns the pixel positions of two interval
' markers into point indexes 0 to 600 and sums each non-blank trace in linear power. The text box
' handlers replace unfinished input with TextLastString, call the matching change routine, and set
' RecordRunChangeFlag while RecordFlag is on.
Imports System.IO 'folder
Imports System.Threading
Imports NationalInstruments
Imports NationalInstruments.VisaNS
Imports System.Net.Sockets

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pixel offset subtracted from a marker's Location.X in ChannelPowerCalValue to turn a screen
    ''' position into a trace point index.
    ''' </summary>
    Const MAIN_SHIFT_X As Integer = 10 'for SplitContainer1.SplitterDistance change to increase x
    Const MAIN_SHIFT_Y As Integer = 10

    ''' <summary>
    ''' Returns True only when the trace named in LimitTraceSelectComboBox has a point strictly
    ''' above the value in LimitTextBox. With an empty combo text it returns False and saves
    ''' nothing. Double.Parse with NumberStyles.Float throws on text it cannot read as a number.
    ''' </summary>
    Public Function SendEmailTempBitmap(ByVal TraValue(,) As Double) As Boolean
        ' The capture is the left split panel, one pixel narrower than SplitterDistance and 40
        ' pixels shorter than the form. It is created on every call and disposed at the end,
        ' whichever path is taken.
        Dim MyBitmap As New Bitmap((SplitContainer1.SplitterDistance - 1), (Me.Height - 40))    'Bitmap temp.
        SendEmailTempBitmap = False
        If (LimitTraceSelectComboBox.Text <> "") Then
            Dim LimitTraceSelectComboBoxString() As String
            Dim LimitTraNum As Integer
            Dim LimitValueDouble As Double
            ' Splitting on "Trace" leaves the number in the second element. For example, "Trace2"
            ' gives "" and "2", so row 1 of TraValue is scanned.
            LimitTraceSelectComboBoxString = Split(LimitTraceSelectComboBox.Text, "Trace")
            LimitTraNum = CInt(LimitTraceSelectComboBoxString(1))
            LimitValueDouble = Double.Parse(LimitTextBox.Text, Globalization.NumberStyles.Float)
            ' Scans the 601 points 0 to 600, so the second dimension of TraValue must hold at
            ' least 601 entries. The scan stops at the first point over the limit.
            For PointScanX As Integer = 0 To 600
                If (TraValue(LimitTraNum - 1, PointScanX) > LimitValueDouble) Then
                    SendEmailTempBitmap = True

                    Exit For
                End If
            Next
        End If

        If (SendEmailTempBitmap) Then

            ' The panel is drawn into the bitmap and written as Picture.png in the current working
            ' directory before SendEmail is called.
            PanelToBitmap(MyBitmap, New Rectangle(0, 0, (SplitContainer1.SplitterDistance - 1), (Me.Height - 40)))
            MyBitmap.Save((CurDir() + IO.Path.DirectorySeparatorChar + "Picture.png"), System.Drawing.Imaging.ImageFormat.Png)
            SettingEmailForm.SendEmail()
        End If
        MyBitmap.Dispose()

    End Function
    ''' <summary>
    ''' Rebuilds the list of traces whose Blank radio button is unchecked. It keeps the earlier
    ''' choice when that trace is still shown, otherwise it selects the first remaining trace. It
    ''' does nothing when the combo text is empty, and it always returns Nothing.
    ''' </summary>
    Public Function CheckLimitTrace()
        'check limit trace status. if trace blank, unable to show in limit trace box.
        If (LimitTraceSelectComboBox.Text <> "") Then

            Dim TraceNum, ItemIndex As Integer
            Dim RadioButton As RadioButton
            Dim LabText As String
            Dim LimitTraceSelectComboBoxString() As String
            ' The current text is saved before Items.Clear so the old choice can be matched after
            ' the list is rebuilt.
            LabText = LimitTraceSelectComboBox.Text
            LimitTraceSelectComboBoxString = Split(LimitTraceSelectComboBox.Text, "Trace")
            ' The control is found by a built name, so "Trace3" looks up Tra3BlankRadioButton. The
            ' indexing (0) assumes the control exists.
            RadioButton = Me.Controls.Find("Tra" + LimitTraceSelectComboBoxString(1) + "BlankRadioButton", True)(0)
            LimitTraceSelectComboBox.Items.Clear()
            ' Only traces 1 to 4 are offered, in ascending order.
            For TraceNum = 1 To 4
                Dim CheckTraBlank As RadioButton = Me.Controls.Find("Tra" + CStr(TraceNum) + "BlankRadioButton", True)(0)
                If CheckTraBlank.Checked = False Then
                    LimitTraceSelectComboBox.Items.Add("Trace" + CStr(TraceNum))
                End If
            Next


            ' The previously chosen trace is now blank. If no trace is left, the selection is not
            ' changed.
            If RadioButton.Checked Then
                If LimitTraceSelectComboBox.Items.Count <> 0 Then
                    LimitTraceSelectComboBox.SelectedIndex = 0
                End If

            Else
                ' Selects each index in turn until the shown text equals the saved text, which
                ' puts the earlier trace back as the selection.
                For ItemIndex = 0 To LimitTraceSelectComboBox.Items.Count
                    LimitTraceSelectComboBox.SelectedIndex = ItemIndex
                    If LabText = LimitTraceSelectComboBox.Text Then
                        Exit For
                    End If
                Next

            End If


        End If
        Return Nothing

    End Function
    ''' <summary>
    ''' The three interval picture boxes follow the check box. ChannelPowerCalValue only computes
    ''' while it is checked.
    ''' </summary>
    Private Sub ChannelPower_CheckedChanged(sender As Object, e As EventArgs) Handles ChannelPowerCheckBox.CheckedChanged

        If ChannelPowerCheckBox.Checked Then
            IntervalX1PictureBox.Visible = True
            IntervalX2PictureBox.Visible = True
            IntervalPinkPictureBox.Visible = True
        Else
            IntervalX1PictureBox.Visible = False
            IntervalX2PictureBox.Visible = False
            IntervalPinkPictureBox.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Fills the bandwidth and power labels for traces 1 to 4 from the points between the two
    ''' interval markers. Traces with status BLANK, or with all-zero values in the scanned range, show
    ''' "--".
    ''' </summary>
    Public Function ChannelPowerCalValue(ByVal TraValue(,) As Double, ByVal unitss As String)
        'calculate interval value in trace X. 

        Dim ChannelBW, ChannelPower, IntegralDa As Double
        Dim TraceNum As Integer
        Dim TraCheck As Boolean = False
        ' These are point indexes into TraValue, taken from the marker pixel positions.
        Dim IntervalFrom, IntervalTo As Integer

        ' When the box is unchecked, the bandwidth and power labels keep whatever text they last
        ' had.
        If ChannelPowerCheckBox.Checked Then

            ' The bars are the same for every trace.
            'check x1 > x2 ?
            If IntervalX1PictureBox.Location.X > IntervalX2PictureBox.Location.X Then
                ' The markers can be dragged past each other, so the lower X always becomes
                ' IntervalFrom. For example, X1 at 310 and X2 at 110 give From 100 and To 300.
                IntervalFrom = IntervalX2PictureBox.Location.X - MAIN_SHIFT_X
                IntervalTo = IntervalX1PictureBox.Location.X - MAIN_SHIFT_X
            Else
                IntervalFrom = IntervalX1PictureBox.Location.X - MAIN_SHIFT_X
                IntervalTo = IntervalX2PictureBox.Location.X - MAIN_SHIFT_X
            End If

            'channel power cal.
            If IntervalFrom < 0 Then IntervalFrom = 0
            ' Clamps both ends to the 0 to 600 point range, so the loops below stay inside the
            ' trace.
            If IntervalTo > 600 Then IntervalTo = 600

            For TraceNum = 1 To 4
                IntegralDa = 0.0
                TraCheck = False
                ' Only column 0 of TraStat is compared with BLANK for the trace's status.
                If TraStat(TraceNum - 1, 0) = BLANK Then
                    Me.Controls.Find("ChannelBWTr" + CStr(TraceNum) + "Label", True)(0).Text = "--"
                    Me.Controls.Find("ChPowerLabelTr" + CStr(TraceNum) + "Label", True)(0).Text = "--"
                Else
                    For FindTraValue = IntervalFrom To IntervalTo
                        If TraValue((TraceNum - 1), FindTraValue) <> 0 Then
                            TraCheck = True
                            Exit For
                        End If
                    Next

                    If TraCheck = False Then
                        Me.Controls.Find("ChannelBWTr" + CStr(TraceNum) + "Label", True)(0).Text = "--"
                        Me.Controls.Find("ChPowerLabelTr" + CStr(TraceNum) + "Label", True)(0).Text = "--"
                    Else
                        For PointIndex = IntervalFrom To IntervalTo
                            ' Each dB point is converted to linear power with 10^(v/10) and
                            ' summed. For example, -30 becomes 0.001, so 201 points at -30 sum to
                            ' 0.201.
                            IntegralDa = IntegralDa + (10 ^ (TraValue(TraceNum - 1, PointIndex) / 10))
                        Next


                        'cal interval delta 
                        ChannelBW = (FreqSpanValue / 601) * ((IntervalTo - IntervalFrom) + 1)
                        ' Bandwidth is FreqSpanValue divided by 601 points, times the number of
                        ' points in the interval. With a span of 60,000,000 and points 100 to 300,
                        ' that is 99,833.61 × 201 = 20,066,555.7, which Fix truncates to
                        ' 20,066,555 for display.
                        Me.Controls.Find("ChannelBWTr" + CStr(TraceNum) + "Label", True)(0).Text = FreqUnitChange(Fix(ChannelBW))
                        ' Power is 10·log10(bandwidth × mean linear value ÷ (RBWValue × 1.1)),
                        ' truncated toward zero to six decimals. For example, with all points at
                        ' -30, the bandwidth above and RBWValue 100,000: 20,066,555.7 × 0.001 ÷
                        ' 110,000 ≈ 0.18242, giving about -7.389.
                        ChannelPower = Fix(10.0 * Math.Log10((ChannelBW * IntegralDa) / ((IntervalTo - IntervalFrom) + 1) / (RBWValue * 1.1)) * 1000000) / 1000000
                        Me.Controls.Find("ChPowerLabelTr" + CStr(TraceNum) + "Label", True)(0).Text = AmpUnitChange(ChannelPower, unitss)

                    End If

                End If

            Next

        End If
        ' The function has no declared type, and every path returns Nothing.
        Return Nothing

    End Function
    ''' <summary>
    ''' Turning the timer off in its own Tick makes it fire once each time it is enabled.
    ''' </summary>
    Private Sub SendEMailTimer_Tick(sender As Object, e As EventArgs) Handles SendEMailTimer.Tick
        SendEMailTimer.Enabled = False

    End Sub

    ''' <summary>
    ''' Accepts digits, control keys such as Backspace, a minus sign at any position, and a decimal
    ''' point only when the text has none yet.
    ''' </summary>
    Private Sub AmpTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AmpTextBox.KeyPress
        'Only accept 0-9 , -. character and Backspace key
        If Not Char.IsDigit(e.KeyChar) Then
            If Char.IsControl(e.KeyChar) Then
            ElseIf e.KeyChar = "-" Then 'allow minus 
            ElseIf (sender.text.IndexOf(".") = -1) AndAlso (e.KeyChar = ".") Then
            Else
                ' Setting Handled to True drops the key, so it never reaches the text box.
                e.Handled = True
                Exit Sub
            End If
        End If
        e.Handled = False
    End Sub

    ''' <summary>
    ''' Shared by three boxes. On Enter, incomplete entries ("", "-", "0.", "-0.") are replaced with
    ''' TextLastString before CheckAmp and then AmpChange run on the same sender.
    ''' </summary>
    Private Sub AmpTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles AmpTextBox.KeyUp, PeakThresholdTextBox.KeyUp, LimitTextBox.KeyUp

        If e.KeyCode = Keys.Enter Then
            If (sender.Text = "") Then
                sender.text = TextLastString
            ElseIf (sender.Text = "-") Then
                sender.text = TextLastString
            ElseIf (sender.Text = "0.") Then
                sender.text = TextLastString
            ElseIf (sender.Text = "-0.") Then
                sender.text = TextLastString
            End If

            CheckAmp(sender)
            AmpChange(sender)
        End If
    End Sub

    Private Sub CenterFreqTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles CenterFreqTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' An empty box or a bare "0." is replaced with TextLastString, so the change routine
            ' only ever receives that value or what was typed.
            If (sender.text = "") OrElse (sender.Text = "0.") Then
                sender.text = TextLastString
            End If
            CenterFreqChange(sender)
            ' Marks that a frequency setting changed during recording. ToolStripButton2_Click
            ' clears the flag again.
            If (RecordFlag) Then
                RecordRunChangeFlag = True
            End If

        End If


    End Sub

    Private Sub SpanTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles SpanTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If (sender.text = "") OrElse (sender.Text = "0.") Then
                sender.text = TextLastString
            End If
            ' Same pattern as the center frequency box: unfinished text is replaced, the span
            ' routine runs, then the recording flag is set.
            SpanFreqChange(sender)
            If (RecordFlag) Then
                RecordRunChangeFlag = True
            End If

        End If

    End Sub

    Private Sub StartFreqTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles StartFreqTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If (sender.text = "") OrElse (sender.Text = "0.") Then
                sender.text = TextLastString
            End If

            ' The replacement is done before StartFreqChange reads the box.
            StartFreqChange(sender)
            If (RecordFlag) Then
                RecordRunChangeFlag = True
            End If

        End If

    End Sub

    Private Sub StopFreqTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles StopFreqTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If (sender.text = "") OrElse (sender.Text = "0.") Then
                sender.text = TextLastString
            End If

            ' The replacement is done before StopFreqChange reads the box.
            StopFreqChange(sender)
            If (RecordFlag) Then
                RecordRunChangeFlag = True
            End If

        End If

    End Sub

    Private Sub SweepManTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles SweepManTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If (sender.text = "") OrElse (sender.Text = "0.") Then
                sender.text = TextLastString
            End If
            ' ManSweepTimeSet takes no sender, so the box is read by that routine itself after the
            ' replacement.
            ManSweepTimeSet()
            If (RecordFlag) Then
                RecordRunChangeFlag = True
            End If

        End If

    End Sub

    Private Sub AvgONValueTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles AvgONValueTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Only empty text is replaced here, so "0." reaches AvgValueChange unchanged. No
            ' recording flag is set.
            If (sender.text = "") Then
                sender.text = TextLastString
            End If
            AvgValueChange(sender)

        End If

    End Sub

    Private Sub PeakExcursionTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles PeakExcursionTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If (sender.text = "") Then
                sender.text = TextLastString
            End If
            ' As with the average box, only empty text is replaced before PeakExcursionTextBoxSet
            ' runs.
            PeakExcursionTextBoxSet(sender)

        End If

    End Sub

    Private Sub Mkr1NorTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles Mkr1NorTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            If (sender.text = "") OrElse (sender.Text = "0.") Then
                sender.text = TextLastString
            End If
            ' Same replacement rule as the frequency boxes: an empty box or a bare "0." is
            ' replaced before MkrNorTextBoxSetting runs.
            MkrNorTextBoxSetting(sender)

        End If

    End Sub


    Private Sub Mkr1DeltaTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles Mkr1DeltaTextBox.KeyUp

        If e.KeyCode = Keys.Enter Then
            If (sender.text <> "") Then
                ' Delta values may be negative, so "-" and "-0." are treated as unfinished, along
                ' with "0." and empty text.
                If (sender.text = "-") OrElse (sender.Text = "0.") OrElse (sender.Text = "-0.") Then
                    sender.text = TextLastString
                End If
            Else
                sender.text = TextLastString
            End If
            MkrDeltaTextBoxSetting(sender)

        End If

    End Sub

    ''' <summary>
    ''' One handler serves five buttons and branches on the sender's name. Each wired choice
    ''' unchecks Wireless, disables the IP fields and shows only its own combo box. Wireless enables
    ''' the IP fields, unchecks the other four and disables the combo boxes without hiding them.
    ''' Unchecking another button here raises this handler again, but every branch only acts while
    ''' its own button is checked.
    ''' </summary>
    Private Sub ConnectTypeRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles TCPIPRadioButton.CheckedChanged, GPIBRadioButton.CheckedChanged, USBRadioButton.CheckedChanged, ComPortRadioButton.CheckedChanged, WirelessRadioButton.CheckedChanged
        Select Case sender.name
            Case "ComPortRadioButton"
                If ComPortRadioButton.Checked Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False

                    ' The baud rate box is enabled only for the COM port choice.
                    COMComboBox.Visible = True
                    COMComboBox.Enabled = True
                    BauRateComboBox.Enabled = True
                    USBComboBox.Visible = False
                    GPIBComboBox.Visible = False
                    TCPIPComboBox.Visible = False
                End If
            Case "USBRadioButton"
                If USBRadioButton.Checked Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False

                    COMComboBox.Visible = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Visible = True
                    USBComboBox.Enabled = True
                    GPIBComboBox.Visible = False
                    TCPIPComboBox.Visible = False
                End If
            Case "GPIBRadioButton"
                If GPIBRadioButton.Checked Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False

                    COMComboBox.Visible = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Visible = False
                    GPIBComboBox.Visible = True
                    GPIBComboBox.Enabled = True
                    TCPIPComboBox.Visible = False
                End If
            Case "TCPIPRadioButton"
                If TCPIPRadioButton.Checked Then
                    WirelessRadioButton.Checked = False
                    IP1TextBox.Enabled = False
                    IP2TextBox.Enabled = False
                    IP3TextBox.Enabled = False
                    IP4TextBox.Enabled = False
                    IPPoint1Label.Enabled = False
                    IPPoint2Label.Enabled = False
                    IPPoint3Label.Enabled = False

                    COMComboBox.Visible = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Visible = False
                    GPIBComboBox.Visible = False
                    TCPIPComboBox.Visible = True
                    TCPIPComboBox.Enabled = True
                End If
            Case "WirelessRadioButton"
                If WirelessRadioButton.Checked Then
                    IP1TextBox.Enabled = True
                    IP2TextBox.Enabled = True
                    IP3TextBox.Enabled = True
                    IP4TextBox.Enabled = True
                    IPPoint1Label.Enabled = True
                    IPPoint2Label.Enabled = True
                    IPPoint3Label.Enabled = True

                    ComPortRadioButton.Checked = False
                    USBRadioButton.Checked = False
                    GPIBRadioButton.Checked = False
                    TCPIPRadioButton.Checked = False
                    COMComboBox.Enabled = False
                    BauRateComboBox.Enabled = False
                    USBComboBox.Enabled = False
                    GPIBComboBox.Enabled = False
                    TCPIPComboBox.Enabled = False

                End If
        End Select


    End Sub

    Private Sub SweepManTextBox_TextChanged(sender As Object, e As EventArgs) Handles SweepManTextBox.TextChanged

    End Sub

    Private Sub SplitContainer1_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Paint

    End Sub

    Private Sub RefValueLabel_Click(sender As Object, e As EventArgs) Handles RefValueLabel.Click

    End Sub
    ''' <summary>
    ''' Clears RecordRunChangeFlag, resets the progress bar to 1, shows the capturing box on top and
    ''' disables the toolbar buttons before any work starts.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        MainForm.MenuStrip1.Focus()
        RecordRunChangeFlag = False
        SweepProgressBar.Minimum = 1
        SweepProgressBar.Value = 1
        SweepProgressBar.Step = 1
        CapturingGroupBox.Visible = True
        CapturingGroupBox.BringToFront()
        PictureToolStripButton.Enabled = False
        ToolStripButton2.Enabled = False
        RunToolStripButton.Enabled = False
        RecordToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        StopToolStripButton.Enabled = False
        ' Refresh repaints at once, so the capturing box and disabled buttons appear before the
        ' synchronous calls below run on the UI thread.
        Me.Refresh()


        ' SettingAllParameter runs before ReadParameter. Only after both return are Timer1 and
        ' Timer4 started.
        SettingAllParameter()
        ReadParameter()

        Timer1.Enabled = True
        Timer4.Enabled = True

    End Sub
End Class
