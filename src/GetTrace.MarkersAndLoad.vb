Imports NationalInstruments.VisaNS

Imports System.Globalization


Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form


    'This part of GetTrace.vb offers functions for maker action.
    'that include click R-click and delta-click values caclutions.
    'Also, functions can change the units of amplitude and zoom in picture box, then sending to trance picture box.
    Public Function MarkerShow(ByVal gbmp As Graphics)

        'For general interval use
        Dim x_Intervalshow, y_Intervalshow As Integer

        Dim ErrorFound As Boolean

        Dim i As Integer = 1

        'Because marker only have 6 point value, so the first point is use for pointing the value. Therefore, define 6 points at most only!!
        Do While i <= 6

            'Declare the flag of Markers.
            Dim CheckBox As CheckBox
            Dim PictureBoxName As Object
            CheckBox = CType(Me.Controls.Find("Mkr" & i & "NorCheckBox", True)(0), System.Windows.Forms.CheckBox)

            'Flag of marker box.
            'If marker enable
            If CheckBox.Checked = True Then

                'Get the Normal marker value.
                MkrXValue(i - 1) = Double.Parse(SendCommand(":CALC:MARK" & i & ":X?", True, ErrorFound), System.Globalization.NumberStyles.Float)
                MkrYValue(i - 1) = Double.Parse(SendCommand(":CALC:MARK" & i & ":Y?", True, ErrorFound), System.Globalization.NumberStyles.Float)

                'Find the point box.
                PictureBoxName = Me.Controls.Find("Mkr" & i & "PictureBox", True)(0)


                'Discern the user input, the input is zero means zero span and display time domain. else inverse.
                'Convert x value and y value.

                'Find the label to display value.
                Me.Controls.Find("Mkr" & i & "AmpLabel", True)(0).Text = AmpUnitChange(MkrYValue(i - 1), UnitComboBox.Text)

                ' 45 pixels per vertical division and ScaleValue per division. With RefLevel 0
                ' dBm, marker -20 dBm and scale 10, the marker sits 20 * 45 / 10 = 90 px below the
                ' top. Watts and Volts values and RefLevel both go through the same conversion, so
                ' the difference is taken on one scale.
                Select Case UnitComboBox.Text
                    Case "Watts"
                        y_Intervalshow = Int((Changunit_WattstodBm(RefLevel) - Changunit_WattstodBm(MkrYValue(i - 1))) * 45 / ScaleValue)
                    Case "Volts"
                        y_Intervalshow = Int((Changunit_VoltstodBm(RefLevel) - Changunit_VoltstodBm(MkrYValue(i - 1))) * 45 / ScaleValue)
                    Case Else
                        y_Intervalshow = Int((RefLevel - MkrYValue(i - 1)) * 45 / ScaleValue)
                End Select

                'Calculate the value.
                'Discern the mark is time domain or frequence domain.
                'Find the mark to correct location of x axis.

                'Mark point constrains.
                If y_Intervalshow < 0 Then y_Intervalshow = 0

                ' SpanTextBox.Text is converted to a number here, so non-numeric text throws
                ' rather than choosing a branch.
                If SpanTextBox.Text = 0 Then
                    Me.Controls.Find("Mkr" & i & "FreqLabel", True)(0).Text = MkrXValue(i - 1) * 1000 & "ms"
                    ' Zero span puts time on the X axis. The marker X is in seconds, and times
                    ' 1000 gives ms, so SweepTimeValue must be in ms for the 601-pixel mapping to
                    ' hold.
                    x_Intervalshow = Int((MkrXValue(i - 1) * 1000) / SweepTimeValue * 601)

                Else
                    Me.Controls.Find("Mkr" & i & "FreqLabel", True)(0).Text = FreqUnitChange(MkrXValue(i - 1))
                    ' Frequency maps onto 600 pixel steps. With start 1000 MHz, span 600 MHz and
                    ' marker 1300 MHz, x = 300 / (600 / 600) = 300.
                    x_Intervalshow = Int((MkrXValue(i - 1) - FreqStartValue) / (FreqSpanValue / 600))

                End If

                'Judge the number between 0 and 601, because there are only 601 points can be on the screen.
                'So, such as 602, 603 number will not burn the out of array.
                If (x_Intervalshow >= 0 AndAlso x_Intervalshow <= 601 AndAlso y_Intervalshow >= 0 AndAlso y_Intervalshow <= 601) Then
                    'Put point in box.

                    Using canvas As New Bitmap(PictureBoxName.image, Me.Controls.Find("Mkr" & i & "PictureBox", True)(0).Size.Width, Me.Controls.Find("Mkr" & i & "PictureBox", True)(0).Size.Height)
                        ' The offsets shift the marker image from trace coordinates into the
                        ' picture box drawing area.
                        gbmp.DrawImage(canvas, New Point(x_Intervalshow + 1, y_Intervalshow + 8))
                    End Using

                End If

            Else
                'Make all variable reset. When radio button close.
                MkrXValue(i - 1) = 0
                ' -180 marks a disabled marker. The delta loop still reads this value for its
                ' matching marker.
                MkrYValue(i - 1) = -180
                Me.Controls.Find("Mkr" & i & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("Mkr" & i & "AmpLabel", True)(0).Text = "--"

            End If

            i = i + 1
        Loop

        Dim j As Integer = 1
        'Because marker only have 6 point value, so the first point is use for pointing the value. Therefore, define 6 points at most only!!
        Do While j <= 6

            'Declare the flag of Markers.
            Dim CheckBox As CheckBox
            Dim PictureBoxName As Object
            CheckBox = CType(Me.Controls.Find("Mkr" & j & "DeltaCheckBox", True)(0), System.Windows.Forms.CheckBox)

            'Flag of marker box.
            'If marker enable
            If CheckBox.Checked = True Then

                'Get the Normal marker value.
                DeltaMkrXValue(j - 1) = Double.Parse(SendCommand(":CALC:DELT" & j & ":X?", True, ErrorFound), System.Globalization.NumberStyles.Float)
                DeltaMkrYValue(j - 1) = Double.Parse(SendCommand(":CALC:DELT" & j & ":Y?", True, ErrorFound), System.Globalization.NumberStyles.Float)

                'Find the point box.
                PictureBoxName = Me.Controls.Find("DMkr" & j & "PictureBox", True)(0)

                'Discern the user input, the input is zero means zero span and display time domain. else inverse.
                'Convert x value and y value.

                'Find the label to display value.
                Me.Controls.Find("DeltaMkr" & j & "AmpLabel", True)(0).Text = DeltaAmpUnitChange(DeltaMkrYValue(j - 1), UnitComboBox.Text)

                ' The delta reading is relative to the normal marker of the same number, read from
                ' MkrYValue filled by the loop above, so that loop must run first. In dB units the
                ' two are added: normal -30 dBm plus delta 5 dB plots at -25 dBm. In Watts or
                ' Volts the delta is shown as %, so the product is divided by 100
                ' before the conversion.
                Select Case UnitComboBox.Text
                    Case "Watts"
                        y_Intervalshow = Int((Changunit_WattstodBm(RefLevel) - Changunit_WattstodBm((MkrYValue(j - 1) * DeltaMkrYValue(j - 1)) / 100)) * 45 / ScaleValue)
                    Case "Volts"
                        y_Intervalshow = Int((Changunit_VoltstodBm(RefLevel) - Changunit_VoltstodBm((MkrYValue(j - 1) * DeltaMkrYValue(j - 1)) / 100)) * 45 / ScaleValue)
                    Case Else
                        y_Intervalshow = Int((RefLevel - (MkrYValue(j - 1) + DeltaMkrYValue(j - 1))) * 45 / ScaleValue)
                End Select

                'Calculate the value.
                'Discern the mark is time domain or frequence domain.
                'Find the mark to correct location of x axis.

                'Mark point constrains.
                If y_Intervalshow < 0 Then y_Intervalshow = 0

                If SpanTextBox.Text = 0 Then
                    ' Only the offset is printed here, not the absolute position of the delta
                    ' marker.
                    Me.Controls.Find("DeltaMkr" & j & "FreqLabel", True)(0).Text = DeltaMkrXValue(j - 1) * 1000 & "ms"
                    ' The delta X is an offset from the normal marker of the same number. If that
                    ' marker is unchecked, its X was reset to 0 and the offset is drawn from 0.
                    x_Intervalshow = Int(((MkrXValue(j - 1) + DeltaMkrXValue(j - 1)) * 1000) / SweepTimeValue * 601)
                Else
                    Me.Controls.Find("DeltaMkr" & j & "FreqLabel", True)(0).Text = FreqUnitChange(DeltaMkrXValue(j - 1))
                    x_Intervalshow = Int(((MkrXValue(j - 1) + DeltaMkrXValue(j - 1)) - FreqStartValue) / (FreqSpanValue / 600))
                End If

                'Judge the number between 0 and 601, because there are only 601 points can be on the screen.
                'So, such as 602, 603 number will not burn the out of array.
                If (x_Intervalshow >= 0 AndAlso x_Intervalshow <= 601 AndAlso y_Intervalshow >= 0 AndAlso y_Intervalshow <= 601) Then
                    Using canvas As New Bitmap(PictureBoxName.image, Me.Controls.Find("DMkr" & j & "PictureBox", True)(0).Size.Width, Me.Controls.Find("DMkr" & j & "PictureBox", True)(0).Size.Height)
                        gbmp.DrawImage(canvas, New Point(x_Intervalshow + 1, y_Intervalshow + 8))
                    End Using

                End If

            Else
                'Make all variable reset. When radio button close.
                DeltaMkrXValue(j - 1) = 0
                DeltaMkrYValue(j - 1) = -180
                Me.Controls.Find("DeltaMkr" & j & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("DeltaMkr" & j & "AmpLabel", True)(0).Text = "--"

            End If

            j = j + 1
        Loop

        ' Declared with no return type, so the result is an Object and is always Nothing.
        Return Nothing
    End Function

    'This function can give a string use dB or dBm to count its units. Watts and Volts can change to dBm.
    'But when these trance select delta-markers, the units change to %.
    Public Function AmpUnitChange(ByVal AmpValue As Double, ByVal ss As String) As String

        If SpanTextBox.Text = 0 Then

        End If

        'Chang unit of amplitude.
        Select Case ss
            Case "dBm"
                Return AmpValue.ToString & "dBm"
            Case "dBmV"
                Return AmpValue.ToString & "dBmV"
            Case "dBuV"
                Return AmpValue.ToString & "dBuV"
            Case "Watts"
                ' Comparisons use <=, so a boundary value takes the smaller unit. For example,
                ' 1e-12 W shows as 1pW and 5e-7 W as 0.5uW.
                If AmpValue <= 1 * (10 ^ -12) Then
                    AmpValue = AmpValue * (10 ^ 12)
                    Return AmpValue.ToString & "pW"
                ElseIf AmpValue <= 1 * (10 ^ -9) Then
                    AmpValue = AmpValue * (10 ^ 9)
                    Return AmpValue.ToString & "nW"
                ElseIf AmpValue <= 1 * (10 ^ -6) Then
                    AmpValue = AmpValue * (10 ^ 6)
                    Return AmpValue.ToString & "uW"
                ElseIf AmpValue <= 1 * (10 ^ -3) Then
                    AmpValue = AmpValue * (10 ^ 3)
                    Return AmpValue.ToString & "mW"
                Else
                    Return AmpValue.ToString & "W"
                End If
            Case "Volts"
                If AmpValue <= 1 * (10 ^ -6) Then
                    AmpValue = AmpValue * (10 ^ 6)
                    Return AmpValue.ToString & "uV"
                ElseIf AmpValue <= 1 * (10 ^ -3) Then
                    AmpValue = AmpValue * (10 ^ 3)
                    Return AmpValue.ToString & "mV"
                Else
                    Return AmpValue.ToString & "V"
                End If
            ' Any other unit string returns Nothing and the label is left empty.
            Case Else
        End Select
        Return Nothing
    End Function

    'Chang the unit during delta mark.
    Public Function DeltaAmpUnitChange(ByVal AmpValue As Double, ByVal ss As String) As String
        'Chang unit of amplitude.
        Select Case ss
            ' In dB units a delta is a difference and shows as dB. Linear units show the delta as
            ' a percentage.
            Case "dBm", "dBmV", "dBuV"
                Return AmpValue.ToString & "dB"
            Case "Watts", "Volts"
                Return AmpValue.ToString & "%"
            Case Else
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Playback replaces the live connection, so the device link is stopped before the recorded
    ''' file is opened.
    ''' </summary>
    Private Sub RunToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunToolStripButton.Click

        'Focus the menustrip.
        MainForm.MenuStrip1.Focus()

        Try
            If RecordOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If RecordOpenFileDialog.FileName <> "" Then
                    'Next connect the device.
                    StopConnect()

                    PictureToolStripButton.Enabled = False
                    ToolStripButton2.Enabled = False

                    RunToolStripButton.Enabled = False
                    RecordToolStripButton.Enabled = False
                    PictureToolStripButton.Enabled = False
                    ConnectToolStripButton.Enabled = False

                    ConnectFlag = True

                    StopToolStripButton.Enabled = False

                    DevicenameGroupBox.Visible = False
                    ConnectionPortGroupBox.Visible = False
                    WirelessGroupBox.Visible = False
                    SettingGroupBox.Visible = False
                    PlayGroupBox.Visible = True
                    PathGroupBox.Visible = True


                    RefreshButton.Enabled = False


                    PauseButton.Visible = False
                    RunNowButton.Visible = True
                    PlayIntervalNumericUpDown.Enabled = True

                    If ChannelPowerCheckBox.Checked Then
                        IntervalX1PictureBox.Visible = True
                        IntervalX2PictureBox.Visible = True
                        IntervalPinkPictureBox.Visible = True
                    Else
                        IntervalX1PictureBox.Visible = False
                        IntervalX2PictureBox.Visible = False
                        IntervalPinkPictureBox.Visible = False
                    End If

                    GetToolStrip.Refresh()
                    PathLabel.Text = RecordOpenFileDialog.FileName

                    ' The reader stays open in RecordPlayFile after this method returns.
                    RecordPlayFile = My.Computer.FileSystem.OpenTextFileReader(RecordOpenFileDialog.FileName, System.Text.Encoding.ASCII)
                End If
            End If
        Catch ex As Exception
            ' Any failure in choosing or opening the file is only reported, and nothing already
            ' changed on the form is restored.
            MessageBox.Show(ex.Message, "Error00", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub GetTrace_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TracePictureBox.Parent = SplitContainer1.Panel1
        TracePictureBox.Location = New Point(0, 30)

        Dim i As Integer
        i = 1

        Do While i <= 2

            ' Parenting the bars to TracePictureBox makes their Location relative to the trace and
            ' lets them receive drag events.
            Me.Controls.Find("IntervalX" & i & "PictureBox", True)(0).Parent = TracePictureBox
            Me.Controls.Find("IntervalX" & i & "PictureBox", True)(0).Visible = False

            AddHandler Me.Controls.Find("IntervalX" & i & "PictureBox", True)(0).MouseMove, AddressOf Interval_MouseMove
            AddHandler Me.Controls.Find("IntervalX" & i & "PictureBox", True)(0).MouseDown, AddressOf Interval_MouseDown

            i = i + 1
        Loop

        IntervalX1PictureBox.Parent = TracePictureBox
        IntervalX2PictureBox.Parent = TracePictureBox

        ' The window starts spanning the full trace width, from MAIN_SHIFT_X to 610.
        IntervalX1PictureBox.Location = New Point(MAIN_SHIFT_X, 0)
        IntervalX2PictureBox.Location = New Point(610, 0)

        'Change the pink interval picture color to transparent.
        Dim bp As Bitmap = New Bitmap(IntervalPinkPictureBox.Image)
        Dim Intervalg As Graphics = Graphics.FromImage(IntervalPinkPictureBox.Image)

        Intervalg.Clear(Color.Transparent)
        Dim matrix As New System.Drawing.Imaging.ColorMatrix()
        matrix.Matrix00 = 1
        matrix.Matrix11 = 1
        matrix.Matrix22 = 1
        matrix.Matrix44 = 1
        ' Matrix33 scales alpha to 30%, so the pink window is translucent over the trace while RGB
        ' stays unchanged.
        matrix.Matrix33 = 0.3F

        Dim att As New System.Drawing.Imaging.ImageAttributes()
        att.SetColorMatrix(matrix)

        Intervalg.DrawImage(bp, New Rectangle(0, 0, bp.Width, bp.Height), 0, 0, bp.Width, bp.Height, GraphicsUnit.Pixel, att)
        att.Dispose()
        Intervalg.Dispose()
        bp.Dispose()

        IntervalPinkPictureBox.Location = New Point(MAIN_SHIFT_X, MAIN_SHIFT_Y)
        IntervalPinkPictureBox.Parent = TracePictureBox
        AddHandler IntervalPinkPictureBox.MouseMove, AddressOf IntervalPink_MouseMove
        AddHandler IntervalPinkPictureBox.MouseDown, AddressOf IntervalPink_MouseDown
        AddHandler IntervalPinkPictureBox.MouseUp, AddressOf IntervalPink_MouseUp

        'Chang the parent to setting page.
        SettingGroupBox.Parent = SplitContainer1.Panel2
        SettingGroupBox.Location = New Point(3, SettingGroupLocation_Y)

        PlayGroupBox.Parent = SplitContainer1.Panel2
        PlayGroupBox.Location = New Point(ConnectionPortGroupBox.Location.X, ConnectionPortGroupBox.Location.Y)

        SearchDevice()

        SettingGroupBox.Visible = True

        StopToolStripButton.Enabled = False
        RecordToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        ToolStripButton2.Enabled = False

        Timer2.Enabled = True

        CheckLimitTrace()

        'Unless the time is too long, this command to change the time to every minites.
        'Reset time to change the range of exceeding.
        SendEMailTimer.Interval = Val(SettingEmailForm.IntervalNumericUpDown.Value) * 1000 * 60

        For i = 0 To 4
            TabControl1.SelectedIndex = i
        Next

        TabControl1.SelectedIndex = 0

        If SpanTextBox.Text = 0 Then
            MarkerUnitLabel.Text = "ms"
        Else
            MarkerUnitLabel.Text = "MHz"
        End If

    End Sub

    ''' <summary>
    ''' The press position is kept so MouseMove can compute the drag offset. The bars are hidden
    ''' while the window moves, since they are only re-placed on MouseUp.
    ''' </summary>
    Private Sub IntervalPink_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        IntervalPink_pos = e

        'When mouse down.
        'The scale will be wrong.
        IntervalX1PictureBox.Visible = False
        IntervalX2PictureBox.Visible = False

    End Sub

    ''' <summary>
    ''' After a drag, the bars snap to the pink window edges. The left bar stays left, and the first
    ''' bar is never placed left of MAIN_SHIFT_X.
    ''' </summary>
    Private Sub IntervalPink_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        'Make drawing right
        If IntervalX1PictureBox.Location.X > IntervalX2PictureBox.Location.X Then

            IntervalX1PictureBox.Location = New Point(IntervalPinkPictureBox.Location.X + IntervalPinkPictureBox.Size.Width, 0)
            IntervalX2PictureBox.Location = New Point(IntervalPinkPictureBox.Location.X, 0)

        ElseIf IntervalX2PictureBox.Location.X > IntervalX1PictureBox.Location.X Then

            If IntervalPinkPictureBox.Location.X < MAIN_SHIFT_X Then
                IntervalX1PictureBox.Location = New Point(MAIN_SHIFT_X, 0)
            Else
                IntervalX1PictureBox.Location = New Point(IntervalPinkPictureBox.Location.X, 0)
            End If
            IntervalX2PictureBox.Location = New Point(IntervalPinkPictureBox.Location.X + IntervalPinkPictureBox.Size.Width, 0)

        End If

        IntervalX1PictureBox.Visible = True
        IntervalX2PictureBox.Visible = True

        'Refresh channel power.
        ChannelPowerCalValue(TraDataValue, UnitString)
    End Sub

    ''' <summary>
    ''' Dragging the pink window moves it as one piece. Its width stays fixed and only X changes.
    ''' </summary>
    Private Sub IntervalPink_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim mover As Control
        Dim moved As Control

        Dim NewX As Integer

        mover = CType(sender, Control)

        ' Capture is true only while a mouse button held down on this control, so plain hovering
        ' does nothing.
        If mover.Capture Then
            'When mouse has inputed in, change its location.
            If e.X + mover.Location.X - IntervalPink_pos.X >= MAIN_SHIFT_X And e.X + mover.Location.X - IntervalPink_pos.X + IntervalPinkPictureBox.Size.Width <= 610 Then
                NewX = e.X + mover.Location.X - IntervalPink_pos.X
            ElseIf e.X + mover.Location.X - IntervalPink_pos.X < MAIN_SHIFT_X Then
                NewX = MAIN_SHIFT_X
            ElseIf e.X + mover.Location.X - IntervalPink_pos.X + IntervalPinkPictureBox.Size.Width > 610 Then
                NewX = 610 - IntervalPinkPictureBox.Size.Width
            End If

            moved = mover
            moved.Location = New Point(NewX, MAIN_SHIFT_Y)

            ChannelPowerCalValue(TraDataValue, UnitString)
        End If
    End Sub

    Private Sub Interval_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Interval_pos = e
    End Sub

    'When move the interval bar.
    Private Sub Interval_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim mover As Control
        Dim moved As Control

        Dim Width As Integer
        Dim NewX As Integer

        mover = CType(sender, Control)

        If mover.Capture Then
            'When mouse has inputed in, change its location.
            If e.X + mover.Location.X - Interval_pos.X >= MAIN_SHIFT_X And e.X + mover.Location.X - Interval_pos.X <= 610 Then
                NewX = e.X + mover.Location.X - Interval_pos.X
            ElseIf e.X + mover.Location.X - Interval_pos.X < MAIN_SHIFT_X Then
                NewX = MAIN_SHIFT_X
            ElseIf e.X + mover.Location.X - Interval_pos.X > 610 Then
                NewX = 610
            End If

            moved = mover
            moved.Location = New Point(NewX, 0)

            'Main point move.
            If IntervalX1PictureBox.Location.X > IntervalX2PictureBox.Location.X Then
                Width = IntervalX1PictureBox.Location.X - IntervalX2PictureBox.Location.X
                IntervalPinkPictureBox.Location = New Point(IntervalX2PictureBox.Location.X, MAIN_SHIFT_Y)

            ElseIf IntervalX2PictureBox.Location.X > IntervalX1PictureBox.Location.X Then
                Width = IntervalX2PictureBox.Location.X - IntervalX1PictureBox.Location.X
                IntervalPinkPictureBox.Location = New Point(IntervalX1PictureBox.Location.X, MAIN_SHIFT_Y)

            End If
            'Interval size change
            IntervalPinkPictureBox.Size = New Size(Width, 451)

            ChannelPowerCalValue(TraDataValue, UnitString)
        End If
    End Sub

    'Search all connection port.
    Public Function SearchDevice()

        ' All lists are cleared and every interface is disabled first, so only interfaces found in
        ' this scan become selectable.
        Dim device As String

        COMComboBox.Items.Clear()
        COMComboBox.Text = ""
        TCPIPComboBox.Items.Clear()
        TCPIPComboBox.Text = ""
        USBComboBox.Items.Clear()
        USBComboBox.Text = ""
        GPIBComboBox.Items.Clear()
        GPIBComboBox.Text = ""

        ComPortRadioButton.Enabled = False
        COMComboBox.Visible = True
        COMComboBox.Enabled = False
        BauRateComboBox.Enabled = False
        TCPIPRadioButton.Enabled = False
        TCPIPComboBox.Visible = False
        TCPIPComboBox.Enabled = False
        USBRadioButton.Enabled = False
        USBComboBox.Visible = False
        USBComboBox.Enabled = False
        GPIBRadioButton.Enabled = False
        GPIBComboBox.Visible = False
        GPIBComboBox.Enabled = False

        IP1TextBox.Enabled = False
        IP2TextBox.Enabled = False
        IP3TextBox.Enabled = False
        IP4TextBox.Enabled = False

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            ' "?*INSTR" asks VISA for every instrument resource. An empty result shows a message,
            ' and the default below then falls to Wireless.
            Dim InstrResources() As String = ResourceManager.GetLocalManager().FindResources("?*INSTR")

            If (InstrResources.Length = 0) Then
                MessageBox.Show("Communication source not found!!")
            End If

            Dim count As Integer = 0

            Dim Port As HardwareInterfaceType
            Dim Num As Short

            For Each device In InstrResources
                ' Keeps the form responsive while each resource is parsed.
                Application.DoEvents()
                ResourceManager.GetLocalManager().ParseResource(device, Port, Num)

                ' The first matching substring wins, so a resource lands in exactly one list.
                ' Selecting index 0 after each add keeps the first one found selected.
                If device.Contains("ASRL") Then
                    COMComboBox.Items.Add(device)
                    COMComboBox.Enabled = True
                    ComPortRadioButton.Enabled = True
                    COMComboBox.SelectedIndex = 0
                ElseIf device.Contains("TCPIP") Then
                    TCPIPComboBox.Items.Add(device)
                    TCPIPComboBox.Enabled = True
                    TCPIPRadioButton.Enabled = True
                    TCPIPComboBox.SelectedIndex = 0
                ElseIf device.Contains("USB") Then
                    USBComboBox.Items.Add(device)
                    USBComboBox.Enabled = True
                    USBRadioButton.Enabled = True
                    USBComboBox.SelectedIndex = 0
                ElseIf device.Contains("GPIB") Then
                    GPIBComboBox.Items.Add(device)
                    GPIBComboBox.Enabled = True
                    GPIBRadioButton.Enabled = True
                    GPIBComboBox.SelectedIndex = 0
                End If

            Next

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Error01", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try

        'Defalt the component.
        If ComPortRadioButton.Enabled Then
            ComPortRadioButton.Checked = True
            BauRateComboBox.Enabled = True
        ElseIf USBRadioButton.Enabled Then
            USBRadioButton.Checked = True
        ElseIf GPIBRadioButton.Enabled Then
            GPIBRadioButton.Checked = True
        ElseIf TCPIPRadioButton.Enabled Then
            TCPIPRadioButton.Checked = True
        Else
            WirelessRadioButton.Checked = True
        End If
        Return Nothing
    End Function

    Private Sub IP1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP1TextBox.TextChanged
        If IP1TextBox.Text <> "" Then
            ' The text is compared as a number, so only 1 to 223 are accepted as the first octet.
            ' Pasted text that is not a number is refused in the same way.
            If Not Double.TryParse(IP1TextBox.Text, 0) OrElse (IP1TextBox.Text <= 0 Or IP1TextBox.Text > 223) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 1 and 223", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP1TextBox.Text = 223
            End If

            ' Three digits complete an octet, so focus moves on to the next field.
            If (IP1TextBox.TextLength = 3) Then
                IP2TextBox.Focus()
            End If
        End If
    End Sub

End Class
