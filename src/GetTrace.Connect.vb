' Connects to an instrument over a serial port or a VISA message-based session (TCP/IP, USB, GPIB,
' or a socket built from four IP address boxes) and exchanges commands with it.
' ConnectToolStripButton_Click opens the session chosen by the radio buttons into spSession or
' mbSession and checks the identity reply. Only a reply containing "V3" makes this handler set
' ConnectFlag and push the settings. SendCommand and SendCommand_TraceReadByte route each write or
' query through the session that matches the checked radio button, so that choice must not change
' between connecting and sending. Key and text handlers on the IP boxes and the combo boxes limit
' what the user can enter.
Option Explicit On
Partial Public Class GetTrace
    Inherits Form

    ''' <summary>
    ''' Reference level that decoded trace points are measured down from. In the Watts and Volts
    ''' cases it first goes through Changunit_WattstodBm or Changunit_VoltstodBm.
    ''' </summary>
    Private RefLevel As Double
    ''' <summary>
    ''' Multiplies each decoded point after it is divided by 45, so it sets how far below RefLevel a
    ''' point lands.
    ''' </summary>
    Private ScaleValue As Integer
    Const PEAKEXC_MAXVALUE As Double = 100
    ''' <summary>
    ''' Session for the TCP/IP, USB, GPIB and wireless transports; both send functions use it
    ''' whenever one of those radio buttons is checked.
    ''' </summary>
    Private mbSession As NationalInstruments.VisaNS.MessageBasedSession
    ''' <summary>
    ''' Serial session, opened only when ComPortRadioButton is checked at connect time.
    ''' </summary>
    Private spSession As NationalInstruments.VisaNS.SerialSession
    ''' <summary>
    ''' Checks the second octet on every edit and moves focus to the third box once three characters
    ''' are present, so an address can be typed straight through.
    ''' </summary>
    Private Sub IP2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP2TextBox.TextChanged

        If IP2TextBox.Text <> "" Then
            ' With Option Strict off, the text is converted to a number for the comparison. An
            ' out-of-range entry, or pasted text that is not a number, is replaced by 255. That
            ' assignment raises TextChanged again, and the new value then passes.
            If Not Double.TryParse(IP2TextBox.Text, 0) OrElse (IP2TextBox.Text > 255 Or IP2TextBox.Text < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP2TextBox.Text = 255
            End If
            ' The length check runs after any replacement, so a corrected value of 255 also moves
            ' focus on.
            If IP2TextBox.TextLength = 3 Then
                IP3TextBox.Focus()
            End If
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same check as the second box, for the third octet; a full three-character entry hands focus
    ''' to the fourth box.
    ''' </summary>
    Private Sub IP3TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP3TextBox.TextChanged

        If IP3TextBox.Text <> "" Then
            If Not Double.TryParse(IP3TextBox.Text, 0) OrElse (IP3TextBox.Text > 255 Or IP3TextBox.Text < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP3TextBox.Text = 255
            End If
            If IP3TextBox.TextLength = 3 Then
                IP4TextBox.Focus()
            End If
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fourth octet: validated like the others, but as the last box it never moves focus forward.
    ''' </summary>
    Private Sub IP4TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP4TextBox.TextChanged

        If IP4TextBox.Text <> "" Then
            If Not Double.TryParse(IP4TextBox.Text, 0) OrElse (IP4TextBox.Text > 255 Or IP4TextBox.Text < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP4TextBox.Text = 255
            End If
        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' Lets only digits and Backspace reach the first octet box; every other key, including '.', is
    ''' swallowed by setting Handled.
    ''' </summary>
    Private Sub IP1TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP1TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' ...in this case, do not allow decimal point
        If e.KeyChar = "." And IP1TextBox.Text <> "" Then
            ' A dot typed after at least one digit acts as a separator and jumps to the next box;
            ' in an empty box it is simply dropped.
            IP2TextBox.Focus()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same digit filter for the second box, with Backspace navigation back to the first box.
    ''' </summary>
    Private Sub IP2TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles IP2TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' ...in this case, do not allow decimal point
        If e.KeyChar = "." And IP2TextBox.Text <> "" Then
            IP3TextBox.Focus()
        End If

        ' Backspace in an already empty box returns focus to the previous box. KeyPress fires
        ' before the deletion, so a box that still holds one digit keeps focus while that digit is
        ' removed.
        If e.KeyChar = ControlChars.Back And IP2TextBox.Text = "" Then
            IP1TextBox.Focus()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same digit filter for the third box, with dot navigation forward and Backspace navigation
    ''' back to the second box.
    ''' </summary>
    Private Sub IP3TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles IP3TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' ...in this case, do not allow decimal point
        If e.KeyChar = "." And IP3TextBox.Text <> "" Then
            IP4TextBox.Focus()
        End If

        If e.KeyChar = ControlChars.Back And IP3TextBox.Text = "" Then
            IP2TextBox.Focus()
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' The fourth box accepts digits and Backspace only; with no next box, a dot is just discarded.
    ''' </summary>
    Private Sub IP4TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles IP4TextBox.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If


        If e.KeyChar = ControlChars.Back And IP4TextBox.Text = "" Then
            IP3TextBox.Focus()
        End If

        Exit Sub
    End Sub
    ''' <summary>
    ''' Blocks typed characters in every listed combo box, so the user cannot enter free text and
    ''' can only pick existing items.
    ''' </summary>
    Private Sub ComboBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles USBComboBox.KeyPress, TCPIPComboBox.KeyPress, SelectMkrComboBox.KeyPress, RBWComboBox.KeyPress, ScaleComboBox.KeyPress, _
                                              GPIBComboBox.KeyPress, VBWComboBox.KeyPress, Trace4DetComboBox.KeyPress, Trace3DetComboBox.KeyPress, Trace2DetComboBox.KeyPress, Trace1DetComboBox.KeyPress, _
                                              Mkr6TacComboBox.KeyPress, Mkr5TacComboBox.KeyPress, Mkr4TacComboBox.KeyPress, Mkr3TacComboBox.KeyPress, Mkr2TacComboBox.KeyPress, Mkr1TacComboBox.KeyPress, _
                                              LimitTraceSelectComboBox.KeyPress, AvgTypeComboBox.KeyPress, UnitComboBox.KeyPress, BauRateComboBox.KeyPress, COMComboBox.KeyPress
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Marks every key except the Up and Down arrows as handled, leaving the arrows free to step
    ''' through the items.
    ''' </summary>
    Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles USBComboBox.KeyDown, TCPIPComboBox.KeyDown, SelectMkrComboBox.KeyDown, RBWComboBox.KeyDown, _
                                                GPIBComboBox.KeyDown, VBWComboBox.KeyDown, Trace4DetComboBox.KeyDown, Trace3DetComboBox.KeyDown, Trace2DetComboBox.KeyDown, ScaleComboBox.KeyDown, _
                                                Mkr6TacComboBox.KeyDown, Mkr5TacComboBox.KeyDown, Mkr4TacComboBox.KeyDown, Mkr3TacComboBox.KeyDown, Mkr2TacComboBox.KeyDown, Mkr1TacComboBox.KeyDown, _
                                                LimitTraceSelectComboBox.KeyDown, Trace1DetComboBox.KeyDown, AvgTypeComboBox.KeyDown, UnitComboBox.KeyDown, BauRateComboBox.KeyDown, COMComboBox.KeyDown
        If e.KeyValue <> Keys.Down And e.KeyValue <> Keys.Up Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Sends commandstring over the session for the checked transport. If selectcase is False it
    ''' only writes; if True it queries and returns the reply. The TCP/IP branch sends the command
    ''' bare, while serial, USB, GPIB and wireless append CR LF. When ConnectFlag is False, or no
    ''' transport is checked, nothing is sent, "" is returned and sendflag keeps the caller's value.
    ''' </summary>
    Public Function SendCommand(ByVal commandstring As String, ByVal selectcase As Boolean, ByRef sendflag As Boolean) As String
        Dim temp1 As String = ""
        Try
            If ConnectFlag = True Then
                If ComPortRadioButton.Checked Then
                    If selectcase = False Then
                        spSession.Write(commandstring & vbCrLf)
                    Else
                        temp1 = spSession.Query(commandstring & vbCrLf)
                    End If
                    sendflag = True
                ElseIf TCPIPRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring)
                    Else
                        temp1 = mbSession.Query(commandstring)
                    End If
                    sendflag = True
                ElseIf USBRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring & vbCrLf)
                    Else
                        temp1 = mbSession.Query(commandstring & vbCrLf)
                    End If
                    sendflag = True
                ElseIf GPIBRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring & vbCrLf)
                    Else
                        temp1 = mbSession.Query(commandstring & vbCrLf)
                    End If
                    sendflag = True
                ElseIf WirelessRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring & vbCrLf)
                    Else
                        temp1 = mbSession.Query(commandstring & vbCrLf)
                    End If
                    sendflag = True
                End If
            End If

            SendCommand = temp1
        Catch ex As System.Exception
            ' On any I/O error the link is torn down through StopConnect. SendCommand is never
            ' assigned on this path, so the caller gets Nothing and should check sendflag.
            sendflag = False
            StopConnect() '20081009
            MessageBox.Show(ex.Message, "Error02", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Writes commandstring and, when selectcase is True, reads the raw reply bytes. It turns them
    ''' into a comma-separated list of trace values in the unit chosen in UnitComboBox. Transport
    ''' choice and line endings follow SendCommand.
    ''' </summary>
    Public Function SendCommand_TraceReadByte(ByVal commandstring As String, ByVal selectcase As Boolean, ByRef sendflag As Boolean) As String
        'for trace data only!
        ' Empty until a reply is read, so a plain write or a call while not connected decodes
        ' nothing.
        Dim ReplyBytes As Byte() = {}
        Dim ByteIndex As Integer
        Dim temp1 As String = ""
        Dim temp2 As Double
        Try
            If ConnectFlag = True Then
                If ComPortRadioButton.Checked Then
                    If selectcase = False Then
                        spSession.Write(commandstring & vbCrLf)
                    Else
                        spSession.Write(commandstring & vbCrLf)
                        ReplyBytes = spSession.ReadByteArray
                    End If
                    sendflag = True
                ElseIf TCPIPRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring)
                    Else
                        mbSession.Write(commandstring)
                        ReplyBytes = mbSession.ReadByteArray
                    End If
                    sendflag = True
                ElseIf USBRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring & vbCrLf)
                    Else
                        mbSession.Write(commandstring & vbCrLf)
                        ReplyBytes = mbSession.ReadByteArray
                    End If
                    sendflag = True
                ElseIf GPIBRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring & vbCrLf)
                    Else
                        mbSession.Write(commandstring & vbCrLf)
                        ReplyBytes = mbSession.ReadByteArray
                    End If
                    sendflag = True
                ElseIf WirelessRadioButton.Checked Then
                    If selectcase = False Then
                        mbSession.Write(commandstring & vbCrLf)
                    Else
                        mbSession.Write(commandstring & vbCrLf)
                        ReplyBytes = mbSession.ReadByteArray
                    End If
                    sendflag = True
                End If
            End If


            ' Points are big-endian 16-bit pairs starting at byte 6. The loop stops at Length - 3,
            ' so the last byte is never read, and a reply of 8 bytes or fewer yields "". Every
            ' value, the last included, is followed by a comma.
            For ByteIndex = 6 To ReplyBytes.Length - 3 Step 2
                ' Example: bytes 23 and 112 give 23*256+112 = 6000, /100 = 60, minus 58 = 2.
                temp2 = (ReplyBytes(ByteIndex) * 256 + ReplyBytes(ByteIndex + 1)) / 100 - 58
                Select Case UnitComboBox.Text
                    Case "Watts"
                        ' RefLevel goes through Changunit_WattstodBm, the same offset is
                        ' subtracted, and the result goes back through Changunit_dBmtoWatts. These
                        ' values use default ToString formatting, not the two-decimal format of
                        ' the last case.
                        temp2 = Changunit_WattstodBm(RefLevel) - temp2 / 45 * ScaleValue
                        temp1 = temp1 & Changunit_dBmtoWatts(temp2).ToString & ","
                    Case "Volts"
                        temp2 = Changunit_VoltstodBm(RefLevel) - temp2 / 45 * ScaleValue
                        temp1 = temp1 & Changunit_dBmtoVolts(temp2).ToString & ","
                    Case Else
                        ' Example: with RefLevel 0 and ScaleValue 10, a raw value of 2 gives 0 -
                        ' 2/45*10 = -0.444..., written as "-0.44".
                        temp2 = RefLevel - temp2 / 45 * ScaleValue
                        temp1 = temp1 & temp2.ToString("0.00") & ","
                End Select
            Next

            SendCommand_TraceReadByte = temp1
        Catch ex As Exception
            ' Same failure handling as SendCommand: the link is stopped and the returned string
            ' stays Nothing.
            sendflag = False
            StopConnect() '20081009
            MessageBox.Show(ex.Message, "Error03", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Opens a session on the transport chosen by the radio buttons and asks the instrument for its
    ''' identity. The connection is completed only when the reply contains "V3".
    ''' </summary>
    Private Sub ConnectToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConnectToolStripButton.Click
        MainForm.MenuStrip1.Focus()
        Dim temp As String = ""
        Dim sendflag As Boolean

        Dim RBWList As String()
        Try
            If ComPortRadioButton.Checked = True Then
                ' The resource name comes straight from COMComboBox. A resource that does not open
                ' as a serial session makes the CType throw, which lands in the catch.
                spSession = CType(NationalInstruments.VisaNS.ResourceManager.GetLocalManager().Open(COMComboBox.Text), NationalInstruments.VisaNS.SerialSession)
                ' Int on the combo text throws for non-numeric text, and the catch reports it.
                spSession.BaudRate = Int(BauRateComboBox.Text)
                spSession.FlowControl = (NationalInstruments.VisaNS.FlowControlTypes.RtsCts)
                ' The identity query runs before the timeout below is chosen, so it uses the
                ' session's existing timeout.
                temp = spSession.Query("*idn?" & vbCrLf)
                ' Slower baud rates get longer read timeouts in milliseconds; for example, 300
                ' baud waits 250000 ms (250 s). Unlisted rates fall back to 20000 ms.
                Select Case BauRateComboBox.Text
                    Case "9600"
                        spSession.Timeout = 20000
                    Case "4800"
                        spSession.Timeout = 20000
                    Case "2400"
                        spSession.Timeout = 35000
                    Case "1200"
                        spSession.Timeout = 55000
                    Case "600"
                        spSession.Timeout = 150000
                    Case "300"
                        spSession.Timeout = 250000
                    Case Else
                        spSession.Timeout = 20000
                End Select
                spSession.Clear()
                DeviceNameLabel.Text = COMComboBox.Text
            ElseIf TCPIPRadioButton.Checked Then
                mbSession = CType(NationalInstruments.VisaNS.ResourceManager.GetLocalManager().Open(TCPIPComboBox.Text), NationalInstruments.VisaNS.MessageBasedSession)
                mbSession.Timeout = 5000
                mbSession.TerminationCharacterEnabled = False
                ' 10 is the line feed, so reads on this session end at LF once the flag is
                ' re-enabled.
                mbSession.TerminationCharacter = 10
                mbSession.TerminationCharacterEnabled = True
                mbSession.SendEndEnabled = True
                ' TCP/IP sends *idn? without CR LF, matching the bare commands SendCommand uses
                ' for this transport.
                temp = mbSession.Query("*idn?")
                mbSession.Clear()
                DeviceNameLabel.Text = TCPIPComboBox.Text
            ElseIf USBRadioButton.Checked Then
                mbSession = CType(NationalInstruments.VisaNS.ResourceManager.GetLocalManager().Open(USBComboBox.Text), NationalInstruments.VisaNS.MessageBasedSession)
                mbSession.Timeout = 30000
                temp = mbSession.Query("*idn?" & vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = USBComboBox.Text
            ElseIf GPIBRadioButton.Checked Then
                mbSession = CType(NationalInstruments.VisaNS.ResourceManager.GetLocalManager().Open(GPIBComboBox.Text), NationalInstruments.VisaNS.MessageBasedSession)
                ' GPIB keeps the session's existing timeout; none is set in this branch.
                temp = mbSession.Query("*idn?" & vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = GPIBComboBox.Text
            ElseIf WirelessRadioButton.Checked Then
                ' The address is assembled from the four octet boxes into a raw socket resource on
                ' port 9000. The same string is shown later in DeviceNameLabel.
                mbSession = CType(NationalInstruments.VisaNS.ResourceManager.GetLocalManager().Open("TCPIP0::" & IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text & "::9000::SOCKET"), NationalInstruments.VisaNS.MessageBasedSession)

                mbSession.IOProtocol = NationalInstruments.VisaNS.IOProtocol.Normal
                mbSession.TerminationCharacter = 10
                mbSession.SendEndEnabled = True
                ' With the termination character enabled, a read ends at the line feed rather than
                ' running until the 3000 ms timeout set below.
                mbSession.TerminationCharacterEnabled = True

                mbSession.Timeout = 3000

                temp = mbSession.Query("*idn?" & vbCrLf)
                mbSession.Clear()
                DeviceNameLabel.Text = "TCPIP0::" & IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text & "::9000::SOCKET"
            End If

            ' InStr returns 0 when "V3" is absent. In this handler only this branch sets
            ' ConnectFlag, so a reply matching neither V3 nor V2 leaves the form unconnected.
            If InStr(temp, "V3") > 0 Then
                RBWList = {"Auto", "1MHz", "300kHz", "100kHz", "120kHz*", "30kHz", "10kHz", "9kHz*", "3kHz", "1kHz", "300Hz", "200Hz*", "100Hz", "30Hz", "10Hz", "3Hz", "1Hz"}
                IDNSelect = True
                RBWComboBox.Items.Clear()
                RBWComboBox.Items.AddRange(RBWList)

                ConnectToolStripButton.Enabled = False
                RefreshToolStripButton.Enabled = False
                DisconnectToolStripButton.Enabled = True
                ConnectionPortGroupBox.Visible = False
                WirelessGroupBox.Visible = False
                ConnectFlag = True
                ' The settings group moves into the space left by the hidden connection-port
                ' group.
                SettingGroupBox.Location = ConnectionPortGroupBox.Location
                RecordToolStripButton.Enabled = True
                PictureToolStripButton.Enabled = True
                ToolStripButton2.Enabled = True
                GetToolStrip.Refresh()
                ' ConnectFlag is already True here, so SendCommand actually sends these two jitter
                ' commands instead of skipping them.
                Call SendCommand(":CALCulate:JITTer:STATe ON", False, sendflag)
                Call SendCommand(":CALCulate:JITTer:STATe OFF", False, sendflag)
                Call SettingAllParameter()
                RecordRunChangeFlag = False
            ElseIf InStr(temp, "V2") > 0 Then
                ' A "V2" identity is rejected: the user is told, the connection is stopped, and
                ' the session is released.
                MessageBox.Show("Model Error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MainForm.MenuStrip1.Focus()
                StopConnect() '20081009
                ' Disposal runs only if the Connect button is disabled at this point, so it
                ' depends on the button state left after StopConnect.
                If ConnectToolStripButton.Enabled = False Then
                    If ComPortRadioButton.Checked Then
                        spSession.Dispose()
                    ElseIf TCPIPRadioButton.Checked Then
                        mbSession.Dispose()
                    ElseIf USBRadioButton.Checked Then
                        mbSession.Dispose()
                    ElseIf GPIBRadioButton.Checked Then
                        mbSession.Dispose()
                    End If
                End If
            End If
        Catch ex As System.Exception
            ' A session opened before the failure, such as a timed-out identity query, is released.
            If ConnectFlag = False Then
                If ComPortRadioButton.Checked Then spSession?.Dispose() Else mbSession?.Dispose()
            End If
            MessageBox.Show(ex.Message, "Error04", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
