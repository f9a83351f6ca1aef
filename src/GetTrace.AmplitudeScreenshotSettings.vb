' Handles the form's amplitude, scale, unit and manual sweep-time inputs. Each change is sent to
' the instrument as SCPI commands through SendCommand and, when connected, the applied value is
' read back into the text box. Entering any of the listed text boxes stores its text in
' TextLastString, which the Leave handlers put back when the box is left empty. Edits made while
' RecordFlag is set raise RecordRunChangeFlag, and the Stop button clears that flag, closes
' RecordFile and returns the toolbar to its idle state. The rest saves the left panel as a PNG,
' optionally colour-inverted, and writes the current settings to a text file as Name:Value lines.
Option Strict Off
Imports System.Math
Imports System.Threading
Imports System.Text
Imports System.IO

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

#Region "Include"
#Region "SetCenter"
#End Region
#Region "Get Amp Setting"
#End Region
#Region "2012 10 8 Function Add"

#Region "Recording"
    ''' <summary>
    ''' Writer for the recording. StopToolStripButton_Click closes it only while RecordFlag is True,
    ''' so it has to be open whenever that flag is set.
    ''' </summary>
    Dim RecordFile As System.IO.StreamWriter
#End Region
#End Region
#End Region

    ''' <summary>
    ''' All these boxes share the single field TextLastString, so it holds only the text of the box
    ''' entered most recently. A Leave handler therefore restores the right value only because Enter
    ''' always fires on a box before its Leave does.
    ''' </summary>
    Private Sub FreqTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopFreqTextBox.Enter, StartFreqTextBox.Enter, SpanTextBox.Enter, CenterFreqTextBox.Enter, SweepManTextBox.Enter, AvgONValueTextBox.Enter, Mkr1DeltaTextBox.Enter, Mkr1NorTextBox.Enter, AmpTextBox.Enter, PeakExcursionTextBox.Enter, PeakThresholdTextBox.Enter, Mkr3CenterTextBox.Enter, Mkr3SpanTextBox.Enter, Mkr3DeltaTextBox.Enter, Mkr3NorTextBox.Enter, Mkr2CenterTextBox.Enter, Mkr2SpanTextBox.Enter, Mkr2DeltaTextBox.Enter, Mkr2NorTextBox.Enter, Mkr1CenterTextBox.Enter, Mkr1SpanTextBox.Enter, Mkr6CenterTextBox.Enter, Mkr6SpanTextBox.Enter, Mkr6DeltaTextBox.Enter, Mkr6NorTextBox.Enter, Mkr5CenterTextBox.Enter, Mkr5SpanTextBox.Enter, Mkr5DeltaTextBox.Enter, Mkr5NorTextBox.Enter, Mkr4CenterTextBox.Enter, Mkr4SpanTextBox.Enter, Mkr4DeltaTextBox.Enter, Mkr4NorTextBox.Enter, LimitTextBox.Enter
        TextLastString = sender.text
    End Sub
    Private Sub SweepManTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SweepManTextBox.Leave
        ' An empty box would send a command with no number, so the text from before the edit is
        ' put back first.
        If sender.text = "" Then
            sender.text = TextLastString
        End If
        ' Runs even when the text was just restored, so the instrument is resent its previous
        ' value.
        ManSweepTimeSet()
#Region "2012 10 8 Function Add"
        ' Only marks that a setting changed while recording is running. StopToolStripButton_Click
        ' clears the mark again.
        If RecordFlag Then RecordRunChangeFlag = True
#End Region
    End Sub
    Private Sub AmpTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmpTextBox.Leave
        ' A lone minus sign is rejected along with empty text, because the user may have typed
        ' only the start of a negative level.
        If sender.text = "" OrElse sender.text = "-" Then
            sender.text = TextLastString
        End If
        AmpChange(sender)
#Region "2012 10 8 Function Add"
        If RecordFlag Then RecordRunChangeFlag = True
#End Region
    End Sub
    ''' <summary>
    ''' Sets the reference level from sender's text in the unit shown in UnitComboBox. The unit
    ''' command goes first so the level is read in that unit. Afterwards, delta markers 1 to 6 whose
    ''' delta checkbox is checked are passed to ChangeMarkerSpanCenter.
    ''' </summary>
    Public Function AmpChange(ByVal sender As Object)
        Dim ScpiFlag As Boolean
        Dim UnitString As String = UnitComboBox.Text
        ' A unit text matching none of the five cases sends no unit command, and the instrument
        ' keeps its current unit.
        Select Case UnitString
            Case "dBm"
                SendCommand(":UNIT:POW DBM", False, ScpiFlag)
            Case "dBmV"
                SendCommand(":UNIT:POW dBmV", False, ScpiFlag)
            Case "dBuV"
                SendCommand(":UNIT:POW dBuV", False, ScpiFlag)
            Case "Watts"
                SendCommand(":UNIT:POW W", False, ScpiFlag)
            Case "Volts"
                SendCommand(":UNIT:POW V", False, ScpiFlag)
        End Select
        ' The text goes to the instrument unchanged. For example, "-10" with "dBm" selected
        ' produces ":DISP:TRAC:Y:RLEV -10 dBm".
        SendCommand(":DISP:TRAC:Y:RLEV " & sender.Text & " " & UnitComboBox.Text, False, ScpiFlag)
        Dim CheckBox As CheckBox
        Dim i As Integer
        For i = 1 To 6
            ' Relies on the form having controls named Mkr1DeltaCheckBox to Mkr6DeltaCheckBox. If
            ' a name is missing, Find returns an empty array and indexing (0) throws.
            CheckBox = Me.Controls.Find("Mkr" & i & "DeltaCheckBox", True)(0)
            If CheckBox.Checked Then
                ChangeMarkerSpanCenter(i)
            End If
        Next
    End Function
    Private Sub ScaleComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleComboBox.SelectedIndexChanged
        ScaleChange()
#Region "2012 10 8 Function Add"
        If RecordFlag Then RecordRunChangeFlag = True
#End Region
    End Sub
    ''' <summary>
    ''' Sends the selected combo text as the per-division scale with no unit. Nothing is read back.
    ''' </summary>
    Public Function ScaleChange()
        Dim ScpiFlag As Boolean
        SendCommand(":DISP:TRAC:Y:PDIV " & ScaleComboBox.Text, False, ScpiFlag)
    End Function
    Private Sub UnitComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitComboBox.SelectedIndexChanged
        UnitChange(sender)
#Region "2012 10 8 Function Add"
        If RecordFlag Then RecordRunChangeFlag = True
#End Region
    End Sub

    ''' <summary>
    ''' Switches the power unit and then reads back the reference level, which the instrument
    ''' reports in the new unit, so the amplitude box stays consistent with it.
    ''' </summary>
    Public Function UnitChange(ByVal sender As Object)
        Dim ScpiFlag As Boolean
        Select Case sender.Text
            Case "dBm"
                SendCommand(":UNIT:POW DBM", False, ScpiFlag)
            Case "dBmV"
                SendCommand(":UNIT:POW dBmV", False, ScpiFlag)
            Case "dBuV"
                SendCommand(":UNIT:POW dBuV", False, ScpiFlag)
            Case "Watts"
                SendCommand(":UNIT:POW W", False, ScpiFlag)
            Case "Volts"
                SendCommand(":UNIT:POW V", False, ScpiFlag)
        End Select
        CheckAmp(AmpTextBox)
        ' Without a connection no reply can be read, so the box keeps its old text.
        If ConnectFlag Then
            Dim tempstring As String = SendCommand(":DISP:TRAC:Y:RLEV?", True, ScpiFlag)
            ' Double.Parse follows the current culture, so the reply's decimal separator has to
            ' match it.
            Dim Ampvalue As Double = Double.Parse(tempstring, Globalization.NumberStyles.Float)
            ' With Option Strict Off the box text is converted to a number for this comparison.
            ' The box and RefLevel are updated only when the values differ.
            If Ampvalue <> AmpTextBox.Text Then
                If sender.Text = "Watts" Then
                    ' Watts values are tiny. Plain ToString would show 1E-05, whereas
                    ' WattsValueToString gives "0.00001".
                    AmpTextBox.Text = WattsValueToString(Ampvalue)
                Else
                    AmpTextBox.Text = Ampvalue
                End If
                ' RefLevel is parsed from the box text after the update, so it matches what is
                ' displayed.
                RefLevel = Double.Parse(AmpTextBox.Text, Globalization.NumberStyles.Float)
            End If
        End If
    End Function
    ''' <summary>
    ''' Below 0.0001, which also covers zero and all negatives, the value is written with 15 fixed
    ''' decimals and trailing zeros are trimmed. Other values use the default ToString.
    ''' </summary>
    Public Function WattsValueToString(ByVal tempvalue As Double) As String
        If tempvalue < 0.0001 Then
            Dim tempstring As String = tempvalue.ToString("F15")
            ' Each pass removes one character and i drops by one, so i - 1 always points at the
            ' current last character. For 0.00005, "0.000050000000000" is cut back to "0.00005".
            ' For 0, all zeros and then the point are removed, leaving "0".
            For i As Integer = tempstring.Length To 0 Step -1
                If tempstring(i - 1) = "0" Then
                    tempstring = Mid(tempstring, 1, tempstring.Length - 1)
                ElseIf tempstring(i - 1) = "." Then
                    tempstring = Mid(tempstring, 1, tempstring.Length - 1)
                    Exit For
                Else
                    Exit For
                End If
            Next
            Return tempstring
        Else
            Return (tempvalue.ToString)
        End If
    End Function
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Fires on Timer2's interval and rewrites the label with the current local date and time.
        DateLabel.Text = "Data: " & Now.ToString
        Me.Refresh()
    End Sub

    Private Sub StopToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripButton.Click
        MainForm.MenuStrip1.Focus()
#Region "Recording"
        ' The flag is cleared whether or not a recording was running.
        RecordRunChangeFlag = False
        ' The file is closed before RecordFlag is cleared below, because that flag is the only
        ' guard on the Close call.
        If RecordFlag Then RecordFile.Close()
#End Region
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
        ' The record, picture and ToolStripButton2 buttons are re-enabled only while connected,
        ' since they need the instrument.
        If ConnectFlag Then
            RecordToolStripButton.Enabled = True
            PictureToolStripButton.Enabled = True
            ToolStripButton2.Enabled = True
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        SaveBitMap()
    End Sub
    ''' <summary>
    ''' Draws the left panel as the screen shows it. Under Mono, DrawToBitmap paints the panel
    ''' without its child controls, so each visible child is painted over it at its offset, the
    ''' ones at the back first.
    ''' </summary>
    Private Sub PanelToBitmap(ByVal Target As Bitmap, ByVal Bounds As Rectangle)
        SplitContainer1.Panel1.DrawToBitmap(Target, Bounds)
        Using g As Graphics = Graphics.FromImage(Target)
            g.IntersectClip(Bounds)
            PaintChildControls(SplitContainer1.Panel1, g)
        End Using
    End Sub

    Private Sub PaintChildControls(ByVal Parent As Control, ByVal g As Graphics)
        For i As Integer = Parent.Controls.Count - 1 To 0 Step -1
            Dim Child As Control = Parent.Controls(i)
            If Child.Visible Then
                Dim State As Drawing2D.GraphicsState = g.Save()
                g.TranslateTransform(Child.Left, Child.Top)
                g.IntersectClip(New Rectangle(0, 0, Child.Width, Child.Height))
                Dim e As New PaintEventArgs(g, New Rectangle(0, 0, Child.Width, Child.Height))
                InvokePaintBackground(Child, e)
                InvokePaint(Child, e)
                PaintChildControls(Child, g)
                g.Restore(State)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Captures the left panel before any dialog opens, so the image shows the screen as it was at
    ''' the click. It then asks for the save type and a file name. Cancelling either dialog still
    ''' disposes the bitmap.
    ''' </summary>
    Public Function SaveBitMap()
        ' The width stops one pixel short of the splitter distance and the height is the form
        ' height minus 40. A form under 41 pixels high would give a zero or negative size, and the
        ' Bitmap constructor would throw.
        Dim imageTemp As New Bitmap(SplitContainer1.SplitterDistance - 1, Me.Height - 40)
        PanelToBitmap(imageTemp, New Rectangle(0, 0, SplitContainer1.SplitterDistance - 1, Me.Height - 40))
        Dim g As Graphics = Graphics.FromImage(imageTemp)
        Dim x As Integer
        Dim y As Integer
        Dim ColorOriginal As Color
        Dim ColorChange As Color


        Me.Refresh()
        SaveTypeForm.ShowDialog()

        If ImageSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If ImageSaveFileDialog.FileName <> "" Then
                ' The toner option is read from SaveTypeForm after its modal dialog has closed.
                If SaveTypeForm.SaveTonerRadioButton.Checked Then
                    ' Every pixel is inverted channel by channel, so white 255,255,255 becomes
                    ' 0,0,0. Because FromArgb with three values sets alpha to 255, every pixel
                    ' also becomes opaque.
                    For x = 0 To imageTemp.Width - 1 Step 1
                        For y = 0 To imageTemp.Height - 1 Step 1
                            ColorOriginal = imageTemp.GetPixel(x, y)
                            ColorChange = Color.FromArgb(255 - ColorOriginal.R, 255 - ColorOriginal.G, 255 - ColorOriginal.B)
                            imageTemp.SetPixel(x, y, ColorChange)
                        Next
                    Next
                    ' A second full pass over the inverted image sets every pixel that comes out
                    ' as exactly 181,171,169 to white and leaves all others as they are.
                    For x = 0 To imageTemp.Width - 1 Step 1
                        For y = 0 To imageTemp.Height - 1 Step 1
                            ColorOriginal = imageTemp.GetPixel(x, y)
                            If ColorOriginal.R = 181 AndAlso ColorOriginal.G = 171 AndAlso ColorOriginal.B = 169 Then
                                ColorChange = Color.FromArgb(255, 255, 255)
                            Else
                                ColorChange = ColorOriginal
                            End If
                            imageTemp.SetPixel(x, y, ColorChange)
                        Next
                    Next
                End If
                ' Always written as PNG, whatever extension the chosen file name has.
                imageTemp.Save(ImageSaveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        End If
        g.Dispose()
        imageTemp.Dispose()
    End Function
    Private Sub SaveSettingToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        SaveSetting()
    End Sub
    ''' <summary>
    ''' Writes one Name:Value line per setting to the chosen file, replacing any existing content.
    ''' Combo boxes are stored as SelectedIndex, which is -1 when nothing is selected, and text
    ''' boxes as their raw text.
    ''' </summary>
    Public Function SaveSetting()
        If SettingSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If SettingSaveFileDialog.FileName <> "" Then
                ' The second argument False makes OpenTextFileWriter overwrite rather than append.
                ' ASCII encoding turns any character outside that range into a question mark.
                Dim FileWriter As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(SettingSaveFileDialog.FileName, False, Encoding.ASCII)
                FileWriter.WriteLine("Start:" & StartFreqTextBox.Text)
                FileWriter.WriteLine("Stop:" & StopFreqTextBox.Text)
                FileWriter.WriteLine("Center:" & CenterFreqTextBox.Text)
                FileWriter.WriteLine("Span:" & SpanTextBox.Text)
                FileWriter.WriteLine("Amp:" & AmpTextBox.Text)
                FileWriter.WriteLine("Unit:" & UnitComboBox.SelectedIndex)
                FileWriter.WriteLine("Scale:" & ScaleComboBox.SelectedIndex)
                If SweepAutoRadioButton.Checked Then
                    FileWriter.WriteLine("SweepAuto:True")
                Else
                    FileWriter.WriteLine("SweepAuto:False")
                End If
                FileWriter.WriteLine("SweepTime:" & SweepManTextBox.Text)
                FileWriter.WriteLine("RBW:" & RBWComboBox.SelectedIndex)
                FileWriter.WriteLine("VBW:" & VBWComboBox.SelectedIndex)
                If AvgOFFRadioButton.Checked Then
                    FileWriter.WriteLine("Avg:False")
                Else
                    FileWriter.WriteLine("Avg:True")
                End If
                FileWriter.WriteLine("AvgValue:" & AvgONValueTextBox.Text)
                FileWriter.WriteLine("AvgType:" & AvgTypeComboBox.SelectedIndex)
                If PeakThresholdCheckBox.Checked Then
                    FileWriter.WriteLine("PeakThreshold:True")
                Else
                    FileWriter.WriteLine("PeakThreshold:False")
                End If
                FileWriter.WriteLine("PeakThresholdValue:" & PeakThresholdTextBox.Text)
                FileWriter.WriteLine("PeakExcursionValue:" & PeakExcursionTextBox.Text)
                If PeakTrackCheckBox.Checked Then
                    FileWriter.WriteLine("PeakTrack:Ture")
                Else
                    FileWriter.WriteLine("PeakTrack:False")
                End If
#Region "Trace Setting"
                Dim i As Integer
                Dim BlankRadioButton As RadioButton
                Dim CWRadioButton As RadioButton
                Dim MaxRadioButton As RadioButton
                Dim MinRadioButton As RadioButton
                Dim ViewRadioButton As RadioButton
                Dim DetComboBox As ComboBox
                ' Traces 1 to 4 each get a mode line and a detector line. The mode line is written
                ' only if one of the five radio buttons is checked, so a trace with none checked
                ' has only its detector line.
                For i = 1 To 4
                    CWRadioButton = Me.Controls.Find("Tra" & i & "CWRadioButton", True)(0)
                    MaxRadioButton = Me.Controls.Find("Tra" & i & "MaxRadioButton", True)(0)
                    MinRadioButton = Me.Controls.Find("Tra" & i & "MinRadioButton", True)(0)
                    ViewRadioButton = Me.Controls.Find("Tra" & i & "ViewRadioButton", True)(0)
                    BlankRadioButton = Me.Controls.Find("Tra" & i & "BlankRadioButton", True)(0)
                    DetComboBox = Me.Controls.Find("Trace" & i & "DetComboBox", True)(0)
                    If (CWRadioButton.Checked) Then
                        FileWriter.WriteLine("Tra" & i & ":Clear & Write")
                    ElseIf (MaxRadioButton.Checked) Then
                        FileWriter.WriteLine("Tra" & i & ":Max Hold")
                    ElseIf (MinRadioButton.Checked) Then
                        FileWriter.WriteLine("Tra" & i & ":Min Hold")
                    ElseIf (ViewRadioButton.Checked) Then
                        FileWriter.WriteLine("Tra" & i & ":View")
                    ElseIf (BlankRadioButton.Checked) Then
                        FileWriter.WriteLine("Tra" & i & ":Blank")
                    End If
                    FileWriter.WriteLine("Tra" & i & "Det:" & DetComboBox.SelectedIndex)
                Next
#End Region
#Region "Marker Setting"
                Dim DeltaCheckBox As CheckBox
                Dim NorCheckBox As CheckBox
                Dim TacComboBox As ComboBox
                ' Markers 1 to 6 each produce seven lines in a fixed order, read from controls
                ' found by name. A missing control makes the (0) index throw, and the writer is
                ' left open.
                For i = 1 To 6
                    NorCheckBox = Me.Controls.Find("Mkr" & i & "NorCheckBox", True)(0)
                    DeltaCheckBox = Me.Controls.Find("Mkr" & i & "DeltaCheckBox", True)(0)
                    TacComboBox = Me.Controls.Find("Mkr" & i & "TacComboBox", True)(0)


                    If NorCheckBox.Checked = True Then
                        FileWriter.WriteLine("Mkr" & i & "Nor:True")
                    Else
                        FileWriter.WriteLine("Mkr" & i & "Nor:False")
                    End If


                    FileWriter.WriteLine("Mkr" & i & "NorValue:" & Me.Controls.Find("Mkr" & i & "NorTextBox", True)(0).Text)

                    If DeltaCheckBox.Checked = True Then
                        FileWriter.WriteLine("DeltaMkr" & i & "Nor:True")
                    Else
                        FileWriter.WriteLine("DeltaMkr" & i & "Nor:False")
                    End If

                    FileWriter.WriteLine("DeltaMkr" & i & "Value:" & Me.Controls.Find("Mkr" & i & "DeltaTextBox", True)(0).Text)
                    FileWriter.WriteLine("Mkr" & i & "Sapn:" & Me.Controls.Find("Mkr" & i & "SpanTextBox", True)(0).Text)
                    FileWriter.WriteLine("Mkr" & i & "Center:" & Me.Controls.Find("Mkr" & i & "CenterTextBox", True)(0).Text)
                    FileWriter.WriteLine("Mkr" & i & "ToTra:" & TacComboBox.SelectedIndex)
                Next
#End Region
                ' Storage length is written as day:hour:minute:second, for example
                ' "Store:1:2:30:0" for one day, two hours and thirty minutes.
                FileWriter.WriteLine("Store:" & LenDayNumericUpDown.Value & ":" & LenHourNumericUpDown.Value & ":" & LenMinuteNumericUpDown.Value & ":" & LenSecondNumericUpDown.Value)
                ' The recording interval is written as minute:second.
                FileWriter.WriteLine("Record:" & IntervalMinuteNumericUpDown.Value & ":" & IntervalSecondNumericUpDown.Value)
                FileWriter.Close()
            End If
        End If
    End Function
    Private Sub RestoreSettingsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreSettingsToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        RestoreSetting()
    End Sub
    ''' <summary>
    ''' Sends the box value as milliseconds and, when connected, reads back the time the instrument
    ''' actually applied.
    ''' </summary>
    Public Function ManSweepTimeSet()

        Dim scpiflag As Boolean
        SendCommand(":SWE:TIME " & SweepManTextBox.Text & " ms", False, scpiflag)
        If ConnectFlag Then
            Dim tempText As String = SendCommand(":SWE:TIME?", True, scpiflag)
            ' The reply is treated as seconds and multiplied by 1000. For example, a reply of
            ' 1.5E-2 becomes 15, matching the millisecond units of the box.
            Dim Time As Double = Double.Parse(tempText, Globalization.NumberStyles.Float) * 1000
            ' With Option Strict Off the box text is converted for comparison. The box is
            ' rewritten only when the instrument applied a different time, such as after rounding
            ' or clamping.
            If Time = SweepManTextBox.Text Then

            Else
                SweepManTextBox.Text = Time
            End If
        End If
    End Function

End Class
