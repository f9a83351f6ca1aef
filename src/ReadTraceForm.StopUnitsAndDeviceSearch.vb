' Resets the form when a sweep stops, formats and parses instrument readings with units, finds
' local instruments and fills the connection choices, checks IP address entry, and edits peak
' markers on the trace. StopSweep turns Timer1 and Timer4 off, restores the idle button and grid
' states, and disposes the VISA session that matches the checked interface option. SearchDevice
' picks that option after it lists local VISA instrument resources into one combo box per
' interface. The four IP boxes check each octet as it changes and pass focus between one another.
' Peak frequencies in MHz sit in twenty EditFreq boxes, filled by typing or by clicking the trace,
' and map onto a 600-pixel logarithmic axis built from FreqStartValue and FreqSpanValue.
Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets how many EditFreq boxes the trace-click handler searches for an empty slot, from
    ''' EditFreq1TextBox to EditFreq20TextBox.
    ''' </summary>
    Const PEAK_COUNTER As Integer = 20           'only 20 peak found by look
    ''' <summary>
    ''' Upper limit that EditFreqTextBox_TextChanged clamps a typed frequency to; any larger entry
    ''' is rewritten as 3000.
    ''' </summary>
    Const MAXHOLDDELAYTIME As Integer = 3000     'the maximum delay time

    ''' <summary>
    ''' Held in Hz: the marker code divides it by 10^6 to compare it with box text, which is in MHz.
    ''' </summary>
    Dim FreqStartValue As Double         'start freqency value
    ''' <summary>
    ''' Width of the sweep in Hz; the marker code spreads it over 600 trace pixels, either linearly
    ''' or in log steps.
    ''' </summary>
    Dim FreqSpanValue As Double          'SPAN FREQ
    'optimized value,(device response 655 pix for Y)
    Dim mbSession As NationalInstruments.VisaNS.MessageBasedSession
    ''' <summary>
    ''' Serial-port session; StopSweep disposes it only when ComPortRadioButton is checked.
    ''' </summary>
    Dim spSession As NationalInstruments.VisaNS.SerialSession

    ''' <summary>
    ''' Declared WithEvents so that the TextChanged and KeyPress handlers below can bind to these
    ''' boxes through Handles clauses.
    ''' </summary>
    Friend WithEvents IP1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP3TextBox As System.Windows.Forms.TextBox


#Region "Stop Sweeping"
    Private Sub StopToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripButton.Click
        ' Toolbar Stop only passes control to StopSweep, so other code can run the same reset
        ' without a click.
        StopSweep()
    End Sub
    Public Function StopSweep()
        Try
            ' Puts the controls back in the idle state: factor grids, Setting, Start and Picture
            ' are re-enabled, and Stop is disabled until the next sweep.
            ProbeFactorDataGridView.Enabled = True
            CableLossDataGridView.Enabled = True
            PreampFactorDataGridView.Enabled = True
            SettingToolStripButton.Enabled = True
            StartToolStripButton.Enabled = True
            PictureToolStripButton.Enabled = True
            StopToolStripButton.Enabled = False
            Timer1.Enabled = False       'stop timer1 tick event
            CapturingGroupBox.Visible = False
            Timer4.Enabled = False 'no need to timer4 
            COMComboBox.Enabled = True
            BauRateComboBox.Enabled = True

            ' Serial links are held in spSession and every other interface in mbSession. Only the
            ' session for the checked option is disposed, so that option must not change between
            ' connecting and stopping; one that was never opened is passed over.
            If ComPortRadioButton.Checked = True Then
                spSession?.Dispose()
                Exit Try
            ElseIf TCPIPRadioButton.Checked = True Then
                mbSession?.Dispose()
                Exit Try
            ElseIf USBRadioButton.Checked = True Then
                mbSession?.Dispose()
                Exit Try
            ElseIf GPIBRadioButton.Checked = True Then
                mbSession?.Dispose()
                Exit Try
            ElseIf WirelessRadioButton.Checked = True Then
                mbSession?.Dispose()
                Exit Try
            End If

            '---------------------------------------------------------------------------
        Catch ex As Exception
            ' On failure the grids are locked and the whole reset runs again through the nested
            ' call. If that call succeeds, it re-enables the grids, and the message then shows the
            ' first error.
            ProbeFactorDataGridView.Enabled = False
            CableLossDataGridView.Enabled = False
            PreampFactorDataGridView.Enabled = False
            StopSweep()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region

    '-----------------------------------------------------------------------------
    Public Function AmpUnitChange(ByVal AmpValue As Double, ByVal Paramstring As String) As String
        ' change amp value to EX: dBm,dBmV,dBuV/m,uw,mw
        Select Case Paramstring
            ' The unit keys end with a line feed, Chr(10), so Paramstring must keep its trailing
            ' newline; a trimmed "DBM" falls to Case Else and yields Nothing.
            Case "DBM" & Chr(10)
                Return AmpValue.ToString & "  " & "dBm"
            Case "DBMV" & Chr(10)
                Return AmpValue.ToString & "  " & "dBmV"
            Case "DBUV" & Chr(10)
                Return AmpValue.ToString & "  " & "dBuV/m"
            ' Picks a power prefix with the first threshold the value does not exceed. For
            ' example, 5E-7 is above 1E-9 but at most 1E-6, so it becomes "0.5  uW". Zero and
            ' negative values land in the pW branch.
            Case "WATTS" & Chr(10)

                '----------------------------------------
                If AmpValue <= 10 ^ -12 Then
                    AmpValue = AmpValue * 10 ^ 12
                    Return AmpValue.ToString & "  " & "pW"
                    '----------------------------------------
                ElseIf AmpValue <= 10 ^ -9 Then
                    AmpValue = AmpValue * 10 ^ 9
                    Return AmpValue.ToString & "  " & "nW"
                    '----------------------------------------
                ElseIf AmpValue <= 10 ^ -6 Then
                    AmpValue = AmpValue * 10 ^ 6
                    Return AmpValue.ToString & "  " & "uW"
                    '-----------------------------------------
                ElseIf AmpValue <= 10 ^ -3 Then
                    AmpValue = AmpValue * 1000
                    Return AmpValue.ToString & "  " & "mW"
                    '-----------------------------------------
                Else
                    Return AmpValue.ToString & "  " & "W"
                End If
                '----voltage unit selecte---------------------------------
            Case "VOLTS" & Chr(10)
                ' Same scheme as the power case, with three steps: 0.002 exceeds 1E-6 but is at
                ' most 1E-3, so it returns "2  mV".
                If AmpValue <= 10 ^ -6 Then
                    AmpValue = AmpValue * 10 ^ 6
                    Return AmpValue.ToString & "  " & "uV"
                    '----------------
                ElseIf AmpValue <= 10 ^ -3 Then
                    AmpValue = AmpValue * 1000
                    Return AmpValue.ToString & "  " & "mV"
                    '-----------------
                Else
                    Return AmpValue.ToString & "  " & "V"
                End If

            Case Else
                ' Any other unit key returns Nothing, not an empty string, so callers must allow
                ' for a null result.
                Return Nothing
        End Select
    End Function
    '---------------------------------------------------------------------
    Public Function FreqUnitChange(ByVal FreqValue As Double) As String
        'change freq unit from Hz to GHZ
        If FreqValue >= 10 ^ 9 Then
            FreqValue = FreqValue / 10 ^ 9
            Return FreqValue.ToString & "  " & "GHz"
        ElseIf FreqValue >= 10 ^ 6 Then
            FreqValue = FreqValue / 10 ^ 6
            Return FreqValue.ToString & "  " & "MHz"
        ElseIf FreqValue >= 1000 Then
            FreqValue = FreqValue / 1000
            Return FreqValue.ToString & "  " & "kHz"
        Else
            Return FreqValue.ToString & "  " & "Hz"
        End If
    End Function
    '-------------------------------------------------------------------
    Public Function TimeUnitChange(ByVal TimeValue As Double) As String
        'change time unit from second to ms/us/ns
        If TimeValue >= 1 Then
            Return TimeValue.ToString & "  " & "s"
            '-------------------
        ElseIf TimeValue >= 10 ^ -3 Then
            TimeValue = TimeValue * 1000
            Return TimeValue.ToString & "  " & "ms"
            '--------------
        ElseIf TimeValue >= 10 ^ -6 Then
            TimeValue = TimeValue * 10 ^ 6
            Return TimeValue.ToString & "  " & "us"
            '---------------
        Else
            TimeValue = TimeValue * 10 ^ 9
            Return TimeValue.ToString & "  " & "ns"
        End If

    End Function

    '----------------------------------------------------------------------------

    Public Function FreqStringChangeVale(ByVal FreqString As String) As Double
        Dim SplitString() As String
        ' Lowercasing lets "GHz", "GHZ" and "ghz" all match. The checks run from ghz down, and
        ' "hz" is only looked for last, so "1.5GHz" is read as 1.5 × 10^9 and not as a plain-Hz
        ' value.
        FreqString = LCase(FreqString)
        If InStr(FreqString, "ghz", CompareMethod.Binary) > 0 Then ' have "GHZ"
            SplitString = Split(FreqString, "ghz")
            Return CDbl(SplitString(0)) * 10 ^ 9                  'return value
        ElseIf InStr(FreqString, "mhz", CompareMethod.Binary) > 0 Then
            SplitString = Split(FreqString, "mhz")
            Return CDbl(SplitString(0)) * 10 ^ 6
        ElseIf InStr(FreqString, "khz", CompareMethod.Binary) > 0 Then
            SplitString = Split(FreqString, "khz")
            Return CDbl(SplitString(0)) * 1000
        Else
            ' With no unit, Split returns the whole string as its single element, so a bare "250"
            ' is read as 250 Hz. Text that is not numeric makes CDbl throw.
            SplitString = Split(FreqString, "hz")
            Return CDbl(SplitString(0))
        End If
    End Function

#Region "Full Search Device"
    '------------------------------------------------------------
    Public Function SearchDevice()
        'search any com port ,GPIB port and USB,also TCPIP
        COMComboBox.Items.Clear()
        ' All lists are emptied and every connection control disabled first; below, only
        ' interfaces that actually report a resource are enabled again.
        COMComboBox.Text = ""
        TCPIPComboBox.Items.Clear()
        TCPIPComboBox.Text = ""
        USBComboBox.Items.Clear()
        USBComboBox.Text = ""
        GPIBComboBox.Items.Clear()
        GPIBComboBox.Text = ""
        COMComboBox.Enabled = False
        BauRateComboBox.Enabled = False
        ComPortRadioButton.Enabled = False
        TCPIPComboBox.Enabled = False
        TCPIPRadioButton.Enabled = False
        USBRadioButton.Enabled = False
        USBComboBox.Enabled = False
        GPIBComboBox.Enabled = False
        GPIBRadioButton.Enabled = False
        IP1TextBox.Enabled = False
        IP2TextBox.Enabled = False
        IP3TextBox.Enabled = False
        IP4TextBox.Enabled = False
        StartToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        Cursor.Current = Cursors.WaitCursor
        Try
            ' "?*INSTR" is the VISA pattern for every instrument resource the local resource
            ' manager can see.
            Dim resources() As String = NationalInstruments.VisaNS.ResourceManager.GetLocalManager().FindResources("?*INSTR")
            Dim i As Integer
            If resources.Length = 0 Then
                ' An empty result only shows this notice: the loop then does nothing, and the
                ' option choice below falls through to Wireless.
                MessageBox.Show("Communication source not found!!")
            End If
            i = 0
            For Each interfaceString As String In resources

                ' Processes pending window messages between resources so the form keeps repainting
                ' during a long search.
                Application.DoEvents()
                Dim interfaceType As NationalInstruments.VisaNS.HardwareInterfaceType
                Dim interfaceNumber As Short
                Dim strInfo As String = ""
                ' Get interface information
                NationalInstruments.VisaNS.ResourceManager.GetLocalManager().ParseResource(interfaceString, interfaceType, interfaceNumber)

                ' Resources are sorted by substring in this order: ASRL means serial, then TCPIP,
                ' USB and GPIB. A string that matches none of them is skipped.
                If interfaceString.Contains("ASRL") Then
                    COMComboBox.Items.Add(interfaceString)
                    COMComboBox.Enabled = True
                    BauRateComboBox.Enabled = True
                    ComPortRadioButton.Enabled = True
                    ' Reset to index 0 on every add, so the first resource found for each
                    ' interface stays selected.
                    COMComboBox.SelectedIndex = 0
                    BauRateComboBox.SelectedIndex = 0
                ElseIf interfaceString.Contains("TCPIP") Then
                    TCPIPComboBox.Items.Add(interfaceString)
                    TCPIPComboBox.Enabled = True
                    TCPIPRadioButton.Enabled = True
                    TCPIPComboBox.SelectedIndex = 0
                ElseIf interfaceString.Contains("USB") Then
                    USBComboBox.Items.Add(interfaceString)
                    USBComboBox.Enabled = True
                    USBRadioButton.Enabled = True
                    USBComboBox.SelectedIndex = 0
                ElseIf interfaceString.Contains("GPIB") Then
                    GPIBComboBox.Items.Add(interfaceString)
                    GPIBComboBox.Enabled = True
                    GPIBRadioButton.Enabled = True
                    GPIBComboBox.SelectedIndex = 0
                End If

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Restores the cursor whether or not the search threw. The option choice below still
            ' runs after an exception.
            Cursor.Current = Cursors.Default
        End Try
        ' Selects a default interface in the order COM, USB, GPIB, TCPIP. Wireless is checked when
        ' none was found, and StopSweep later uses the checked option to choose which session to
        ' dispose.
        If ComPortRadioButton.Enabled = True Then
            ComPortRadioButton.Checked = True
        ElseIf USBRadioButton.Enabled = True Then
            USBRadioButton.Checked = True
        ElseIf GPIBRadioButton.Enabled = True Then
            GPIBRadioButton.Checked = True
        ElseIf TCPIPRadioButton.Enabled = True Then
            TCPIPRadioButton.Checked = True
        Else
            WirelessRadioButton.Checked = True
        End If
    End Function
#End Region
    '---------checking ip address---------------------------------------------
    Private Sub IP1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP1TextBox.TextChanged
        If Not IP1TextBox.Text = "" Then
            ' The first octet must be 1 to 223. Anything else, such as "0" or "250", shows the
            ' error and writes "223" back. That write raises TextChanged again, and this time the
            ' value passes.
            If Not Double.TryParse(IP1TextBox.Text, 0) OrElse (CDbl(IP1TextBox.Text) <= 0 Or CDbl(IP1TextBox.Text) > 223) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 1 and 223", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP1TextBox.Text = 223
            End If
            ' Three digits complete an octet, so focus moves on without waiting for a '.'.
            If IP1TextBox.TextLength = 3 Then
                IP2TextBox.Focus()
            End If
        End If


    End Sub
    '----------------------------------
    Private Sub IP2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP2TextBox.TextChanged

        If Not (IP2TextBox.Text = "") Then
            ' Here the range is 0 to 255. Typing "300" resets the box to "255"; the re-raised
            ' TextChanged then finds three valid characters and moves focus to IP3.
            If Not Double.TryParse(IP2TextBox.Text, 0) OrElse (CDbl(IP2TextBox.Text) > 255 Or CDbl(IP2TextBox.Text) < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP2TextBox.Text = 255
            End If
            If IP2TextBox.TextLength = 3 Then
                IP3TextBox.Focus()
            End If
        End If
    End Sub
    '------------------------------------------------
    Private Sub IP3TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP3TextBox.TextChanged

        If Not (IP3TextBox.Text = "") Then
            If Not Double.TryParse(IP3TextBox.Text, 0) OrElse (CDbl(IP3TextBox.Text) > 255 Or CDbl(IP3TextBox.Text) < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP3TextBox.Text = 255
            End If
            If IP3TextBox.TextLength = 3 Then
                IP4TextBox.Focus()
            End If
        End If

    End Sub
    '-----------------------------------------
    Private Sub IP4TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP4TextBox.TextChanged
        If Not (IP4TextBox.Text = "") Then
            If Not Double.TryParse(IP4TextBox.Text, 0) OrElse (CDbl(IP4TextBox.Text) > 255 Or CDbl(IP4TextBox.Text) < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The last octet has no box after it, so it is only range-checked and focus never
                ' moves on.
                IP4TextBox.Text = 255
            End If
        End If
    End Sub
    '--------------------------------------

    Private Sub IP1TextBox_KeyPress(ByVal sender As System.Object,
              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP1TextBox.KeyPress
        ' Only digits and backspace reach the text; every other key, '.' included, is swallowed.
        If (e.KeyChar >= "0" And e.KeyChar <= "9" _
                               Or e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        ' '.' still acts as a move to the next octet, but only after at least one digit, so an
        ' empty octet cannot be skipped.
        If e.KeyChar = "." And Not (IP1TextBox.Text = "") Then
            IP2TextBox.Focus()

        End If

    End Sub
    '-------------------
    Private Sub IP2TextBox_KeyPress(ByVal sender As System.Object,
              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP2TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9" _
                               Or e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = "." And Not (IP2TextBox.Text = "") Then
            IP3TextBox.Focus()

        End If
        ' Backspace in an already empty octet steps back to the previous box, so a user can erase
        ' the address right to left.
        If e.KeyChar = ChrW(Keys.Back) And (IP2TextBox.Text = "") Then
            IP1TextBox.Focus()

        End If

    End Sub
    '-------------------
    Private Sub IP3TextBox_KeyPress(ByVal sender As System.Object,
              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP3TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9" _
                               Or e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = "." And Not (IP3TextBox.Text = "") Then
            IP4TextBox.Focus()
        End If
        If e.KeyChar = ChrW(Keys.Back) And (IP3TextBox.Text = "") Then
            IP2TextBox.Focus()

        End If


    End Sub
    '-------------------
    Private Sub IP4TextBox_KeyPress(ByVal sender As System.Object,
              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP4TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9" _
                               Or e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' IP4 has no '.' jump forward, only the step back to IP3 on backspace when empty.
        If e.KeyChar = ChrW(Keys.Back) And (IP4TextBox.Text = "") Then
            IP3TextBox.Focus()

        End If

    End Sub

#Region "Edit Freq Text"
    Private Sub EditFreqTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EditFreq20TextBox.KeyPress, EditFreq19TextBox.KeyPress, EditFreq18TextBox.KeyPress, EditFreq17TextBox.KeyPress, EditFreq16TextBox.KeyPress, EditFreq15TextBox.KeyPress, EditFreq14TextBox.KeyPress, EditFreq13TextBox.KeyPress, EditFreq12TextBox.KeyPress, EditFreq11TextBox.KeyPress, EditFreq10TextBox.KeyPress, EditFreq9TextBox.KeyPress, EditFreq8TextBox.KeyPress, EditFreq7TextBox.KeyPress, EditFreq6TextBox.KeyPress, EditFreq5TextBox.KeyPress, EditFreq4TextBox.KeyPress, EditFreq3TextBox.KeyPress, EditFreq2TextBox.KeyPress, EditFreq1TextBox.KeyPress
        ' Digits and control keys such as backspace pass. A '.' is taken only when the box is not
        ' empty and has no '.' yet: "12" then '.' is allowed, while "" or "12.5" then '.' is
        ' rejected.
        If Not Char.IsDigit(e.KeyChar) Then
            'Check if it is an "."
            If Not Char.IsControl(e.KeyChar) AndAlso _
            Not (sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" _
             AndAlso e.KeyChar = ".") Then
                e.Handled = True
            Else
                'Backspace key is OK
                e.Handled = False
            End If
        Else
            e.Handled = False
        End If


    End Sub


    Private Sub EditFreqTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditFreq20TextBox.TextChanged, EditFreq19TextBox.TextChanged, EditFreq18TextBox.TextChanged, EditFreq17TextBox.TextChanged, EditFreq16TextBox.TextChanged, EditFreq15TextBox.TextChanged, EditFreq14TextBox.TextChanged, EditFreq13TextBox.TextChanged, EditFreq12TextBox.TextChanged, EditFreq11TextBox.TextChanged, EditFreq10TextBox.TextChanged, EditFreq9TextBox.TextChanged, EditFreq8TextBox.TextChanged, EditFreq7TextBox.TextChanged, EditFreq6TextBox.TextChanged, EditFreq5TextBox.TextChanged, EditFreq4TextBox.TextChanged, EditFreq3TextBox.TextChanged, EditFreq2TextBox.TextChanged, EditFreq1TextBox.TextChanged
        ' The sender's name gives the marker number. "EditFreq" fills indexes 0 to 7, so index 8
        ' is the first digit and index 9 is either a second digit or the "T" of "TextBox".
        Dim FreqNum() As Char = sender.Name
        Dim tmpValue As Double
        Dim tmpNumber As Integer
        Dim tmpPixel As Double = FreqSpanValue / 600
        ' A lone '.' is cleared so the numeric comparisons below never see a value that is not a
        ' number.
        If sender.Text = "." Then
            sender.Text = ""
        End If
        If Not sender.Text = "" Then
            ' The text is compared numerically with the limit, and after each rewrite the caret
            ' moves to the end so typing can go on.
            If sender.Text > MAXHOLDDELAYTIME Then
                sender.Text = MAXHOLDDELAYTIME
                sender.Select(sender.Text.Length, 0)
            ElseIf sender.Text = "00" Then
                sender.Text = "0"
                sender.Select(sender.Text.Length, 0)
            End If
            If StartToolStripButton.Checked And Val(sender.Text) > 0 Then
                tmpNumber = Fix(sender.Text * 10 ^ 6 - FreqStartValue) \ tmpPixel
                If tmpNumber < 0 Then
                    tmpNumber = 0
                End If
                If tmpNumber > 600 Then
                    tmpNumber = 600
                End If
                tmpValue = (sender.Text * 10 ^ 6 - FreqStartValue) Mod tmpPixel
                If tmpValue > 0 Then
                    tmpNumber = tmpNumber + 1   'greater than 1/1000 pix, number+1
                End If
                ' Log step per pixel: log10(stop/start) spread over 600 pixels. For a 1 MHz start
                ' and a 999 MHz span, log10(1000)/600 = 0.005.
                Dim tmpDoubleValue As Double = Math.Log10((FreqStartValue / (10 ^ 6) + (FreqSpanValue / (10 ^ 6))) / (FreqStartValue / (10 ^ 6))) / 600
                Dim tmpIntValue As Integer
                ' Pixel for the typed MHz value: log10(f/startMHz) divided by the step, then
                ' rounded. With the numbers above, 10 MHz gives log10(10)/0.005 = 200.
                tmpIntValue = CInt(Math.Log10(Val(sender.Text) / (FreqStartValue / (10 ^ 6))) / tmpDoubleValue)
                ' Markers outside the 0 to 600 pixel range are left where they are and not moved.
                If tmpIntValue >= 0 And tmpIntValue <= 600 Then
                    ' "EditFreq12TextBox" yields '1' and '2', so the target is "Peak12PictureBox".
                    ' In "EditFreq7TextBox" index 9 is "T", so only '7' is used.
                    If FreqNum(9) >= "0" And FreqNum(9) <= "9" Then
                        ' The marker's height comes from TraPixelValue at the same pixel index.
                        Me.Controls.Find("Peak" & FreqNum(8) & FreqNum(9) & "PictureBox", True)(0).Location = New Point(tmpIntValue, TraPixelValue(tmpIntValue))
                    Else
                        Me.Controls.Find("Peak" & FreqNum(8) & "PictureBox", True)(0).Location = New Point(tmpIntValue, TraPixelValue(tmpIntValue))
                    End If
                End If
            End If
        Else
            'hide marker
            If FreqNum(9) >= "0" And FreqNum(9) <= "9" Then
                ' Clearing a box hides its marker, then ReDrawMarker is called with one fewer
                ' marker in use.
                Me.Controls.Find("Peak" & FreqNum(8) & FreqNum(9) & "PictureBox", True)(0).Visible = False
            Else
                Me.Controls.Find("Peak" & FreqNum(8) & "PictureBox", True)(0).Visible = False
            End If
            ReDrawMarker()
        End If
    End Sub
#End Region

    Private Sub TracePictureBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TracePictureBox.MouseClick
        'mouse click to add marker
        Dim DoubleValue As Double         'save resolution value (Log-y)
        ' Clicks count only in peak-edit mode, once StartFreqLabel shows a frequency rather than
        ' "--", and within the 600-pixel trace that starts at MAIN_SHIFT_X.
        If EditPeakTableToolStripButton.Checked = True And Not StartFreqLabel.Text = "--" And e.X >= MAIN_SHIFT_X And e.X <= (600 + MAIN_SHIFT_X) Then

            ' The first empty EditFreq box takes the click. If all twenty are filled, none is
            ' written, though ReDrawMarker still runs.
            For index = 1 To PEAK_COUNTER
                If Me.Controls.Find("EditFreq" & index & "TextBox", True)(0).Text = "" Then
                    DoubleValue = Math.Log10((FreqStartValue / (10 ^ 6) + (FreqSpanValue / (10 ^ 6))) / (FreqStartValue / (10 ^ 6))) / 600

                    ' This is the inverse of the log mapping: startMHz × 10^((x − MAIN_SHIFT_X) ×
                    ' step). It is truncated to whole Hz and shown in MHz. With the example scale,
                    ' a click 200 pixels in writes "10".
                    Me.Controls.Find("EditFreq" & index & "TextBox", True)(0).Text = (Fix((10 ^ ((e.X - MAIN_SHIFT_X) * DoubleValue)) * (FreqStartValue / (10 ^ 6)) * (10 ^ 6)) / (10 ^ 6))

                    ' Writing the text has already raised TextChanged for that box, so
                    ' EditPeakFreqFix is called after the marker-placement logic has run.
                    EditPeakFreqFix(index)
                    Exit For
                End If

            Next
            ReDrawMarker()
        End If

    End Sub



End Class
