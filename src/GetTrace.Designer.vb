Partial Class GetTrace
	Inherits System.Windows.Forms.Form

    ' Panel2 y of the setting group while the connection groups above it are shown.
    Const SettingGroupLocation_Y As Integer = 204

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ConnectToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DisconnectToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RefreshToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PictureToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.RecordToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StopToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RunToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CSVToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveSettingToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RestoreSettingsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SettingEmailButton = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GetToolStrip = New System.Windows.Forms.ToolStrip
        Me.Label1 = New System.Windows.Forms.Label
        Me.RefValueLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ScaleLabel = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.AttLabel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DateLabel = New System.Windows.Forms.Label
        Me.TracePictureBox = New System.Windows.Forms.PictureBox
        Me.Rel1Label = New System.Windows.Forms.Label
        Me.Rel2Label = New System.Windows.Forms.Label
        Me.Rel3Label = New System.Windows.Forms.Label
        Me.Rel4Label = New System.Windows.Forms.Label
        Me.Rel5Label = New System.Windows.Forms.Label
        Me.Rel6Label = New System.Windows.Forms.Label
        Me.Rel7Label = New System.Windows.Forms.Label
        Me.Rel8Label = New System.Windows.Forms.Label
        Me.Rel9Label = New System.Windows.Forms.Label
        Me.Rel10Label = New System.Windows.Forms.Label
        Me.Rel11Label = New System.Windows.Forms.Label
        Me.Tra1StatPictureBox = New System.Windows.Forms.PictureBox
        Me.Tra2StatPictureBox = New System.Windows.Forms.PictureBox
        Me.Tra3StatPictureBox = New System.Windows.Forms.PictureBox
        Me.Tra4StatPictureBox = New System.Windows.Forms.PictureBox
        Me.Trace1PictureBox = New System.Windows.Forms.PictureBox
        Me.Trace2PictureBox = New System.Windows.Forms.PictureBox
        Me.Trace3PictureBox = New System.Windows.Forms.PictureBox
        Me.Trace4PictureBox = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.StartFreqLabel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.CenterFreqLabel = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.StopFreqLabel = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.SpanFreqLabel = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.RBWLabel = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.VBWLabel = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.SweepLabel = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Mkr1FreqLabel = New System.Windows.Forms.Label
        Me.Mkr1AmpLabel = New System.Windows.Forms.Label
        Me.DeltaMkr1FreqLabel = New System.Windows.Forms.Label
        Me.DeltaMkr1AmpLabel = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Mkr2FreqLabel = New System.Windows.Forms.Label
        Me.Mkr2AmpLabel = New System.Windows.Forms.Label
        Me.DeltaMkr2FreqLabel = New System.Windows.Forms.Label
        Me.DeltaMkr2AmpLabel = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Mkr3FreqLabel = New System.Windows.Forms.Label
        Me.Mkr3AmpLabel = New System.Windows.Forms.Label
        Me.DeltaMkr3FreqLabel = New System.Windows.Forms.Label
        Me.DeltaMkr3AmpLabel = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Mkr4FreqLabel = New System.Windows.Forms.Label
        Me.Mkr4AmpLabel = New System.Windows.Forms.Label
        Me.DeltaMkr4FreqLabel = New System.Windows.Forms.Label
        Me.DeltaMkr4AmpLabel = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Mkr5FreqLabel = New System.Windows.Forms.Label
        Me.Mkr5AmpLabel = New System.Windows.Forms.Label
        Me.DeltaMkr5FreqLabel = New System.Windows.Forms.Label
        Me.DeltaMkr5AmpLabel = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Mkr6FreqLabel = New System.Windows.Forms.Label
        Me.Mkr6AmpLabel = New System.Windows.Forms.Label
        Me.DeltaMkr6FreqLabel = New System.Windows.Forms.Label
        Me.DeltaMkr6AmpLabel = New System.Windows.Forms.Label
        Me.CapturingGroupBox = New System.Windows.Forms.GroupBox
        Me.SweepProgressBar = New System.Windows.Forms.ProgressBar
        Me.Mkr1PictureBox = New System.Windows.Forms.PictureBox
        Me.DMkr1PictureBox = New System.Windows.Forms.PictureBox
        Me.Mkr2PictureBox = New System.Windows.Forms.PictureBox
        Me.DMkr2PictureBox = New System.Windows.Forms.PictureBox
        Me.Mkr3PictureBox = New System.Windows.Forms.PictureBox
        Me.DMkr3PictureBox = New System.Windows.Forms.PictureBox
        Me.Mkr4PictureBox = New System.Windows.Forms.PictureBox
        Me.DMkr4PictureBox = New System.Windows.Forms.PictureBox
        Me.Mkr5PictureBox = New System.Windows.Forms.PictureBox
        Me.DMkr5PictureBox = New System.Windows.Forms.PictureBox
        Me.Mkr6PictureBox = New System.Windows.Forms.PictureBox
        Me.DMkr6PictureBox = New System.Windows.Forms.PictureBox
        Me.IntervalX1PictureBox = New System.Windows.Forms.PictureBox
        Me.IntervalX2PictureBox = New System.Windows.Forms.PictureBox
        Me.IntervalPinkPictureBox = New System.Windows.Forms.PictureBox
        Me.DevicenameGroupBox = New System.Windows.Forms.GroupBox
        Me.DeviceNameLabel = New System.Windows.Forms.Label
        Me.ConnectionPortGroupBox = New System.Windows.Forms.GroupBox
        Me.ComPortRadioButton = New System.Windows.Forms.RadioButton
        Me.USBRadioButton = New System.Windows.Forms.RadioButton
        Me.GPIBRadioButton = New System.Windows.Forms.RadioButton
        Me.TCPIPRadioButton = New System.Windows.Forms.RadioButton
        Me.COMComboBox = New System.Windows.Forms.ComboBox
        Me.USBComboBox = New System.Windows.Forms.ComboBox
        Me.GPIBComboBox = New System.Windows.Forms.ComboBox
        Me.TCPIPComboBox = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.BauRateComboBox = New System.Windows.Forms.ComboBox
        Me.WirelessGroupBox = New System.Windows.Forms.GroupBox
        Me.WirelessRadioButton = New System.Windows.Forms.RadioButton
        Me.IP1TextBox = New System.Windows.Forms.TextBox
        Me.IPPoint1Label = New System.Windows.Forms.Label
        Me.IP2TextBox = New System.Windows.Forms.TextBox
        Me.IPPoint2Label = New System.Windows.Forms.Label
        Me.IP3TextBox = New System.Windows.Forms.TextBox
        Me.IPPoint3Label = New System.Windows.Forms.Label
        Me.IP4TextBox = New System.Windows.Forms.TextBox
        Me.SettingGroupBox = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.StartFreqTextBox = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.StopFreqTextBox = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.CenterFreqTextBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.SpanTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.AmpTextBox = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.UnitComboBox = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.ScaleComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.RBWComboBox = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.VBWComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.SweepAutoRadioButton = New System.Windows.Forms.RadioButton
        Me.SweepManRadioButton = New System.Windows.Forms.RadioButton
        Me.SweepManTextBox = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.AvgOFFRadioButton = New System.Windows.Forms.RadioButton
        Me.AvgONRadioButton = New System.Windows.Forms.RadioButton
        Me.AvgONValueTextBox = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.AvgTypeComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Tra1CWRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra1MaxRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra1MinRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra1ViewRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra1BlankRadioButton = New System.Windows.Forms.RadioButton
        Me.Label43 = New System.Windows.Forms.Label
        Me.Trace1DetComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Tra2CWRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra2MaxRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra2MinRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra2ViewRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra2BlankRadioButton = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.Trace2DetComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Tra3CWRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra3MaxRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra3MinRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra3ViewRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra3BlankRadioButton = New System.Windows.Forms.RadioButton
        Me.Label45 = New System.Windows.Forms.Label
        Me.Trace3DetComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Tra4CWRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra4MaxRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra4MinRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra4ViewRadioButton = New System.Windows.Forms.RadioButton
        Me.Tra4BlankRadioButton = New System.Windows.Forms.RadioButton
        Me.Label47 = New System.Windows.Forms.Label
        Me.Trace4DetComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.MarkerUnitLabel = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Mkr1NorCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr1NorTextBox = New System.Windows.Forms.TextBox
        Me.Mkr1DeltaCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr1DeltaTextBox = New System.Windows.Forms.TextBox
        Me.Mkr1SpanTextBox = New System.Windows.Forms.TextBox
        Me.Mkr1CenterTextBox = New System.Windows.Forms.TextBox
        Me.Mkr1TacComboBox = New System.Windows.Forms.ComboBox
        Me.Mkr2NorCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr2NorTextBox = New System.Windows.Forms.TextBox
        Me.Mkr2DeltaCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr2DeltaTextBox = New System.Windows.Forms.TextBox
        Me.Mkr2SpanTextBox = New System.Windows.Forms.TextBox
        Me.Mkr2CenterTextBox = New System.Windows.Forms.TextBox
        Me.Mkr2TacComboBox = New System.Windows.Forms.ComboBox
        Me.Mkr3NorCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr3NorTextBox = New System.Windows.Forms.TextBox
        Me.Mkr3DeltaCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr3DeltaTextBox = New System.Windows.Forms.TextBox
        Me.Mkr3SpanTextBox = New System.Windows.Forms.TextBox
        Me.Mkr3CenterTextBox = New System.Windows.Forms.TextBox
        Me.Mkr3TacComboBox = New System.Windows.Forms.ComboBox
        Me.Mkr4NorCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr4NorTextBox = New System.Windows.Forms.TextBox
        Me.Mkr4DeltaCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr4DeltaTextBox = New System.Windows.Forms.TextBox
        Me.Mkr4SpanTextBox = New System.Windows.Forms.TextBox
        Me.Mkr4CenterTextBox = New System.Windows.Forms.TextBox
        Me.Mkr4TacComboBox = New System.Windows.Forms.ComboBox
        Me.Mkr5NorCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr5NorTextBox = New System.Windows.Forms.TextBox
        Me.Mkr5DeltaCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr5DeltaTextBox = New System.Windows.Forms.TextBox
        Me.Mkr5SpanTextBox = New System.Windows.Forms.TextBox
        Me.Mkr5CenterTextBox = New System.Windows.Forms.TextBox
        Me.Mkr5TacComboBox = New System.Windows.Forms.ComboBox
        Me.Mkr6NorCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr6NorTextBox = New System.Windows.Forms.TextBox
        Me.Mkr6DeltaCheckBox = New System.Windows.Forms.CheckBox
        Me.Mkr6DeltaTextBox = New System.Windows.Forms.TextBox
        Me.Mkr6SpanTextBox = New System.Windows.Forms.TextBox
        Me.Mkr6CenterTextBox = New System.Windows.Forms.TextBox
        Me.Mkr6TacComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.MkrToCenterButton = New System.Windows.Forms.Button
        Me.MkrToStartButton = New System.Windows.Forms.Button
        Me.MkrToStopButton = New System.Windows.Forms.Button
        Me.MkrToStepButton = New System.Windows.Forms.Button
        Me.MkrToAmpButton = New System.Windows.Forms.Button
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.SelectMkrComboBox = New System.Windows.Forms.ComboBox
        Me.PeakSearchButton = New System.Windows.Forms.Button
        Me.NextPeakButton = New System.Windows.Forms.Button
        Me.NextPeakLeftButton = New System.Windows.Forms.Button
        Me.NextPeakRightButton = New System.Windows.Forms.Button
        Me.MinSearchButton = New System.Windows.Forms.Button
        Me.PeakThresholdCheckBox = New System.Windows.Forms.CheckBox
        Me.PeakThresholdTextBox = New System.Windows.Forms.TextBox
        Me.PeakThresholdUnitLabel = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.PeakExcursionTextBox = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.PeakTrackCheckBox = New System.Windows.Forms.CheckBox
        Me.RecordingGroupBox = New System.Windows.Forms.GroupBox
        Me.LenDayNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label57 = New System.Windows.Forms.Label
        Me.LenHourNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label58 = New System.Windows.Forms.Label
        Me.LenMinuteNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label59 = New System.Windows.Forms.Label
        Me.LenSecondNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label60 = New System.Windows.Forms.Label
        Me.RecordingIntervalGroupBox = New System.Windows.Forms.GroupBox
        Me.IntervalMinuteNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.IntervalSecondNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label62 = New System.Windows.Forms.Label
        Me.LimitLineGroupBox = New System.Windows.Forms.GroupBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.LimitTraceSelectComboBox = New System.Windows.Forms.ComboBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.LimitTextBox = New System.Windows.Forms.TextBox
        Me.LimitLabel = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.ChannelPowerCheckBox = New System.Windows.Forms.CheckBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.ChannelBWTr1Label = New System.Windows.Forms.Label
        Me.ChPowerLabelTr1Label = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.ChannelBWTr2Label = New System.Windows.Forms.Label
        Me.ChPowerLabelTr2Label = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.ChannelBWTr3Label = New System.Windows.Forms.Label
        Me.ChPowerLabelTr3Label = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.ChannelBWTr4Label = New System.Windows.Forms.Label
        Me.ChPowerLabelTr4Label = New System.Windows.Forms.Label
        Me.PlayGroupBox = New System.Windows.Forms.GroupBox
        Me.PathGroupBox = New System.Windows.Forms.GroupBox
        Me.PathLabel = New System.Windows.Forms.Label
        Me.RunNowButton = New System.Windows.Forms.Button
        Me.PauseButton = New System.Windows.Forms.Button
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.PlayIntervalNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.PlayDateLabel = New System.Windows.Forms.Label
        Me.DateProgressBar = New System.Windows.Forms.ProgressBar
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.PlayMkr1FreqLabel = New System.Windows.Forms.Label
        Me.PlayMkr1AmpLabel = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.PlayMkr2FreqLabel = New System.Windows.Forms.Label
        Me.PlayMkr2AmpLabel = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.PlayMkr3FreqLabel = New System.Windows.Forms.Label
        Me.PlayMkr3AmpLabel = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.PlayMkr4FreqLabel = New System.Windows.Forms.Label
        Me.PlayMkr4AmpLabel = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.PlayMkr5FreqLabel = New System.Windows.Forms.Label
        Me.PlayMkr5AmpLabel = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.PlayMkr6FreqLabel = New System.Windows.Forms.Label
        Me.PlayMkr6AmpLabel = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.PlayDMkr1FreqLabel = New System.Windows.Forms.Label
        Me.PlayDMkr1AmpLabel = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.PlayDMkr2FreqLabel = New System.Windows.Forms.Label
        Me.PlayDMkr2AmpLabel = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.PlayDMkr3FreqLabel = New System.Windows.Forms.Label
        Me.PlayDMkr3AmpLabel = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.PlayDMkr4FreqLabel = New System.Windows.Forms.Label
        Me.PlayDMkr4AmpLabel = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.PlayDMkr5FreqLabel = New System.Windows.Forms.Label
        Me.PlayDMkr5AmpLabel = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.PlayDMkr6FreqLabel = New System.Windows.Forms.Label
        Me.PlayDMkr6AmpLabel = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.RecordTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SendEMailTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ImageSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.SettingSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.SettingOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.RecordSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.RecordOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.CSVSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'ConnectToolStripButton
        '
        Me.ConnectToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ConnectToolStripButton.Text = "Connect"
        Me.ConnectToolStripButton.Name = "ConnectToolStripButton"
        '
        'DisconnectToolStripButton
        '
        Me.DisconnectToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DisconnectToolStripButton.Text = "Disconnect"
        Me.DisconnectToolStripButton.Enabled = False
        Me.DisconnectToolStripButton.Name = "DisconnectToolStripButton"
        '
        'RefreshToolStripButton
        '
        Me.RefreshToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RefreshToolStripButton.Text = "Refresh"
        Me.RefreshToolStripButton.Name = "RefreshToolStripButton"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'PictureToolStripButton
        '
        Me.PictureToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PictureToolStripButton.Text = "Capture"
        Me.PictureToolStripButton.Name = "PictureToolStripButton"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Text = "Send && capture"
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'RecordToolStripButton
        '
        Me.RecordToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RecordToolStripButton.Text = "Record"
        Me.RecordToolStripButton.Name = "RecordToolStripButton"
        '
        'StopToolStripButton
        '
        Me.StopToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StopToolStripButton.Text = "Stop"
        Me.StopToolStripButton.Name = "StopToolStripButton"
        '
        'RunToolStripButton
        '
        Me.RunToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RunToolStripButton.Text = "Playback"
        Me.RunToolStripButton.Name = "RunToolStripButton"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Text = "Screenshot"
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'CSVToolStripButton
        '
        Me.CSVToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CSVToolStripButton.Text = "CSV"
        Me.CSVToolStripButton.Name = "CSVToolStripButton"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'SaveSettingToolStripButton
        '
        Me.SaveSettingToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveSettingToolStripButton.Text = "Save setting"
        Me.SaveSettingToolStripButton.Name = "SaveSettingToolStripButton"
        '
        'RestoreSettingsToolStripButton
        '
        Me.RestoreSettingsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RestoreSettingsToolStripButton.Text = "Restore setting"
        Me.RestoreSettingsToolStripButton.Name = "RestoreSettingsToolStripButton"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'SettingEmailButton
        '
        Me.SettingEmailButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SettingEmailButton.Text = "E-mail"
        Me.SettingEmailButton.Name = "SettingEmailButton"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PlayGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SettingGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WirelessGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ConnectionPortGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DevicenameGroupBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.IntervalPinkPictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.IntervalX2PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.IntervalX1PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr6PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr6PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr5PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr5PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr4PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr4PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr3PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr3PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr2PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr2PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DMkr1PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr1PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CapturingGroupBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr6AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr6FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr6AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr6FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr5AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr5FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr5AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr5FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr4AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr4FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr4AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr4FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label22)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr3AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr3FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr3AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr3FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr2AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr2FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr2AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr2FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr1AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DeltaMkr1FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr1AmpLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Mkr1FreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label19)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SweepLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.VBWLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBWLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SpanFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.StopFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CenterFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.StartFreqLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Trace4PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Trace3PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Trace2PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Trace1PictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Tra4StatPictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Tra3StatPictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Tra2StatPictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Tra1StatPictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel11Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel10Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel9Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel8Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel7Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel6Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel5Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel4Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel3Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel2Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Rel1Label)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TracePictureBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DateLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.AttLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ScaleLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RefValueLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Size = New System.Drawing.Size(1100, 700)
        Me.SplitContainer1.SplitterDistance = 700
        Me.SplitContainer1.TabIndex = 1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'GetToolStrip
        '
        Me.GetToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripButton, Me.DisconnectToolStripButton, Me.RefreshToolStripButton, Me.ToolStripSeparator1, Me.PictureToolStripButton, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.RecordToolStripButton, Me.StopToolStripButton, Me.RunToolStripButton, Me.ToolStripSeparator3, Me.SaveToolStripButton, Me.CSVToolStripButton, Me.ToolStripSeparator4, Me.SaveSettingToolStripButton, Me.RestoreSettingsToolStripButton, Me.ToolStripSeparator5, Me.SettingEmailButton})
        Me.GetToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.GetToolStrip.Size = New System.Drawing.Size(1100, 25)
        Me.GetToolStrip.TabIndex = 0
        Me.GetToolStrip.Name = "GetToolStrip"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 11)
        Me.Label1.Text = "Ref:"
        Me.Label1.Name = "Label1"
        '
        'RefValueLabel
        '
        Me.RefValueLabel.AutoSize = True
        Me.RefValueLabel.Location = New System.Drawing.Point(36, 11)
        Me.RefValueLabel.Text = "--"
        Me.RefValueLabel.Name = "RefValueLabel"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 11)
        Me.Label2.Text = "Scale:"
        Me.Label2.Name = "Label2"
        '
        'ScaleLabel
        '
        Me.ScaleLabel.AutoSize = True
        Me.ScaleLabel.Location = New System.Drawing.Point(176, 11)
        Me.ScaleLabel.Text = "--"
        Me.ScaleLabel.Name = "ScaleLabel"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(210, 11)
        Me.Label3.Text = "dB/div"
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(256, 11)
        Me.Label4.Text = "Att:"
        Me.Label4.Name = "Label4"
        '
        'AttLabel
        '
        Me.AttLabel.AutoSize = True
        Me.AttLabel.Location = New System.Drawing.Point(288, 11)
        Me.AttLabel.Text = "--"
        Me.AttLabel.Name = "AttLabel"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(322, 11)
        Me.Label5.Text = "dB"
        Me.Label5.Name = "Label5"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Location = New System.Drawing.Point(440, 11)
        Me.DateLabel.Text = "--"
        Me.DateLabel.Name = "DateLabel"
        '
        'TracePictureBox
        '
        Me.TracePictureBox.Location = New System.Drawing.Point(0, 30)
        Me.TracePictureBox.Size = New System.Drawing.Size(621, 471)
        Me.TracePictureBox.Image = My.Resources.MainPB
        Me.TracePictureBox.BackColor = System.Drawing.Color.Black
        Me.TracePictureBox.Name = "TracePictureBox"
        '
        'Rel1Label
        '
        Me.Rel1Label.AutoSize = True
        Me.Rel1Label.Location = New System.Drawing.Point(624, 34)
        Me.Rel1Label.Text = "--"
        Me.Rel1Label.Name = "Rel1Label"
        '
        'Rel2Label
        '
        Me.Rel2Label.AutoSize = True
        Me.Rel2Label.Location = New System.Drawing.Point(624, 79)
        Me.Rel2Label.Text = "--"
        Me.Rel2Label.Name = "Rel2Label"
        '
        'Rel3Label
        '
        Me.Rel3Label.AutoSize = True
        Me.Rel3Label.Location = New System.Drawing.Point(624, 124)
        Me.Rel3Label.Text = "--"
        Me.Rel3Label.Name = "Rel3Label"
        '
        'Rel4Label
        '
        Me.Rel4Label.AutoSize = True
        Me.Rel4Label.Location = New System.Drawing.Point(624, 169)
        Me.Rel4Label.Text = "--"
        Me.Rel4Label.Name = "Rel4Label"
        '
        'Rel5Label
        '
        Me.Rel5Label.AutoSize = True
        Me.Rel5Label.Location = New System.Drawing.Point(624, 214)
        Me.Rel5Label.Text = "--"
        Me.Rel5Label.Name = "Rel5Label"
        '
        'Rel6Label
        '
        Me.Rel6Label.AutoSize = True
        Me.Rel6Label.Location = New System.Drawing.Point(624, 259)
        Me.Rel6Label.Text = "--"
        Me.Rel6Label.Name = "Rel6Label"
        '
        'Rel7Label
        '
        Me.Rel7Label.AutoSize = True
        Me.Rel7Label.Location = New System.Drawing.Point(624, 304)
        Me.Rel7Label.Text = "--"
        Me.Rel7Label.Name = "Rel7Label"
        '
        'Rel8Label
        '
        Me.Rel8Label.AutoSize = True
        Me.Rel8Label.Location = New System.Drawing.Point(624, 349)
        Me.Rel8Label.Text = "--"
        Me.Rel8Label.Name = "Rel8Label"
        '
        'Rel9Label
        '
        Me.Rel9Label.AutoSize = True
        Me.Rel9Label.Location = New System.Drawing.Point(624, 394)
        Me.Rel9Label.Text = "--"
        Me.Rel9Label.Name = "Rel9Label"
        '
        'Rel10Label
        '
        Me.Rel10Label.AutoSize = True
        Me.Rel10Label.Location = New System.Drawing.Point(624, 439)
        Me.Rel10Label.Text = "--"
        Me.Rel10Label.Name = "Rel10Label"
        '
        'Rel11Label
        '
        Me.Rel11Label.AutoSize = True
        Me.Rel11Label.Location = New System.Drawing.Point(624, 484)
        Me.Rel11Label.Text = "--"
        Me.Rel11Label.Name = "Rel11Label"
        '
        'Tra1StatPictureBox
        '
        Me.Tra1StatPictureBox.Location = New System.Drawing.Point(672, 40)
        Me.Tra1StatPictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Tra1StatPictureBox.Name = "Tra1StatPictureBox"
        '
        'Tra2StatPictureBox
        '
        Me.Tra2StatPictureBox.Location = New System.Drawing.Point(672, 62)
        Me.Tra2StatPictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Tra2StatPictureBox.Name = "Tra2StatPictureBox"
        '
        'Tra3StatPictureBox
        '
        Me.Tra3StatPictureBox.Location = New System.Drawing.Point(672, 84)
        Me.Tra3StatPictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Tra3StatPictureBox.Name = "Tra3StatPictureBox"
        '
        'Tra4StatPictureBox
        '
        Me.Tra4StatPictureBox.Location = New System.Drawing.Point(672, 106)
        Me.Tra4StatPictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Tra4StatPictureBox.Name = "Tra4StatPictureBox"
        '
        'Trace1PictureBox
        '
        Me.Trace1PictureBox.Location = New System.Drawing.Point(672, 140)
        Me.Trace1PictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Trace1PictureBox.Name = "Trace1PictureBox"
        '
        'Trace2PictureBox
        '
        Me.Trace2PictureBox.Location = New System.Drawing.Point(672, 162)
        Me.Trace2PictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Trace2PictureBox.Name = "Trace2PictureBox"
        '
        'Trace3PictureBox
        '
        Me.Trace3PictureBox.Location = New System.Drawing.Point(672, 184)
        Me.Trace3PictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Trace3PictureBox.Name = "Trace3PictureBox"
        '
        'Trace4PictureBox
        '
        Me.Trace4PictureBox.Location = New System.Drawing.Point(672, 206)
        Me.Trace4PictureBox.Size = New System.Drawing.Size(16, 16)
        Me.Trace4PictureBox.Name = "Trace4PictureBox"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 509)
        Me.Label6.Text = "Start:"
        Me.Label6.Name = "Label6"
        '
        'StartFreqLabel
        '
        Me.StartFreqLabel.AutoSize = True
        Me.StartFreqLabel.Location = New System.Drawing.Point(50, 509)
        Me.StartFreqLabel.Text = "--"
        Me.StartFreqLabel.Name = "StartFreqLabel"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(144, 509)
        Me.Label7.Text = "Center:"
        Me.Label7.Name = "Label7"
        '
        'CenterFreqLabel
        '
        Me.CenterFreqLabel.AutoSize = True
        Me.CenterFreqLabel.Location = New System.Drawing.Point(197, 509)
        Me.CenterFreqLabel.Text = "--"
        Me.CenterFreqLabel.Name = "CenterFreqLabel"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(291, 509)
        Me.Label8.Text = "Stop:"
        Me.Label8.Name = "Label8"
        '
        'StopFreqLabel
        '
        Me.StopFreqLabel.AutoSize = True
        Me.StopFreqLabel.Location = New System.Drawing.Point(330, 509)
        Me.StopFreqLabel.Text = "--"
        Me.StopFreqLabel.Name = "StopFreqLabel"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(424, 509)
        Me.Label9.Text = "Span:"
        Me.Label9.Name = "Label9"
        '
        'SpanFreqLabel
        '
        Me.SpanFreqLabel.AutoSize = True
        Me.SpanFreqLabel.Location = New System.Drawing.Point(463, 509)
        Me.SpanFreqLabel.Text = "--"
        Me.SpanFreqLabel.Name = "SpanFreqLabel"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 531)
        Me.Label10.Text = "RBW:"
        Me.Label10.Name = "Label10"
        '
        'RBWLabel
        '
        Me.RBWLabel.AutoSize = True
        Me.RBWLabel.Location = New System.Drawing.Point(36, 531)
        Me.RBWLabel.Text = "--"
        Me.RBWLabel.Name = "RBWLabel"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(130, 531)
        Me.Label11.Text = "VBW:"
        Me.Label11.Name = "Label11"
        '
        'VBWLabel
        '
        Me.VBWLabel.AutoSize = True
        Me.VBWLabel.Location = New System.Drawing.Point(162, 531)
        Me.VBWLabel.Text = "--"
        Me.VBWLabel.Name = "VBWLabel"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(256, 531)
        Me.Label12.Text = "Sweep:"
        Me.Label12.Name = "Label12"
        '
        'SweepLabel
        '
        Me.SweepLabel.AutoSize = True
        Me.SweepLabel.Location = New System.Drawing.Point(302, 531)
        Me.SweepLabel.Text = "--"
        Me.SweepLabel.Name = "SweepLabel"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 555)
        Me.Label13.Text = "Marker"
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(50, 555)
        Me.Label14.Text = "Frequency"
        Me.Label14.Name = "Label14"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(117, 555)
        Me.Label16.Text = "Amplitude"
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(184, 555)
        Me.Label17.Text = "Delta frequency"
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(293, 555)
        Me.Label18.Text = "Delta amplitude"
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 573)
        Me.Label19.Text = "M1"
        Me.Label19.Name = "Label19"
        '
        'Mkr1FreqLabel
        '
        Me.Mkr1FreqLabel.AutoSize = True
        Me.Mkr1FreqLabel.Location = New System.Drawing.Point(22, 573)
        Me.Mkr1FreqLabel.Text = "--"
        Me.Mkr1FreqLabel.Name = "Mkr1FreqLabel"
        '
        'Mkr1AmpLabel
        '
        Me.Mkr1AmpLabel.AutoSize = True
        Me.Mkr1AmpLabel.Location = New System.Drawing.Point(141, 573)
        Me.Mkr1AmpLabel.Text = "--"
        Me.Mkr1AmpLabel.Name = "Mkr1AmpLabel"
        '
        'DeltaMkr1FreqLabel
        '
        Me.DeltaMkr1FreqLabel.AutoSize = True
        Me.DeltaMkr1FreqLabel.Location = New System.Drawing.Point(260, 573)
        Me.DeltaMkr1FreqLabel.Text = "--"
        Me.DeltaMkr1FreqLabel.Name = "DeltaMkr1FreqLabel"
        '
        'DeltaMkr1AmpLabel
        '
        Me.DeltaMkr1AmpLabel.AutoSize = True
        Me.DeltaMkr1AmpLabel.Location = New System.Drawing.Point(379, 573)
        Me.DeltaMkr1AmpLabel.Text = "--"
        Me.DeltaMkr1AmpLabel.Name = "DeltaMkr1AmpLabel"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 591)
        Me.Label20.Text = "M2"
        Me.Label20.Name = "Label20"
        '
        'Mkr2FreqLabel
        '
        Me.Mkr2FreqLabel.AutoSize = True
        Me.Mkr2FreqLabel.Location = New System.Drawing.Point(22, 591)
        Me.Mkr2FreqLabel.Text = "--"
        Me.Mkr2FreqLabel.Name = "Mkr2FreqLabel"
        '
        'Mkr2AmpLabel
        '
        Me.Mkr2AmpLabel.AutoSize = True
        Me.Mkr2AmpLabel.Location = New System.Drawing.Point(141, 591)
        Me.Mkr2AmpLabel.Text = "--"
        Me.Mkr2AmpLabel.Name = "Mkr2AmpLabel"
        '
        'DeltaMkr2FreqLabel
        '
        Me.DeltaMkr2FreqLabel.AutoSize = True
        Me.DeltaMkr2FreqLabel.Location = New System.Drawing.Point(260, 591)
        Me.DeltaMkr2FreqLabel.Text = "--"
        Me.DeltaMkr2FreqLabel.Name = "DeltaMkr2FreqLabel"
        '
        'DeltaMkr2AmpLabel
        '
        Me.DeltaMkr2AmpLabel.AutoSize = True
        Me.DeltaMkr2AmpLabel.Location = New System.Drawing.Point(379, 591)
        Me.DeltaMkr2AmpLabel.Text = "--"
        Me.DeltaMkr2AmpLabel.Name = "DeltaMkr2AmpLabel"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 609)
        Me.Label21.Text = "M3"
        Me.Label21.Name = "Label21"
        '
        'Mkr3FreqLabel
        '
        Me.Mkr3FreqLabel.AutoSize = True
        Me.Mkr3FreqLabel.Location = New System.Drawing.Point(22, 609)
        Me.Mkr3FreqLabel.Text = "--"
        Me.Mkr3FreqLabel.Name = "Mkr3FreqLabel"
        '
        'Mkr3AmpLabel
        '
        Me.Mkr3AmpLabel.AutoSize = True
        Me.Mkr3AmpLabel.Location = New System.Drawing.Point(141, 609)
        Me.Mkr3AmpLabel.Text = "--"
        Me.Mkr3AmpLabel.Name = "Mkr3AmpLabel"
        '
        'DeltaMkr3FreqLabel
        '
        Me.DeltaMkr3FreqLabel.AutoSize = True
        Me.DeltaMkr3FreqLabel.Location = New System.Drawing.Point(260, 609)
        Me.DeltaMkr3FreqLabel.Text = "--"
        Me.DeltaMkr3FreqLabel.Name = "DeltaMkr3FreqLabel"
        '
        'DeltaMkr3AmpLabel
        '
        Me.DeltaMkr3AmpLabel.AutoSize = True
        Me.DeltaMkr3AmpLabel.Location = New System.Drawing.Point(379, 609)
        Me.DeltaMkr3AmpLabel.Text = "--"
        Me.DeltaMkr3AmpLabel.Name = "DeltaMkr3AmpLabel"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 627)
        Me.Label22.Text = "M4"
        Me.Label22.Name = "Label22"
        '
        'Mkr4FreqLabel
        '
        Me.Mkr4FreqLabel.AutoSize = True
        Me.Mkr4FreqLabel.Location = New System.Drawing.Point(22, 627)
        Me.Mkr4FreqLabel.Text = "--"
        Me.Mkr4FreqLabel.Name = "Mkr4FreqLabel"
        '
        'Mkr4AmpLabel
        '
        Me.Mkr4AmpLabel.AutoSize = True
        Me.Mkr4AmpLabel.Location = New System.Drawing.Point(141, 627)
        Me.Mkr4AmpLabel.Text = "--"
        Me.Mkr4AmpLabel.Name = "Mkr4AmpLabel"
        '
        'DeltaMkr4FreqLabel
        '
        Me.DeltaMkr4FreqLabel.AutoSize = True
        Me.DeltaMkr4FreqLabel.Location = New System.Drawing.Point(260, 627)
        Me.DeltaMkr4FreqLabel.Text = "--"
        Me.DeltaMkr4FreqLabel.Name = "DeltaMkr4FreqLabel"
        '
        'DeltaMkr4AmpLabel
        '
        Me.DeltaMkr4AmpLabel.AutoSize = True
        Me.DeltaMkr4AmpLabel.Location = New System.Drawing.Point(379, 627)
        Me.DeltaMkr4AmpLabel.Text = "--"
        Me.DeltaMkr4AmpLabel.Name = "DeltaMkr4AmpLabel"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 645)
        Me.Label23.Text = "M5"
        Me.Label23.Name = "Label23"
        '
        'Mkr5FreqLabel
        '
        Me.Mkr5FreqLabel.AutoSize = True
        Me.Mkr5FreqLabel.Location = New System.Drawing.Point(22, 645)
        Me.Mkr5FreqLabel.Text = "--"
        Me.Mkr5FreqLabel.Name = "Mkr5FreqLabel"
        '
        'Mkr5AmpLabel
        '
        Me.Mkr5AmpLabel.AutoSize = True
        Me.Mkr5AmpLabel.Location = New System.Drawing.Point(141, 645)
        Me.Mkr5AmpLabel.Text = "--"
        Me.Mkr5AmpLabel.Name = "Mkr5AmpLabel"
        '
        'DeltaMkr5FreqLabel
        '
        Me.DeltaMkr5FreqLabel.AutoSize = True
        Me.DeltaMkr5FreqLabel.Location = New System.Drawing.Point(260, 645)
        Me.DeltaMkr5FreqLabel.Text = "--"
        Me.DeltaMkr5FreqLabel.Name = "DeltaMkr5FreqLabel"
        '
        'DeltaMkr5AmpLabel
        '
        Me.DeltaMkr5AmpLabel.AutoSize = True
        Me.DeltaMkr5AmpLabel.Location = New System.Drawing.Point(379, 645)
        Me.DeltaMkr5AmpLabel.Text = "--"
        Me.DeltaMkr5AmpLabel.Name = "DeltaMkr5AmpLabel"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 663)
        Me.Label24.Text = "M6"
        Me.Label24.Name = "Label24"
        '
        'Mkr6FreqLabel
        '
        Me.Mkr6FreqLabel.AutoSize = True
        Me.Mkr6FreqLabel.Location = New System.Drawing.Point(22, 663)
        Me.Mkr6FreqLabel.Text = "--"
        Me.Mkr6FreqLabel.Name = "Mkr6FreqLabel"
        '
        'Mkr6AmpLabel
        '
        Me.Mkr6AmpLabel.AutoSize = True
        Me.Mkr6AmpLabel.Location = New System.Drawing.Point(141, 663)
        Me.Mkr6AmpLabel.Text = "--"
        Me.Mkr6AmpLabel.Name = "Mkr6AmpLabel"
        '
        'DeltaMkr6FreqLabel
        '
        Me.DeltaMkr6FreqLabel.AutoSize = True
        Me.DeltaMkr6FreqLabel.Location = New System.Drawing.Point(260, 663)
        Me.DeltaMkr6FreqLabel.Text = "--"
        Me.DeltaMkr6FreqLabel.Name = "DeltaMkr6FreqLabel"
        '
        'DeltaMkr6AmpLabel
        '
        Me.DeltaMkr6AmpLabel.AutoSize = True
        Me.DeltaMkr6AmpLabel.Location = New System.Drawing.Point(379, 663)
        Me.DeltaMkr6AmpLabel.Text = "--"
        Me.DeltaMkr6AmpLabel.Name = "DeltaMkr6AmpLabel"
        '
        'CapturingGroupBox
        '
        Me.CapturingGroupBox.Controls.Add(Me.SweepProgressBar)
        Me.CapturingGroupBox.Location = New System.Drawing.Point(200, 200)
        Me.CapturingGroupBox.Size = New System.Drawing.Size(240, 60)
        Me.CapturingGroupBox.TabIndex = 0
        Me.CapturingGroupBox.Text = "Capturing"
        Me.CapturingGroupBox.Visible = False
        Me.CapturingGroupBox.Name = "CapturingGroupBox"
        '
        'SweepProgressBar
        '
        Me.SweepProgressBar.Location = New System.Drawing.Point(20, 28)
        Me.SweepProgressBar.Size = New System.Drawing.Size(200, 15)
        Me.SweepProgressBar.Name = "SweepProgressBar"
        '
        'Mkr1PictureBox
        '
        Me.Mkr1PictureBox.Location = New System.Drawing.Point(640, 320)
        Me.Mkr1PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.Mkr1PictureBox.Image = My.Resources.MarkerPoint
        Me.Mkr1PictureBox.Visible = False
        Me.Mkr1PictureBox.Name = "Mkr1PictureBox"
        '
        'DMkr1PictureBox
        '
        Me.DMkr1PictureBox.Location = New System.Drawing.Point(660, 320)
        Me.DMkr1PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.DMkr1PictureBox.Image = My.Resources.DeltaMarkerPoint
        Me.DMkr1PictureBox.Visible = False
        Me.DMkr1PictureBox.Name = "DMkr1PictureBox"
        '
        'Mkr2PictureBox
        '
        Me.Mkr2PictureBox.Location = New System.Drawing.Point(640, 340)
        Me.Mkr2PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.Mkr2PictureBox.Image = My.Resources.MarkerPoint
        Me.Mkr2PictureBox.Visible = False
        Me.Mkr2PictureBox.Name = "Mkr2PictureBox"
        '
        'DMkr2PictureBox
        '
        Me.DMkr2PictureBox.Location = New System.Drawing.Point(660, 340)
        Me.DMkr2PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.DMkr2PictureBox.Image = My.Resources.DeltaMarkerPoint
        Me.DMkr2PictureBox.Visible = False
        Me.DMkr2PictureBox.Name = "DMkr2PictureBox"
        '
        'Mkr3PictureBox
        '
        Me.Mkr3PictureBox.Location = New System.Drawing.Point(640, 360)
        Me.Mkr3PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.Mkr3PictureBox.Image = My.Resources.MarkerPoint
        Me.Mkr3PictureBox.Visible = False
        Me.Mkr3PictureBox.Name = "Mkr3PictureBox"
        '
        'DMkr3PictureBox
        '
        Me.DMkr3PictureBox.Location = New System.Drawing.Point(660, 360)
        Me.DMkr3PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.DMkr3PictureBox.Image = My.Resources.DeltaMarkerPoint
        Me.DMkr3PictureBox.Visible = False
        Me.DMkr3PictureBox.Name = "DMkr3PictureBox"
        '
        'Mkr4PictureBox
        '
        Me.Mkr4PictureBox.Location = New System.Drawing.Point(640, 380)
        Me.Mkr4PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.Mkr4PictureBox.Image = My.Resources.MarkerPoint
        Me.Mkr4PictureBox.Visible = False
        Me.Mkr4PictureBox.Name = "Mkr4PictureBox"
        '
        'DMkr4PictureBox
        '
        Me.DMkr4PictureBox.Location = New System.Drawing.Point(660, 380)
        Me.DMkr4PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.DMkr4PictureBox.Image = My.Resources.DeltaMarkerPoint
        Me.DMkr4PictureBox.Visible = False
        Me.DMkr4PictureBox.Name = "DMkr4PictureBox"
        '
        'Mkr5PictureBox
        '
        Me.Mkr5PictureBox.Location = New System.Drawing.Point(640, 400)
        Me.Mkr5PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.Mkr5PictureBox.Image = My.Resources.MarkerPoint
        Me.Mkr5PictureBox.Visible = False
        Me.Mkr5PictureBox.Name = "Mkr5PictureBox"
        '
        'DMkr5PictureBox
        '
        Me.DMkr5PictureBox.Location = New System.Drawing.Point(660, 400)
        Me.DMkr5PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.DMkr5PictureBox.Image = My.Resources.DeltaMarkerPoint
        Me.DMkr5PictureBox.Visible = False
        Me.DMkr5PictureBox.Name = "DMkr5PictureBox"
        '
        'Mkr6PictureBox
        '
        Me.Mkr6PictureBox.Location = New System.Drawing.Point(640, 420)
        Me.Mkr6PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.Mkr6PictureBox.Image = My.Resources.MarkerPoint
        Me.Mkr6PictureBox.Visible = False
        Me.Mkr6PictureBox.Name = "Mkr6PictureBox"
        '
        'DMkr6PictureBox
        '
        Me.DMkr6PictureBox.Location = New System.Drawing.Point(660, 420)
        Me.DMkr6PictureBox.Size = New System.Drawing.Size(18, 18)
        Me.DMkr6PictureBox.Image = My.Resources.DeltaMarkerPoint
        Me.DMkr6PictureBox.Visible = False
        Me.DMkr6PictureBox.Name = "DMkr6PictureBox"
        '
        'IntervalX1PictureBox
        '
        Me.IntervalX1PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.IntervalX1PictureBox.Size = New System.Drawing.Size(3, 471)
        Me.IntervalX1PictureBox.Image = New System.Drawing.Bitmap(3, 471)
        Me.IntervalX1PictureBox.BackColor = System.Drawing.Color.Red
        Me.IntervalX1PictureBox.Visible = False
        Me.IntervalX1PictureBox.Name = "IntervalX1PictureBox"
        '
        'IntervalX2PictureBox
        '
        Me.IntervalX2PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.IntervalX2PictureBox.Size = New System.Drawing.Size(3, 471)
        Me.IntervalX2PictureBox.Image = New System.Drawing.Bitmap(3, 471)
        Me.IntervalX2PictureBox.BackColor = System.Drawing.Color.Red
        Me.IntervalX2PictureBox.Visible = False
        Me.IntervalX2PictureBox.Name = "IntervalX2PictureBox"
        '
        'IntervalPinkPictureBox
        '
        Me.IntervalPinkPictureBox.Location = New System.Drawing.Point(10, 10)
        Me.IntervalPinkPictureBox.Size = New System.Drawing.Size(600, 451)
        Me.IntervalPinkPictureBox.Image = New System.Drawing.Bitmap(600, 451)
        Me.IntervalPinkPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IntervalPinkPictureBox.Visible = False
        Me.IntervalPinkPictureBox.Name = "IntervalPinkPictureBox"
        '
        'DevicenameGroupBox
        '
        Me.DevicenameGroupBox.Controls.Add(Me.DeviceNameLabel)
        Me.DevicenameGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.DevicenameGroupBox.Size = New System.Drawing.Size(390, 42)
        Me.DevicenameGroupBox.TabIndex = 1
        Me.DevicenameGroupBox.Text = "Device"
        Me.DevicenameGroupBox.Name = "DevicenameGroupBox"
        '
        'DeviceNameLabel
        '
        Me.DeviceNameLabel.AutoSize = True
        Me.DeviceNameLabel.Location = New System.Drawing.Point(6, 21)
        Me.DeviceNameLabel.Text = "--"
        Me.DeviceNameLabel.Name = "DeviceNameLabel"
        '
        'ConnectionPortGroupBox
        '
        Me.ConnectionPortGroupBox.Controls.Add(Me.ComPortRadioButton)
        Me.ConnectionPortGroupBox.Controls.Add(Me.USBRadioButton)
        Me.ConnectionPortGroupBox.Controls.Add(Me.GPIBRadioButton)
        Me.ConnectionPortGroupBox.Controls.Add(Me.TCPIPRadioButton)
        Me.ConnectionPortGroupBox.Controls.Add(Me.COMComboBox)
        Me.ConnectionPortGroupBox.Controls.Add(Me.USBComboBox)
        Me.ConnectionPortGroupBox.Controls.Add(Me.GPIBComboBox)
        Me.ConnectionPortGroupBox.Controls.Add(Me.TCPIPComboBox)
        Me.ConnectionPortGroupBox.Controls.Add(Me.Label25)
        Me.ConnectionPortGroupBox.Controls.Add(Me.BauRateComboBox)
        Me.ConnectionPortGroupBox.Location = New System.Drawing.Point(3, 48)
        Me.ConnectionPortGroupBox.Size = New System.Drawing.Size(390, 100)
        Me.ConnectionPortGroupBox.TabIndex = 2
        Me.ConnectionPortGroupBox.Text = "Connection port"
        Me.ConnectionPortGroupBox.Name = "ConnectionPortGroupBox"
        '
        'ComPortRadioButton
        '
        Me.ComPortRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.ComPortRadioButton.Size = New System.Drawing.Size(60, 17)
        Me.ComPortRadioButton.TabIndex = 0
        Me.ComPortRadioButton.Text = "COM"
        Me.ComPortRadioButton.Name = "ComPortRadioButton"
        '
        'USBRadioButton
        '
        Me.USBRadioButton.Location = New System.Drawing.Point(70, 20)
        Me.USBRadioButton.Size = New System.Drawing.Size(60, 17)
        Me.USBRadioButton.TabIndex = 1
        Me.USBRadioButton.Text = "USB"
        Me.USBRadioButton.Name = "USBRadioButton"
        '
        'GPIBRadioButton
        '
        Me.GPIBRadioButton.Location = New System.Drawing.Point(134, 20)
        Me.GPIBRadioButton.Size = New System.Drawing.Size(60, 17)
        Me.GPIBRadioButton.TabIndex = 2
        Me.GPIBRadioButton.Text = "GPIB"
        Me.GPIBRadioButton.Name = "GPIBRadioButton"
        '
        'TCPIPRadioButton
        '
        Me.TCPIPRadioButton.Location = New System.Drawing.Point(198, 20)
        Me.TCPIPRadioButton.Size = New System.Drawing.Size(70, 17)
        Me.TCPIPRadioButton.TabIndex = 3
        Me.TCPIPRadioButton.Text = "TCP/IP"
        Me.TCPIPRadioButton.Name = "TCPIPRadioButton"
        '
        'COMComboBox
        '
        Me.COMComboBox.Location = New System.Drawing.Point(6, 44)
        Me.COMComboBox.Size = New System.Drawing.Size(370, 20)
        Me.COMComboBox.TabIndex = 4
        Me.COMComboBox.Name = "COMComboBox"
        '
        'USBComboBox
        '
        Me.USBComboBox.Location = New System.Drawing.Point(6, 44)
        Me.USBComboBox.Size = New System.Drawing.Size(370, 20)
        Me.USBComboBox.TabIndex = 5
        Me.USBComboBox.Name = "USBComboBox"
        '
        'GPIBComboBox
        '
        Me.GPIBComboBox.Location = New System.Drawing.Point(6, 44)
        Me.GPIBComboBox.Size = New System.Drawing.Size(370, 20)
        Me.GPIBComboBox.TabIndex = 6
        Me.GPIBComboBox.Name = "GPIBComboBox"
        '
        'TCPIPComboBox
        '
        Me.TCPIPComboBox.Location = New System.Drawing.Point(6, 44)
        Me.TCPIPComboBox.Size = New System.Drawing.Size(370, 20)
        Me.TCPIPComboBox.TabIndex = 7
        Me.TCPIPComboBox.Name = "TCPIPComboBox"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 73)
        Me.Label25.Text = "Baud rate"
        Me.Label25.Name = "Label25"
        '
        'BauRateComboBox
        '
        Me.BauRateComboBox.Location = New System.Drawing.Point(73, 70)
        Me.BauRateComboBox.Size = New System.Drawing.Size(80, 20)
        Me.BauRateComboBox.TabIndex = 8
        Me.BauRateComboBox.Items.AddRange(New Object() {"300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.BauRateComboBox.Text = "9600"
        Me.BauRateComboBox.Name = "BauRateComboBox"
        '
        'WirelessGroupBox
        '
        Me.WirelessGroupBox.Controls.Add(Me.WirelessRadioButton)
        Me.WirelessGroupBox.Controls.Add(Me.IP1TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint1Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP2TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint2Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP3TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint3Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP4TextBox)
        Me.WirelessGroupBox.Location = New System.Drawing.Point(3, 151)
        Me.WirelessGroupBox.Size = New System.Drawing.Size(390, 50)
        Me.WirelessGroupBox.TabIndex = 3
        Me.WirelessGroupBox.Text = "Wireless"
        Me.WirelessGroupBox.Name = "WirelessGroupBox"
        '
        'WirelessRadioButton
        '
        Me.WirelessRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.WirelessRadioButton.Size = New System.Drawing.Size(80, 17)
        Me.WirelessRadioButton.TabIndex = 0
        Me.WirelessRadioButton.Text = "Wireless"
        Me.WirelessRadioButton.Name = "WirelessRadioButton"
        '
        'IP1TextBox
        '
        Me.IP1TextBox.Location = New System.Drawing.Point(90, 18)
        Me.IP1TextBox.Size = New System.Drawing.Size(36, 21)
        Me.IP1TextBox.TabIndex = 1
        Me.IP1TextBox.MaxLength = 3
        Me.IP1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP1TextBox.Name = "IP1TextBox"
        '
        'IPPoint1Label
        '
        Me.IPPoint1Label.AutoSize = True
        Me.IPPoint1Label.Location = New System.Drawing.Point(130, 21)
        Me.IPPoint1Label.Text = "."
        Me.IPPoint1Label.Name = "IPPoint1Label"
        '
        'IP2TextBox
        '
        Me.IP2TextBox.Location = New System.Drawing.Point(140, 18)
        Me.IP2TextBox.Size = New System.Drawing.Size(36, 21)
        Me.IP2TextBox.TabIndex = 2
        Me.IP2TextBox.MaxLength = 3
        Me.IP2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP2TextBox.Name = "IP2TextBox"
        '
        'IPPoint2Label
        '
        Me.IPPoint2Label.AutoSize = True
        Me.IPPoint2Label.Location = New System.Drawing.Point(180, 21)
        Me.IPPoint2Label.Text = "."
        Me.IPPoint2Label.Name = "IPPoint2Label"
        '
        'IP3TextBox
        '
        Me.IP3TextBox.Location = New System.Drawing.Point(190, 18)
        Me.IP3TextBox.Size = New System.Drawing.Size(36, 21)
        Me.IP3TextBox.TabIndex = 3
        Me.IP3TextBox.MaxLength = 3
        Me.IP3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP3TextBox.Name = "IP3TextBox"
        '
        'IPPoint3Label
        '
        Me.IPPoint3Label.AutoSize = True
        Me.IPPoint3Label.Location = New System.Drawing.Point(230, 21)
        Me.IPPoint3Label.Text = "."
        Me.IPPoint3Label.Name = "IPPoint3Label"
        '
        'IP4TextBox
        '
        Me.IP4TextBox.Location = New System.Drawing.Point(240, 18)
        Me.IP4TextBox.Size = New System.Drawing.Size(36, 21)
        Me.IP4TextBox.TabIndex = 4
        Me.IP4TextBox.MaxLength = 3
        Me.IP4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Ipaddr4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IP4TextBox.Name = "IP4TextBox"
        '
        'SettingGroupBox
        '
        Me.SettingGroupBox.Controls.Add(Me.TabControl1)
        Me.SettingGroupBox.Location = New System.Drawing.Point(3, 204)
        Me.SettingGroupBox.Size = New System.Drawing.Size(390, 486)
        Me.SettingGroupBox.TabIndex = 4
        Me.SettingGroupBox.Text = "Setting"
        Me.SettingGroupBox.Name = "SettingGroupBox"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(6, 18)
        Me.TabControl1.Size = New System.Drawing.Size(378, 462)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Size = New System.Drawing.Size(370, 436)
        Me.TabPage1.Text = "Freq/Amp"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Name = "TabPage1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Size = New System.Drawing.Size(370, 436)
        Me.TabPage2.Text = "Trace"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Name = "TabPage2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Size = New System.Drawing.Size(370, 436)
        Me.TabPage3.Text = "Marker"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Name = "TabPage3"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.RecordingGroupBox)
        Me.TabPage4.Controls.Add(Me.RecordingIntervalGroupBox)
        Me.TabPage4.Controls.Add(Me.LimitLineGroupBox)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Size = New System.Drawing.Size(370, 436)
        Me.TabPage4.Text = "Record"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Name = "TabPage4"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox22)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Size = New System.Drawing.Size(370, 436)
        Me.TabPage5.Text = "Channel power"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TabPage5.Name = "TabPage5"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.StartFreqTextBox)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.StopFreqTextBox)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.CenterFreqTextBox)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.SpanTextBox)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(356, 76)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Frequency (MHz)"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 21)
        Me.Label26.Text = "Start"
        Me.Label26.Name = "Label26"
        '
        'StartFreqTextBox
        '
        Me.StartFreqTextBox.Location = New System.Drawing.Point(45, 18)
        Me.StartFreqTextBox.Size = New System.Drawing.Size(90, 21)
        Me.StartFreqTextBox.TabIndex = 0
        Me.StartFreqTextBox.Text = "0"
        Me.StartFreqTextBox.Name = "StartFreqTextBox"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(139, 21)
        Me.Label27.Text = "Stop"
        Me.Label27.Name = "Label27"
        '
        'StopFreqTextBox
        '
        Me.StopFreqTextBox.Location = New System.Drawing.Point(171, 18)
        Me.StopFreqTextBox.Size = New System.Drawing.Size(90, 21)
        Me.StopFreqTextBox.TabIndex = 1
        Me.StopFreqTextBox.Text = "3000"
        Me.StopFreqTextBox.Name = "StopFreqTextBox"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 47)
        Me.Label28.Text = "Center"
        Me.Label28.Name = "Label28"
        '
        'CenterFreqTextBox
        '
        Me.CenterFreqTextBox.Location = New System.Drawing.Point(52, 44)
        Me.CenterFreqTextBox.Size = New System.Drawing.Size(90, 21)
        Me.CenterFreqTextBox.TabIndex = 2
        Me.CenterFreqTextBox.Text = "1500"
        Me.CenterFreqTextBox.Name = "CenterFreqTextBox"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(146, 47)
        Me.Label29.Text = "Span"
        Me.Label29.Name = "Label29"
        '
        'SpanTextBox
        '
        Me.SpanTextBox.Location = New System.Drawing.Point(178, 44)
        Me.SpanTextBox.Size = New System.Drawing.Size(90, 21)
        Me.SpanTextBox.TabIndex = 3
        Me.SpanTextBox.Text = "3000"
        Me.SpanTextBox.Name = "SpanTextBox"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.AmpTextBox)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.UnitComboBox)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.ScaleComboBox)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 86)
        Me.GroupBox3.Size = New System.Drawing.Size(356, 76)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "Amplitude"
        Me.GroupBox3.Name = "GroupBox3"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 21)
        Me.Label30.Text = "Ref level"
        Me.Label30.Name = "Label30"
        '
        'AmpTextBox
        '
        Me.AmpTextBox.Location = New System.Drawing.Point(73, 18)
        Me.AmpTextBox.Size = New System.Drawing.Size(70, 21)
        Me.AmpTextBox.TabIndex = 0
        Me.AmpTextBox.Text = "0"
        Me.AmpTextBox.Name = "AmpTextBox"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(147, 21)
        Me.Label32.Text = "Unit"
        Me.Label32.Name = "Label32"
        '
        'UnitComboBox
        '
        Me.UnitComboBox.Location = New System.Drawing.Point(179, 18)
        Me.UnitComboBox.Size = New System.Drawing.Size(80, 20)
        Me.UnitComboBox.TabIndex = 1
        Me.UnitComboBox.Items.AddRange(New Object() {"dBm", "dBmV", "dBuV", "Watts", "Volts"})
        Me.UnitComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gettraceunit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UnitComboBox.Name = "UnitComboBox"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 47)
        Me.Label34.Text = "Scale (dB/div)"
        Me.Label34.Name = "Label34"
        '
        'ScaleComboBox
        '
        Me.ScaleComboBox.Location = New System.Drawing.Point(108, 44)
        Me.ScaleComboBox.Size = New System.Drawing.Size(60, 20)
        Me.ScaleComboBox.TabIndex = 2
        Me.ScaleComboBox.Items.AddRange(New Object() {"10", "5", "2", "1"})
        Me.ScaleComboBox.Text = "10"
        Me.ScaleComboBox.Name = "ScaleComboBox"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.RBWComboBox)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.VBWComboBox)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 166)
        Me.GroupBox4.Size = New System.Drawing.Size(356, 50)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.Text = "Bandwidth"
        Me.GroupBox4.Name = "GroupBox4"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 21)
        Me.Label36.Text = "RBW"
        Me.Label36.Name = "Label36"
        '
        'RBWComboBox
        '
        Me.RBWComboBox.Location = New System.Drawing.Point(31, 18)
        Me.RBWComboBox.Size = New System.Drawing.Size(90, 20)
        Me.RBWComboBox.TabIndex = 0
        Me.RBWComboBox.Items.AddRange(New Object() {"Auto", "1MHz", "300kHz", "100kHz", "120kHz*", "30kHz", "10kHz", "9kHz*", "3kHz", "1kHz", "300Hz", "200Hz*", "100Hz", "30Hz", "10Hz", "3Hz", "1Hz"})
        Me.RBWComboBox.Text = "Auto"
        Me.RBWComboBox.Name = "RBWComboBox"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(125, 21)
        Me.Label37.Text = "VBW"
        Me.Label37.Name = "Label37"
        '
        'VBWComboBox
        '
        Me.VBWComboBox.Location = New System.Drawing.Point(150, 18)
        Me.VBWComboBox.Size = New System.Drawing.Size(90, 20)
        Me.VBWComboBox.TabIndex = 1
        Me.VBWComboBox.Items.AddRange(New Object() {"Auto", "1MHz", "300kHz", "100kHz", "30kHz", "10kHz", "3kHz", "1kHz", "300Hz", "100Hz", "30Hz", "10Hz", "3Hz", "1Hz"})
        Me.VBWComboBox.Text = "Auto"
        Me.VBWComboBox.Name = "VBWComboBox"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.SweepAutoRadioButton)
        Me.GroupBox5.Controls.Add(Me.SweepManRadioButton)
        Me.GroupBox5.Controls.Add(Me.SweepManTextBox)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 220)
        Me.GroupBox5.Size = New System.Drawing.Size(356, 50)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "Sweep time"
        Me.GroupBox5.Name = "GroupBox5"
        '
        'SweepAutoRadioButton
        '
        Me.SweepAutoRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.SweepAutoRadioButton.Size = New System.Drawing.Size(60, 17)
        Me.SweepAutoRadioButton.TabIndex = 0
        Me.SweepAutoRadioButton.Text = "Auto"
        Me.SweepAutoRadioButton.Checked = True
        Me.SweepAutoRadioButton.Name = "SweepAutoRadioButton"
        '
        'SweepManRadioButton
        '
        Me.SweepManRadioButton.Location = New System.Drawing.Point(70, 20)
        Me.SweepManRadioButton.Size = New System.Drawing.Size(70, 17)
        Me.SweepManRadioButton.TabIndex = 1
        Me.SweepManRadioButton.Text = "Manual"
        Me.SweepManRadioButton.Name = "SweepManRadioButton"
        '
        'SweepManTextBox
        '
        Me.SweepManTextBox.Location = New System.Drawing.Point(144, 18)
        Me.SweepManTextBox.Size = New System.Drawing.Size(70, 21)
        Me.SweepManTextBox.TabIndex = 2
        Me.SweepManTextBox.Enabled = False
        Me.SweepManTextBox.Text = "100"
        Me.SweepManTextBox.Name = "SweepManTextBox"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(218, 21)
        Me.Label39.Text = "ms"
        Me.Label39.Name = "Label39"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.AvgOFFRadioButton)
        Me.GroupBox6.Controls.Add(Me.AvgONRadioButton)
        Me.GroupBox6.Controls.Add(Me.AvgONValueTextBox)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.AvgTypeComboBox)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 274)
        Me.GroupBox6.Size = New System.Drawing.Size(356, 76)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.Text = "Average"
        Me.GroupBox6.Name = "GroupBox6"
        '
        'AvgOFFRadioButton
        '
        Me.AvgOFFRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.AvgOFFRadioButton.Size = New System.Drawing.Size(50, 17)
        Me.AvgOFFRadioButton.TabIndex = 0
        Me.AvgOFFRadioButton.Text = "Off"
        Me.AvgOFFRadioButton.Checked = True
        Me.AvgOFFRadioButton.Name = "AvgOFFRadioButton"
        '
        'AvgONRadioButton
        '
        Me.AvgONRadioButton.Location = New System.Drawing.Point(60, 20)
        Me.AvgONRadioButton.Size = New System.Drawing.Size(50, 17)
        Me.AvgONRadioButton.TabIndex = 1
        Me.AvgONRadioButton.Text = "On"
        Me.AvgONRadioButton.Name = "AvgONRadioButton"
        '
        'AvgONValueTextBox
        '
        Me.AvgONValueTextBox.Location = New System.Drawing.Point(114, 18)
        Me.AvgONValueTextBox.Size = New System.Drawing.Size(50, 21)
        Me.AvgONValueTextBox.TabIndex = 2
        Me.AvgONValueTextBox.Enabled = False
        Me.AvgONValueTextBox.Text = "4"
        Me.AvgONValueTextBox.Name = "AvgONValueTextBox"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(168, 21)
        Me.Label40.Text = "(4..200)"
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 47)
        Me.Label41.Text = "Type"
        Me.Label41.Name = "Label41"
        '
        'AvgTypeComboBox
        '
        Me.AvgTypeComboBox.Location = New System.Drawing.Point(38, 44)
        Me.AvgTypeComboBox.Size = New System.Drawing.Size(120, 20)
        Me.AvgTypeComboBox.TabIndex = 3
        Me.AvgTypeComboBox.Items.AddRange(New Object() {"LOG Power", "Volt Average", "Power Average"})
        Me.AvgTypeComboBox.Text = "LOG Power"
        Me.AvgTypeComboBox.Name = "AvgTypeComboBox"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Tra1CWRadioButton)
        Me.GroupBox8.Controls.Add(Me.Tra1MaxRadioButton)
        Me.GroupBox8.Controls.Add(Me.Tra1MinRadioButton)
        Me.GroupBox8.Controls.Add(Me.Tra1ViewRadioButton)
        Me.GroupBox8.Controls.Add(Me.Tra1BlankRadioButton)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.Trace1DetComboBox)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox8.Size = New System.Drawing.Size(356, 76)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.Text = "Trace 1"
        Me.GroupBox8.Name = "GroupBox8"
        '
        'Tra1CWRadioButton
        '
        Me.Tra1CWRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.Tra1CWRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra1CWRadioButton.TabIndex = 0
        Me.Tra1CWRadioButton.Text = "Clear/Write"
        Me.Tra1CWRadioButton.Checked = True
        Me.Tra1CWRadioButton.Name = "Tra1CWRadioButton"
        '
        'Tra1MaxRadioButton
        '
        Me.Tra1MaxRadioButton.Location = New System.Drawing.Point(105, 20)
        Me.Tra1MaxRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra1MaxRadioButton.TabIndex = 1
        Me.Tra1MaxRadioButton.Text = "Max hold"
        Me.Tra1MaxRadioButton.Name = "Tra1MaxRadioButton"
        '
        'Tra1MinRadioButton
        '
        Me.Tra1MinRadioButton.Location = New System.Drawing.Point(194, 20)
        Me.Tra1MinRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra1MinRadioButton.TabIndex = 2
        Me.Tra1MinRadioButton.Text = "Min hold"
        Me.Tra1MinRadioButton.Name = "Tra1MinRadioButton"
        '
        'Tra1ViewRadioButton
        '
        Me.Tra1ViewRadioButton.Location = New System.Drawing.Point(6, 46)
        Me.Tra1ViewRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra1ViewRadioButton.TabIndex = 3
        Me.Tra1ViewRadioButton.Text = "View"
        Me.Tra1ViewRadioButton.Name = "Tra1ViewRadioButton"
        '
        'Tra1BlankRadioButton
        '
        Me.Tra1BlankRadioButton.Location = New System.Drawing.Point(105, 46)
        Me.Tra1BlankRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra1BlankRadioButton.TabIndex = 4
        Me.Tra1BlankRadioButton.Text = "Blank"
        Me.Tra1BlankRadioButton.Name = "Tra1BlankRadioButton"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(194, 47)
        Me.Label43.Text = "Detector"
        Me.Label43.Name = "Label43"
        '
        'Trace1DetComboBox
        '
        Me.Trace1DetComboBox.Location = New System.Drawing.Point(254, 44)
        Me.Trace1DetComboBox.Size = New System.Drawing.Size(90, 20)
        Me.Trace1DetComboBox.TabIndex = 5
        Me.Trace1DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Me.Trace1DetComboBox.Text = "Auto"
        Me.Trace1DetComboBox.Name = "Trace1DetComboBox"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Tra2CWRadioButton)
        Me.GroupBox9.Controls.Add(Me.Tra2MaxRadioButton)
        Me.GroupBox9.Controls.Add(Me.Tra2MinRadioButton)
        Me.GroupBox9.Controls.Add(Me.Tra2ViewRadioButton)
        Me.GroupBox9.Controls.Add(Me.Tra2BlankRadioButton)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.Trace2DetComboBox)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 86)
        Me.GroupBox9.Size = New System.Drawing.Size(356, 76)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.Text = "Trace 2"
        Me.GroupBox9.Name = "GroupBox9"
        '
        'Tra2CWRadioButton
        '
        Me.Tra2CWRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.Tra2CWRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra2CWRadioButton.TabIndex = 0
        Me.Tra2CWRadioButton.Text = "Clear/Write"
        Me.Tra2CWRadioButton.Name = "Tra2CWRadioButton"
        '
        'Tra2MaxRadioButton
        '
        Me.Tra2MaxRadioButton.Location = New System.Drawing.Point(105, 20)
        Me.Tra2MaxRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra2MaxRadioButton.TabIndex = 1
        Me.Tra2MaxRadioButton.Text = "Max hold"
        Me.Tra2MaxRadioButton.Name = "Tra2MaxRadioButton"
        '
        'Tra2MinRadioButton
        '
        Me.Tra2MinRadioButton.Location = New System.Drawing.Point(194, 20)
        Me.Tra2MinRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra2MinRadioButton.TabIndex = 2
        Me.Tra2MinRadioButton.Text = "Min hold"
        Me.Tra2MinRadioButton.Name = "Tra2MinRadioButton"
        '
        'Tra2ViewRadioButton
        '
        Me.Tra2ViewRadioButton.Location = New System.Drawing.Point(6, 46)
        Me.Tra2ViewRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra2ViewRadioButton.TabIndex = 3
        Me.Tra2ViewRadioButton.Text = "View"
        Me.Tra2ViewRadioButton.Name = "Tra2ViewRadioButton"
        '
        'Tra2BlankRadioButton
        '
        Me.Tra2BlankRadioButton.Location = New System.Drawing.Point(105, 46)
        Me.Tra2BlankRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra2BlankRadioButton.TabIndex = 4
        Me.Tra2BlankRadioButton.Text = "Blank"
        Me.Tra2BlankRadioButton.Checked = True
        Me.Tra2BlankRadioButton.Name = "Tra2BlankRadioButton"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(194, 47)
        Me.Label44.Text = "Detector"
        Me.Label44.Name = "Label44"
        '
        'Trace2DetComboBox
        '
        Me.Trace2DetComboBox.Location = New System.Drawing.Point(254, 44)
        Me.Trace2DetComboBox.Size = New System.Drawing.Size(90, 20)
        Me.Trace2DetComboBox.TabIndex = 5
        Me.Trace2DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Me.Trace2DetComboBox.Text = "Auto"
        Me.Trace2DetComboBox.Name = "Trace2DetComboBox"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Tra3CWRadioButton)
        Me.GroupBox10.Controls.Add(Me.Tra3MaxRadioButton)
        Me.GroupBox10.Controls.Add(Me.Tra3MinRadioButton)
        Me.GroupBox10.Controls.Add(Me.Tra3ViewRadioButton)
        Me.GroupBox10.Controls.Add(Me.Tra3BlankRadioButton)
        Me.GroupBox10.Controls.Add(Me.Label45)
        Me.GroupBox10.Controls.Add(Me.Trace3DetComboBox)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 166)
        Me.GroupBox10.Size = New System.Drawing.Size(356, 76)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.Text = "Trace 3"
        Me.GroupBox10.Name = "GroupBox10"
        '
        'Tra3CWRadioButton
        '
        Me.Tra3CWRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.Tra3CWRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra3CWRadioButton.TabIndex = 0
        Me.Tra3CWRadioButton.Text = "Clear/Write"
        Me.Tra3CWRadioButton.Name = "Tra3CWRadioButton"
        '
        'Tra3MaxRadioButton
        '
        Me.Tra3MaxRadioButton.Location = New System.Drawing.Point(105, 20)
        Me.Tra3MaxRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra3MaxRadioButton.TabIndex = 1
        Me.Tra3MaxRadioButton.Text = "Max hold"
        Me.Tra3MaxRadioButton.Name = "Tra3MaxRadioButton"
        '
        'Tra3MinRadioButton
        '
        Me.Tra3MinRadioButton.Location = New System.Drawing.Point(194, 20)
        Me.Tra3MinRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra3MinRadioButton.TabIndex = 2
        Me.Tra3MinRadioButton.Text = "Min hold"
        Me.Tra3MinRadioButton.Name = "Tra3MinRadioButton"
        '
        'Tra3ViewRadioButton
        '
        Me.Tra3ViewRadioButton.Location = New System.Drawing.Point(6, 46)
        Me.Tra3ViewRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra3ViewRadioButton.TabIndex = 3
        Me.Tra3ViewRadioButton.Text = "View"
        Me.Tra3ViewRadioButton.Name = "Tra3ViewRadioButton"
        '
        'Tra3BlankRadioButton
        '
        Me.Tra3BlankRadioButton.Location = New System.Drawing.Point(105, 46)
        Me.Tra3BlankRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra3BlankRadioButton.TabIndex = 4
        Me.Tra3BlankRadioButton.Text = "Blank"
        Me.Tra3BlankRadioButton.Checked = True
        Me.Tra3BlankRadioButton.Name = "Tra3BlankRadioButton"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(194, 47)
        Me.Label45.Text = "Detector"
        Me.Label45.Name = "Label45"
        '
        'Trace3DetComboBox
        '
        Me.Trace3DetComboBox.Location = New System.Drawing.Point(254, 44)
        Me.Trace3DetComboBox.Size = New System.Drawing.Size(90, 20)
        Me.Trace3DetComboBox.TabIndex = 5
        Me.Trace3DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Me.Trace3DetComboBox.Text = "Auto"
        Me.Trace3DetComboBox.Name = "Trace3DetComboBox"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Tra4CWRadioButton)
        Me.GroupBox11.Controls.Add(Me.Tra4MaxRadioButton)
        Me.GroupBox11.Controls.Add(Me.Tra4MinRadioButton)
        Me.GroupBox11.Controls.Add(Me.Tra4ViewRadioButton)
        Me.GroupBox11.Controls.Add(Me.Tra4BlankRadioButton)
        Me.GroupBox11.Controls.Add(Me.Label47)
        Me.GroupBox11.Controls.Add(Me.Trace4DetComboBox)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 246)
        Me.GroupBox11.Size = New System.Drawing.Size(356, 76)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.Text = "Trace 4"
        Me.GroupBox11.Name = "GroupBox11"
        '
        'Tra4CWRadioButton
        '
        Me.Tra4CWRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.Tra4CWRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra4CWRadioButton.TabIndex = 0
        Me.Tra4CWRadioButton.Text = "Clear/Write"
        Me.Tra4CWRadioButton.Name = "Tra4CWRadioButton"
        '
        'Tra4MaxRadioButton
        '
        Me.Tra4MaxRadioButton.Location = New System.Drawing.Point(105, 20)
        Me.Tra4MaxRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra4MaxRadioButton.TabIndex = 1
        Me.Tra4MaxRadioButton.Text = "Max hold"
        Me.Tra4MaxRadioButton.Name = "Tra4MaxRadioButton"
        '
        'Tra4MinRadioButton
        '
        Me.Tra4MinRadioButton.Location = New System.Drawing.Point(194, 20)
        Me.Tra4MinRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra4MinRadioButton.TabIndex = 2
        Me.Tra4MinRadioButton.Text = "Min hold"
        Me.Tra4MinRadioButton.Name = "Tra4MinRadioButton"
        '
        'Tra4ViewRadioButton
        '
        Me.Tra4ViewRadioButton.Location = New System.Drawing.Point(6, 46)
        Me.Tra4ViewRadioButton.Size = New System.Drawing.Size(95, 17)
        Me.Tra4ViewRadioButton.TabIndex = 3
        Me.Tra4ViewRadioButton.Text = "View"
        Me.Tra4ViewRadioButton.Name = "Tra4ViewRadioButton"
        '
        'Tra4BlankRadioButton
        '
        Me.Tra4BlankRadioButton.Location = New System.Drawing.Point(105, 46)
        Me.Tra4BlankRadioButton.Size = New System.Drawing.Size(85, 17)
        Me.Tra4BlankRadioButton.TabIndex = 4
        Me.Tra4BlankRadioButton.Text = "Blank"
        Me.Tra4BlankRadioButton.Checked = True
        Me.Tra4BlankRadioButton.Name = "Tra4BlankRadioButton"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(194, 47)
        Me.Label47.Text = "Detector"
        Me.Label47.Name = "Label47"
        '
        'Trace4DetComboBox
        '
        Me.Trace4DetComboBox.Location = New System.Drawing.Point(254, 44)
        Me.Trace4DetComboBox.Size = New System.Drawing.Size(90, 20)
        Me.Trace4DetComboBox.TabIndex = 5
        Me.Trace4DetComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Me.Trace4DetComboBox.Text = "Auto"
        Me.Trace4DetComboBox.Name = "Trace4DetComboBox"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Controls.Add(Me.MarkerUnitLabel)
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.Label51)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.Mkr1NorCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1NorTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1DeltaCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1DeltaTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1SpanTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1CenterTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr1TacComboBox)
        Me.GroupBox7.Controls.Add(Me.Mkr2NorCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr2NorTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr2DeltaCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr2DeltaTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr2SpanTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr2CenterTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr2TacComboBox)
        Me.GroupBox7.Controls.Add(Me.Mkr3NorCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr3NorTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr3DeltaCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr3DeltaTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr3SpanTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr3CenterTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr3TacComboBox)
        Me.GroupBox7.Controls.Add(Me.Mkr4NorCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr4NorTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr4DeltaCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr4DeltaTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr4SpanTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr4CenterTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr4TacComboBox)
        Me.GroupBox7.Controls.Add(Me.Mkr5NorCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr5NorTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr5DeltaCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr5DeltaTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr5SpanTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr5CenterTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr5TacComboBox)
        Me.GroupBox7.Controls.Add(Me.Mkr6NorCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr6NorTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr6DeltaCheckBox)
        Me.GroupBox7.Controls.Add(Me.Mkr6DeltaTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr6SpanTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr6CenterTextBox)
        Me.GroupBox7.Controls.Add(Me.Mkr6TacComboBox)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox7.Size = New System.Drawing.Size(356, 196)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.Text = "Markers"
        Me.GroupBox7.Name = "GroupBox7"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 21)
        Me.Label48.Text = "Normal"
        Me.Label48.Name = "Label48"
        '
        'MarkerUnitLabel
        '
        Me.MarkerUnitLabel.AutoSize = True
        Me.MarkerUnitLabel.Location = New System.Drawing.Point(52, 21)
        Me.MarkerUnitLabel.Text = "MHz"
        Me.MarkerUnitLabel.Name = "MarkerUnitLabel"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(96, 21)
        Me.Label49.Text = "Delta"
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(135, 21)
        Me.Label50.Text = "Span"
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(167, 21)
        Me.Label51.Text = "Center"
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(213, 21)
        Me.Label52.Text = "Trace"
        Me.Label52.Name = "Label52"
        '
        'Mkr1NorCheckBox
        '
        Me.Mkr1NorCheckBox.Location = New System.Drawing.Point(6, 46)
        Me.Mkr1NorCheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Mkr1NorCheckBox.TabIndex = 0
        Me.Mkr1NorCheckBox.Text = "M1"
        Me.Mkr1NorCheckBox.Name = "Mkr1NorCheckBox"
        '
        'Mkr1NorTextBox
        '
        Me.Mkr1NorTextBox.Location = New System.Drawing.Point(50, 44)
        Me.Mkr1NorTextBox.Size = New System.Drawing.Size(55, 21)
        Me.Mkr1NorTextBox.TabIndex = 1
        Me.Mkr1NorTextBox.Enabled = False
        Me.Mkr1NorTextBox.Text = "0"
        Me.Mkr1NorTextBox.Name = "Mkr1NorTextBox"
        '
        'Mkr1DeltaCheckBox
        '
        Me.Mkr1DeltaCheckBox.Location = New System.Drawing.Point(109, 46)
        Me.Mkr1DeltaCheckBox.Size = New System.Drawing.Size(30, 17)
        Me.Mkr1DeltaCheckBox.TabIndex = 2
        Me.Mkr1DeltaCheckBox.Text = "D"
        Me.Mkr1DeltaCheckBox.Name = "Mkr1DeltaCheckBox"
        '
        'Mkr1DeltaTextBox
        '
        Me.Mkr1DeltaTextBox.Location = New System.Drawing.Point(143, 44)
        Me.Mkr1DeltaTextBox.Size = New System.Drawing.Size(48, 21)
        Me.Mkr1DeltaTextBox.TabIndex = 3
        Me.Mkr1DeltaTextBox.Enabled = False
        Me.Mkr1DeltaTextBox.Text = "0"
        Me.Mkr1DeltaTextBox.Name = "Mkr1DeltaTextBox"
        '
        'Mkr1SpanTextBox
        '
        Me.Mkr1SpanTextBox.Location = New System.Drawing.Point(195, 44)
        Me.Mkr1SpanTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr1SpanTextBox.TabIndex = 4
        Me.Mkr1SpanTextBox.Enabled = False
        Me.Mkr1SpanTextBox.Text = "0"
        Me.Mkr1SpanTextBox.Name = "Mkr1SpanTextBox"
        '
        'Mkr1CenterTextBox
        '
        Me.Mkr1CenterTextBox.Location = New System.Drawing.Point(245, 44)
        Me.Mkr1CenterTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr1CenterTextBox.TabIndex = 5
        Me.Mkr1CenterTextBox.Enabled = False
        Me.Mkr1CenterTextBox.Text = "0"
        Me.Mkr1CenterTextBox.Name = "Mkr1CenterTextBox"
        '
        'Mkr1TacComboBox
        '
        Me.Mkr1TacComboBox.Location = New System.Drawing.Point(295, 44)
        Me.Mkr1TacComboBox.Size = New System.Drawing.Size(60, 20)
        Me.Mkr1TacComboBox.TabIndex = 6
        Me.Mkr1TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr1TacComboBox.Text = "Auto"
        Me.Mkr1TacComboBox.Name = "Mkr1TacComboBox"
        '
        'Mkr2NorCheckBox
        '
        Me.Mkr2NorCheckBox.Location = New System.Drawing.Point(6, 72)
        Me.Mkr2NorCheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Mkr2NorCheckBox.TabIndex = 7
        Me.Mkr2NorCheckBox.Text = "M2"
        Me.Mkr2NorCheckBox.Name = "Mkr2NorCheckBox"
        '
        'Mkr2NorTextBox
        '
        Me.Mkr2NorTextBox.Location = New System.Drawing.Point(50, 70)
        Me.Mkr2NorTextBox.Size = New System.Drawing.Size(55, 21)
        Me.Mkr2NorTextBox.TabIndex = 8
        Me.Mkr2NorTextBox.Enabled = False
        Me.Mkr2NorTextBox.Text = "0"
        Me.Mkr2NorTextBox.Name = "Mkr2NorTextBox"
        '
        'Mkr2DeltaCheckBox
        '
        Me.Mkr2DeltaCheckBox.Location = New System.Drawing.Point(109, 72)
        Me.Mkr2DeltaCheckBox.Size = New System.Drawing.Size(30, 17)
        Me.Mkr2DeltaCheckBox.TabIndex = 9
        Me.Mkr2DeltaCheckBox.Text = "D"
        Me.Mkr2DeltaCheckBox.Name = "Mkr2DeltaCheckBox"
        '
        'Mkr2DeltaTextBox
        '
        Me.Mkr2DeltaTextBox.Location = New System.Drawing.Point(143, 70)
        Me.Mkr2DeltaTextBox.Size = New System.Drawing.Size(48, 21)
        Me.Mkr2DeltaTextBox.TabIndex = 10
        Me.Mkr2DeltaTextBox.Enabled = False
        Me.Mkr2DeltaTextBox.Text = "0"
        Me.Mkr2DeltaTextBox.Name = "Mkr2DeltaTextBox"
        '
        'Mkr2SpanTextBox
        '
        Me.Mkr2SpanTextBox.Location = New System.Drawing.Point(195, 70)
        Me.Mkr2SpanTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr2SpanTextBox.TabIndex = 11
        Me.Mkr2SpanTextBox.Enabled = False
        Me.Mkr2SpanTextBox.Text = "0"
        Me.Mkr2SpanTextBox.Name = "Mkr2SpanTextBox"
        '
        'Mkr2CenterTextBox
        '
        Me.Mkr2CenterTextBox.Location = New System.Drawing.Point(245, 70)
        Me.Mkr2CenterTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr2CenterTextBox.TabIndex = 12
        Me.Mkr2CenterTextBox.Enabled = False
        Me.Mkr2CenterTextBox.Text = "0"
        Me.Mkr2CenterTextBox.Name = "Mkr2CenterTextBox"
        '
        'Mkr2TacComboBox
        '
        Me.Mkr2TacComboBox.Location = New System.Drawing.Point(295, 70)
        Me.Mkr2TacComboBox.Size = New System.Drawing.Size(60, 20)
        Me.Mkr2TacComboBox.TabIndex = 13
        Me.Mkr2TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr2TacComboBox.Text = "Auto"
        Me.Mkr2TacComboBox.Name = "Mkr2TacComboBox"
        '
        'Mkr3NorCheckBox
        '
        Me.Mkr3NorCheckBox.Location = New System.Drawing.Point(6, 98)
        Me.Mkr3NorCheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Mkr3NorCheckBox.TabIndex = 14
        Me.Mkr3NorCheckBox.Text = "M3"
        Me.Mkr3NorCheckBox.Name = "Mkr3NorCheckBox"
        '
        'Mkr3NorTextBox
        '
        Me.Mkr3NorTextBox.Location = New System.Drawing.Point(50, 96)
        Me.Mkr3NorTextBox.Size = New System.Drawing.Size(55, 21)
        Me.Mkr3NorTextBox.TabIndex = 15
        Me.Mkr3NorTextBox.Enabled = False
        Me.Mkr3NorTextBox.Text = "0"
        Me.Mkr3NorTextBox.Name = "Mkr3NorTextBox"
        '
        'Mkr3DeltaCheckBox
        '
        Me.Mkr3DeltaCheckBox.Location = New System.Drawing.Point(109, 98)
        Me.Mkr3DeltaCheckBox.Size = New System.Drawing.Size(30, 17)
        Me.Mkr3DeltaCheckBox.TabIndex = 16
        Me.Mkr3DeltaCheckBox.Text = "D"
        Me.Mkr3DeltaCheckBox.Name = "Mkr3DeltaCheckBox"
        '
        'Mkr3DeltaTextBox
        '
        Me.Mkr3DeltaTextBox.Location = New System.Drawing.Point(143, 96)
        Me.Mkr3DeltaTextBox.Size = New System.Drawing.Size(48, 21)
        Me.Mkr3DeltaTextBox.TabIndex = 17
        Me.Mkr3DeltaTextBox.Enabled = False
        Me.Mkr3DeltaTextBox.Text = "0"
        Me.Mkr3DeltaTextBox.Name = "Mkr3DeltaTextBox"
        '
        'Mkr3SpanTextBox
        '
        Me.Mkr3SpanTextBox.Location = New System.Drawing.Point(195, 96)
        Me.Mkr3SpanTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr3SpanTextBox.TabIndex = 18
        Me.Mkr3SpanTextBox.Enabled = False
        Me.Mkr3SpanTextBox.Text = "0"
        Me.Mkr3SpanTextBox.Name = "Mkr3SpanTextBox"
        '
        'Mkr3CenterTextBox
        '
        Me.Mkr3CenterTextBox.Location = New System.Drawing.Point(245, 96)
        Me.Mkr3CenterTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr3CenterTextBox.TabIndex = 19
        Me.Mkr3CenterTextBox.Enabled = False
        Me.Mkr3CenterTextBox.Text = "0"
        Me.Mkr3CenterTextBox.Name = "Mkr3CenterTextBox"
        '
        'Mkr3TacComboBox
        '
        Me.Mkr3TacComboBox.Location = New System.Drawing.Point(295, 96)
        Me.Mkr3TacComboBox.Size = New System.Drawing.Size(60, 20)
        Me.Mkr3TacComboBox.TabIndex = 20
        Me.Mkr3TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr3TacComboBox.Text = "Auto"
        Me.Mkr3TacComboBox.Name = "Mkr3TacComboBox"
        '
        'Mkr4NorCheckBox
        '
        Me.Mkr4NorCheckBox.Location = New System.Drawing.Point(6, 124)
        Me.Mkr4NorCheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Mkr4NorCheckBox.TabIndex = 21
        Me.Mkr4NorCheckBox.Text = "M4"
        Me.Mkr4NorCheckBox.Name = "Mkr4NorCheckBox"
        '
        'Mkr4NorTextBox
        '
        Me.Mkr4NorTextBox.Location = New System.Drawing.Point(50, 122)
        Me.Mkr4NorTextBox.Size = New System.Drawing.Size(55, 21)
        Me.Mkr4NorTextBox.TabIndex = 22
        Me.Mkr4NorTextBox.Enabled = False
        Me.Mkr4NorTextBox.Text = "0"
        Me.Mkr4NorTextBox.Name = "Mkr4NorTextBox"
        '
        'Mkr4DeltaCheckBox
        '
        Me.Mkr4DeltaCheckBox.Location = New System.Drawing.Point(109, 124)
        Me.Mkr4DeltaCheckBox.Size = New System.Drawing.Size(30, 17)
        Me.Mkr4DeltaCheckBox.TabIndex = 23
        Me.Mkr4DeltaCheckBox.Text = "D"
        Me.Mkr4DeltaCheckBox.Name = "Mkr4DeltaCheckBox"
        '
        'Mkr4DeltaTextBox
        '
        Me.Mkr4DeltaTextBox.Location = New System.Drawing.Point(143, 122)
        Me.Mkr4DeltaTextBox.Size = New System.Drawing.Size(48, 21)
        Me.Mkr4DeltaTextBox.TabIndex = 24
        Me.Mkr4DeltaTextBox.Enabled = False
        Me.Mkr4DeltaTextBox.Text = "0"
        Me.Mkr4DeltaTextBox.Name = "Mkr4DeltaTextBox"
        '
        'Mkr4SpanTextBox
        '
        Me.Mkr4SpanTextBox.Location = New System.Drawing.Point(195, 122)
        Me.Mkr4SpanTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr4SpanTextBox.TabIndex = 25
        Me.Mkr4SpanTextBox.Enabled = False
        Me.Mkr4SpanTextBox.Text = "0"
        Me.Mkr4SpanTextBox.Name = "Mkr4SpanTextBox"
        '
        'Mkr4CenterTextBox
        '
        Me.Mkr4CenterTextBox.Location = New System.Drawing.Point(245, 122)
        Me.Mkr4CenterTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr4CenterTextBox.TabIndex = 26
        Me.Mkr4CenterTextBox.Enabled = False
        Me.Mkr4CenterTextBox.Text = "0"
        Me.Mkr4CenterTextBox.Name = "Mkr4CenterTextBox"
        '
        'Mkr4TacComboBox
        '
        Me.Mkr4TacComboBox.Location = New System.Drawing.Point(295, 122)
        Me.Mkr4TacComboBox.Size = New System.Drawing.Size(60, 20)
        Me.Mkr4TacComboBox.TabIndex = 27
        Me.Mkr4TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr4TacComboBox.Text = "Auto"
        Me.Mkr4TacComboBox.Name = "Mkr4TacComboBox"
        '
        'Mkr5NorCheckBox
        '
        Me.Mkr5NorCheckBox.Location = New System.Drawing.Point(6, 150)
        Me.Mkr5NorCheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Mkr5NorCheckBox.TabIndex = 28
        Me.Mkr5NorCheckBox.Text = "M5"
        Me.Mkr5NorCheckBox.Name = "Mkr5NorCheckBox"
        '
        'Mkr5NorTextBox
        '
        Me.Mkr5NorTextBox.Location = New System.Drawing.Point(50, 148)
        Me.Mkr5NorTextBox.Size = New System.Drawing.Size(55, 21)
        Me.Mkr5NorTextBox.TabIndex = 29
        Me.Mkr5NorTextBox.Enabled = False
        Me.Mkr5NorTextBox.Text = "0"
        Me.Mkr5NorTextBox.Name = "Mkr5NorTextBox"
        '
        'Mkr5DeltaCheckBox
        '
        Me.Mkr5DeltaCheckBox.Location = New System.Drawing.Point(109, 150)
        Me.Mkr5DeltaCheckBox.Size = New System.Drawing.Size(30, 17)
        Me.Mkr5DeltaCheckBox.TabIndex = 30
        Me.Mkr5DeltaCheckBox.Text = "D"
        Me.Mkr5DeltaCheckBox.Name = "Mkr5DeltaCheckBox"
        '
        'Mkr5DeltaTextBox
        '
        Me.Mkr5DeltaTextBox.Location = New System.Drawing.Point(143, 148)
        Me.Mkr5DeltaTextBox.Size = New System.Drawing.Size(48, 21)
        Me.Mkr5DeltaTextBox.TabIndex = 31
        Me.Mkr5DeltaTextBox.Enabled = False
        Me.Mkr5DeltaTextBox.Text = "0"
        Me.Mkr5DeltaTextBox.Name = "Mkr5DeltaTextBox"
        '
        'Mkr5SpanTextBox
        '
        Me.Mkr5SpanTextBox.Location = New System.Drawing.Point(195, 148)
        Me.Mkr5SpanTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr5SpanTextBox.TabIndex = 32
        Me.Mkr5SpanTextBox.Enabled = False
        Me.Mkr5SpanTextBox.Text = "0"
        Me.Mkr5SpanTextBox.Name = "Mkr5SpanTextBox"
        '
        'Mkr5CenterTextBox
        '
        Me.Mkr5CenterTextBox.Location = New System.Drawing.Point(245, 148)
        Me.Mkr5CenterTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr5CenterTextBox.TabIndex = 33
        Me.Mkr5CenterTextBox.Enabled = False
        Me.Mkr5CenterTextBox.Text = "0"
        Me.Mkr5CenterTextBox.Name = "Mkr5CenterTextBox"
        '
        'Mkr5TacComboBox
        '
        Me.Mkr5TacComboBox.Location = New System.Drawing.Point(295, 148)
        Me.Mkr5TacComboBox.Size = New System.Drawing.Size(60, 20)
        Me.Mkr5TacComboBox.TabIndex = 34
        Me.Mkr5TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr5TacComboBox.Text = "Auto"
        Me.Mkr5TacComboBox.Name = "Mkr5TacComboBox"
        '
        'Mkr6NorCheckBox
        '
        Me.Mkr6NorCheckBox.Location = New System.Drawing.Point(6, 176)
        Me.Mkr6NorCheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Mkr6NorCheckBox.TabIndex = 35
        Me.Mkr6NorCheckBox.Text = "M6"
        Me.Mkr6NorCheckBox.Name = "Mkr6NorCheckBox"
        '
        'Mkr6NorTextBox
        '
        Me.Mkr6NorTextBox.Location = New System.Drawing.Point(50, 174)
        Me.Mkr6NorTextBox.Size = New System.Drawing.Size(55, 21)
        Me.Mkr6NorTextBox.TabIndex = 36
        Me.Mkr6NorTextBox.Enabled = False
        Me.Mkr6NorTextBox.Text = "0"
        Me.Mkr6NorTextBox.Name = "Mkr6NorTextBox"
        '
        'Mkr6DeltaCheckBox
        '
        Me.Mkr6DeltaCheckBox.Location = New System.Drawing.Point(109, 176)
        Me.Mkr6DeltaCheckBox.Size = New System.Drawing.Size(30, 17)
        Me.Mkr6DeltaCheckBox.TabIndex = 37
        Me.Mkr6DeltaCheckBox.Text = "D"
        Me.Mkr6DeltaCheckBox.Name = "Mkr6DeltaCheckBox"
        '
        'Mkr6DeltaTextBox
        '
        Me.Mkr6DeltaTextBox.Location = New System.Drawing.Point(143, 174)
        Me.Mkr6DeltaTextBox.Size = New System.Drawing.Size(48, 21)
        Me.Mkr6DeltaTextBox.TabIndex = 38
        Me.Mkr6DeltaTextBox.Enabled = False
        Me.Mkr6DeltaTextBox.Text = "0"
        Me.Mkr6DeltaTextBox.Name = "Mkr6DeltaTextBox"
        '
        'Mkr6SpanTextBox
        '
        Me.Mkr6SpanTextBox.Location = New System.Drawing.Point(195, 174)
        Me.Mkr6SpanTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr6SpanTextBox.TabIndex = 39
        Me.Mkr6SpanTextBox.Enabled = False
        Me.Mkr6SpanTextBox.Text = "0"
        Me.Mkr6SpanTextBox.Name = "Mkr6SpanTextBox"
        '
        'Mkr6CenterTextBox
        '
        Me.Mkr6CenterTextBox.Location = New System.Drawing.Point(245, 174)
        Me.Mkr6CenterTextBox.Size = New System.Drawing.Size(46, 21)
        Me.Mkr6CenterTextBox.TabIndex = 40
        Me.Mkr6CenterTextBox.Enabled = False
        Me.Mkr6CenterTextBox.Text = "0"
        Me.Mkr6CenterTextBox.Name = "Mkr6CenterTextBox"
        '
        'Mkr6TacComboBox
        '
        Me.Mkr6TacComboBox.Location = New System.Drawing.Point(295, 174)
        Me.Mkr6TacComboBox.Size = New System.Drawing.Size(60, 20)
        Me.Mkr6TacComboBox.TabIndex = 41
        Me.Mkr6TacComboBox.Items.AddRange(New Object() {"Auto", "Trace1", "Trace2", "Trace3", "Trace4"})
        Me.Mkr6TacComboBox.Text = "Auto"
        Me.Mkr6TacComboBox.Name = "Mkr6TacComboBox"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.MkrToCenterButton)
        Me.GroupBox12.Controls.Add(Me.MkrToStartButton)
        Me.GroupBox12.Controls.Add(Me.MkrToStopButton)
        Me.GroupBox12.Controls.Add(Me.MkrToStepButton)
        Me.GroupBox12.Controls.Add(Me.MkrToAmpButton)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 206)
        Me.GroupBox12.Size = New System.Drawing.Size(356, 50)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.Text = "Marker to"
        Me.GroupBox12.Name = "GroupBox12"
        '
        'MkrToCenterButton
        '
        Me.MkrToCenterButton.Location = New System.Drawing.Point(6, 18)
        Me.MkrToCenterButton.Size = New System.Drawing.Size(64, 23)
        Me.MkrToCenterButton.TabIndex = 0
        Me.MkrToCenterButton.Text = "Center"
        Me.MkrToCenterButton.Name = "MkrToCenterButton"
        '
        'MkrToStartButton
        '
        Me.MkrToStartButton.Location = New System.Drawing.Point(78, 18)
        Me.MkrToStartButton.Size = New System.Drawing.Size(64, 23)
        Me.MkrToStartButton.TabIndex = 1
        Me.MkrToStartButton.Text = "Start"
        Me.MkrToStartButton.Name = "MkrToStartButton"
        '
        'MkrToStopButton
        '
        Me.MkrToStopButton.Location = New System.Drawing.Point(150, 18)
        Me.MkrToStopButton.Size = New System.Drawing.Size(64, 23)
        Me.MkrToStopButton.TabIndex = 2
        Me.MkrToStopButton.Text = "Stop"
        Me.MkrToStopButton.Name = "MkrToStopButton"
        '
        'MkrToStepButton
        '
        Me.MkrToStepButton.Location = New System.Drawing.Point(222, 18)
        Me.MkrToStepButton.Size = New System.Drawing.Size(64, 23)
        Me.MkrToStepButton.TabIndex = 3
        Me.MkrToStepButton.Text = "Step"
        Me.MkrToStepButton.Name = "MkrToStepButton"
        '
        'MkrToAmpButton
        '
        Me.MkrToAmpButton.Location = New System.Drawing.Point(294, 18)
        Me.MkrToAmpButton.Size = New System.Drawing.Size(64, 23)
        Me.MkrToAmpButton.TabIndex = 4
        Me.MkrToAmpButton.Text = "Ref lvl"
        Me.MkrToAmpButton.Name = "MkrToAmpButton"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label53)
        Me.GroupBox13.Controls.Add(Me.SelectMkrComboBox)
        Me.GroupBox13.Controls.Add(Me.PeakSearchButton)
        Me.GroupBox13.Controls.Add(Me.NextPeakButton)
        Me.GroupBox13.Controls.Add(Me.NextPeakLeftButton)
        Me.GroupBox13.Controls.Add(Me.NextPeakRightButton)
        Me.GroupBox13.Controls.Add(Me.MinSearchButton)
        Me.GroupBox13.Controls.Add(Me.PeakThresholdCheckBox)
        Me.GroupBox13.Controls.Add(Me.PeakThresholdTextBox)
        Me.GroupBox13.Controls.Add(Me.PeakThresholdUnitLabel)
        Me.GroupBox13.Controls.Add(Me.Label54)
        Me.GroupBox13.Controls.Add(Me.PeakExcursionTextBox)
        Me.GroupBox13.Controls.Add(Me.Label56)
        Me.GroupBox13.Controls.Add(Me.PeakTrackCheckBox)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 260)
        Me.GroupBox13.Size = New System.Drawing.Size(356, 130)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.Text = "Peak search"
        Me.GroupBox13.Name = "GroupBox13"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 21)
        Me.Label53.Text = "Marker"
        Me.Label53.Name = "Label53"
        '
        'SelectMkrComboBox
        '
        Me.SelectMkrComboBox.Location = New System.Drawing.Point(52, 18)
        Me.SelectMkrComboBox.Size = New System.Drawing.Size(80, 20)
        Me.SelectMkrComboBox.TabIndex = 0
        Me.SelectMkrComboBox.Items.AddRange(New Object() {"MARK1", "MARK2", "MARK3", "MARK4", "MARK5", "MARK6"})
        Me.SelectMkrComboBox.Text = "MARK1"
        Me.SelectMkrComboBox.Name = "SelectMkrComboBox"
        '
        'PeakSearchButton
        '
        Me.PeakSearchButton.Location = New System.Drawing.Point(6, 44)
        Me.PeakSearchButton.Size = New System.Drawing.Size(64, 23)
        Me.PeakSearchButton.TabIndex = 1
        Me.PeakSearchButton.Text = "Peak"
        Me.PeakSearchButton.Name = "PeakSearchButton"
        '
        'NextPeakButton
        '
        Me.NextPeakButton.Location = New System.Drawing.Point(78, 44)
        Me.NextPeakButton.Size = New System.Drawing.Size(64, 23)
        Me.NextPeakButton.TabIndex = 2
        Me.NextPeakButton.Text = "Next"
        Me.NextPeakButton.Name = "NextPeakButton"
        '
        'NextPeakLeftButton
        '
        Me.NextPeakLeftButton.Location = New System.Drawing.Point(150, 44)
        Me.NextPeakLeftButton.Size = New System.Drawing.Size(64, 23)
        Me.NextPeakLeftButton.TabIndex = 3
        Me.NextPeakLeftButton.Text = "Left"
        Me.NextPeakLeftButton.Name = "NextPeakLeftButton"
        '
        'NextPeakRightButton
        '
        Me.NextPeakRightButton.Location = New System.Drawing.Point(222, 44)
        Me.NextPeakRightButton.Size = New System.Drawing.Size(64, 23)
        Me.NextPeakRightButton.TabIndex = 4
        Me.NextPeakRightButton.Text = "Right"
        Me.NextPeakRightButton.Name = "NextPeakRightButton"
        '
        'MinSearchButton
        '
        Me.MinSearchButton.Location = New System.Drawing.Point(294, 44)
        Me.MinSearchButton.Size = New System.Drawing.Size(64, 23)
        Me.MinSearchButton.TabIndex = 5
        Me.MinSearchButton.Text = "Min"
        Me.MinSearchButton.Name = "MinSearchButton"
        '
        'PeakThresholdCheckBox
        '
        Me.PeakThresholdCheckBox.Location = New System.Drawing.Point(6, 72)
        Me.PeakThresholdCheckBox.Size = New System.Drawing.Size(90, 17)
        Me.PeakThresholdCheckBox.TabIndex = 6
        Me.PeakThresholdCheckBox.Text = "Threshold"
        Me.PeakThresholdCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "gettracepeakthreshold", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PeakThresholdCheckBox.Name = "PeakThresholdCheckBox"
        '
        'PeakThresholdTextBox
        '
        Me.PeakThresholdTextBox.Location = New System.Drawing.Point(100, 70)
        Me.PeakThresholdTextBox.Size = New System.Drawing.Size(60, 21)
        Me.PeakThresholdTextBox.TabIndex = 7
        Me.PeakThresholdTextBox.Text = "-90"
        Me.PeakThresholdTextBox.Name = "PeakThresholdTextBox"
        '
        'PeakThresholdUnitLabel
        '
        Me.PeakThresholdUnitLabel.AutoSize = True
        Me.PeakThresholdUnitLabel.Location = New System.Drawing.Point(164, 73)
        Me.PeakThresholdUnitLabel.Text = "dBm"
        Me.PeakThresholdUnitLabel.Name = "PeakThresholdUnitLabel"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 99)
        Me.Label54.Text = "Excursion"
        Me.Label54.Name = "Label54"
        '
        'PeakExcursionTextBox
        '
        Me.PeakExcursionTextBox.Location = New System.Drawing.Point(73, 96)
        Me.PeakExcursionTextBox.Size = New System.Drawing.Size(50, 21)
        Me.PeakExcursionTextBox.TabIndex = 8
        Me.PeakExcursionTextBox.Text = "6"
        Me.PeakExcursionTextBox.Name = "PeakExcursionTextBox"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(127, 99)
        Me.Label56.Text = "dB"
        Me.Label56.Name = "Label56"
        '
        'PeakTrackCheckBox
        '
        Me.PeakTrackCheckBox.Location = New System.Drawing.Point(145, 98)
        Me.PeakTrackCheckBox.Size = New System.Drawing.Size(70, 17)
        Me.PeakTrackCheckBox.TabIndex = 9
        Me.PeakTrackCheckBox.Text = "Track"
        Me.PeakTrackCheckBox.Name = "PeakTrackCheckBox"
        '
        'RecordingGroupBox
        '
        Me.RecordingGroupBox.Controls.Add(Me.LenDayNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.Label57)
        Me.RecordingGroupBox.Controls.Add(Me.LenHourNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.Label58)
        Me.RecordingGroupBox.Controls.Add(Me.LenMinuteNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.Label59)
        Me.RecordingGroupBox.Controls.Add(Me.LenSecondNumericUpDown)
        Me.RecordingGroupBox.Controls.Add(Me.Label60)
        Me.RecordingGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.RecordingGroupBox.Size = New System.Drawing.Size(356, 50)
        Me.RecordingGroupBox.TabIndex = 0
        Me.RecordingGroupBox.Text = "Recording length"
        Me.RecordingGroupBox.Name = "RecordingGroupBox"
        '
        'LenDayNumericUpDown
        '
        Me.LenDayNumericUpDown.Location = New System.Drawing.Point(6, 18)
        Me.LenDayNumericUpDown.Size = New System.Drawing.Size(45, 21)
        Me.LenDayNumericUpDown.TabIndex = 0
        Me.LenDayNumericUpDown.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.LenDayNumericUpDown.Name = "LenDayNumericUpDown"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(55, 21)
        Me.Label57.Text = "day"
        Me.Label57.Name = "Label57"
        '
        'LenHourNumericUpDown
        '
        Me.LenHourNumericUpDown.Location = New System.Drawing.Point(80, 18)
        Me.LenHourNumericUpDown.Size = New System.Drawing.Size(45, 21)
        Me.LenHourNumericUpDown.TabIndex = 1
        Me.LenHourNumericUpDown.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.LenHourNumericUpDown.Name = "LenHourNumericUpDown"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(129, 21)
        Me.Label58.Text = "h"
        Me.Label58.Name = "Label58"
        '
        'LenMinuteNumericUpDown
        '
        Me.LenMinuteNumericUpDown.Location = New System.Drawing.Point(141, 18)
        Me.LenMinuteNumericUpDown.Size = New System.Drawing.Size(45, 21)
        Me.LenMinuteNumericUpDown.TabIndex = 2
        Me.LenMinuteNumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.LenMinuteNumericUpDown.Name = "LenMinuteNumericUpDown"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(190, 21)
        Me.Label59.Text = "min"
        Me.Label59.Name = "Label59"
        '
        'LenSecondNumericUpDown
        '
        Me.LenSecondNumericUpDown.Location = New System.Drawing.Point(215, 18)
        Me.LenSecondNumericUpDown.Size = New System.Drawing.Size(45, 21)
        Me.LenSecondNumericUpDown.TabIndex = 3
        Me.LenSecondNumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.LenSecondNumericUpDown.Name = "LenSecondNumericUpDown"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(264, 21)
        Me.Label60.Text = "s"
        Me.Label60.Name = "Label60"
        '
        'RecordingIntervalGroupBox
        '
        Me.RecordingIntervalGroupBox.Controls.Add(Me.IntervalMinuteNumericUpDown)
        Me.RecordingIntervalGroupBox.Controls.Add(Me.Label61)
        Me.RecordingIntervalGroupBox.Controls.Add(Me.IntervalSecondNumericUpDown)
        Me.RecordingIntervalGroupBox.Controls.Add(Me.Label62)
        Me.RecordingIntervalGroupBox.Location = New System.Drawing.Point(6, 60)
        Me.RecordingIntervalGroupBox.Size = New System.Drawing.Size(356, 50)
        Me.RecordingIntervalGroupBox.TabIndex = 0
        Me.RecordingIntervalGroupBox.Text = "Recording interval"
        Me.RecordingIntervalGroupBox.Name = "RecordingIntervalGroupBox"
        '
        'IntervalMinuteNumericUpDown
        '
        Me.IntervalMinuteNumericUpDown.Location = New System.Drawing.Point(6, 18)
        Me.IntervalMinuteNumericUpDown.Size = New System.Drawing.Size(45, 21)
        Me.IntervalMinuteNumericUpDown.TabIndex = 0
        Me.IntervalMinuteNumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.IntervalMinuteNumericUpDown.Name = "IntervalMinuteNumericUpDown"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(55, 21)
        Me.Label61.Text = "min"
        Me.Label61.Name = "Label61"
        '
        'IntervalSecondNumericUpDown
        '
        Me.IntervalSecondNumericUpDown.Location = New System.Drawing.Point(80, 18)
        Me.IntervalSecondNumericUpDown.Size = New System.Drawing.Size(45, 21)
        Me.IntervalSecondNumericUpDown.TabIndex = 1
        Me.IntervalSecondNumericUpDown.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.IntervalSecondNumericUpDown.Name = "IntervalSecondNumericUpDown"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(129, 21)
        Me.Label62.Text = "s"
        Me.Label62.Name = "Label62"
        '
        'LimitLineGroupBox
        '
        Me.LimitLineGroupBox.Controls.Add(Me.Label63)
        Me.LimitLineGroupBox.Controls.Add(Me.LimitTraceSelectComboBox)
        Me.LimitLineGroupBox.Controls.Add(Me.Label64)
        Me.LimitLineGroupBox.Controls.Add(Me.LimitTextBox)
        Me.LimitLineGroupBox.Controls.Add(Me.LimitLabel)
        Me.LimitLineGroupBox.Location = New System.Drawing.Point(6, 114)
        Me.LimitLineGroupBox.Size = New System.Drawing.Size(356, 50)
        Me.LimitLineGroupBox.TabIndex = 0
        Me.LimitLineGroupBox.Text = "Limit alert"
        Me.LimitLineGroupBox.Name = "LimitLineGroupBox"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 21)
        Me.Label63.Text = "Trace"
        Me.Label63.Name = "Label63"
        '
        'LimitTraceSelectComboBox
        '
        Me.LimitTraceSelectComboBox.Location = New System.Drawing.Point(45, 18)
        Me.LimitTraceSelectComboBox.Size = New System.Drawing.Size(80, 20)
        Me.LimitTraceSelectComboBox.TabIndex = 0
        Me.LimitTraceSelectComboBox.Items.AddRange(New Object() {"Trace1", "Trace2", "Trace3", "Trace4"})
        Me.LimitTraceSelectComboBox.Text = "Trace1"
        Me.LimitTraceSelectComboBox.Name = "LimitTraceSelectComboBox"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(129, 21)
        Me.Label64.Text = "Limit"
        Me.Label64.Name = "Label64"
        '
        'LimitTextBox
        '
        Me.LimitTextBox.Location = New System.Drawing.Point(168, 18)
        Me.LimitTextBox.Size = New System.Drawing.Size(60, 21)
        Me.LimitTextBox.TabIndex = 1
        Me.LimitTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "GetTraceLimitValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LimitTextBox.Name = "LimitTextBox"
        '
        'LimitLabel
        '
        Me.LimitLabel.AutoSize = True
        Me.LimitLabel.Location = New System.Drawing.Point(232, 21)
        Me.LimitLabel.Text = "dBm"
        Me.LimitLabel.Name = "LimitLabel"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ChannelPowerCheckBox)
        Me.GroupBox22.Controls.Add(Me.Label71)
        Me.GroupBox22.Controls.Add(Me.Label84)
        Me.GroupBox22.Controls.Add(Me.Label85)
        Me.GroupBox22.Controls.Add(Me.Label86)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr1Label)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr1Label)
        Me.GroupBox22.Controls.Add(Me.Label87)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr2Label)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr2Label)
        Me.GroupBox22.Controls.Add(Me.Label88)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr3Label)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr3Label)
        Me.GroupBox22.Controls.Add(Me.Label89)
        Me.GroupBox22.Controls.Add(Me.ChannelBWTr4Label)
        Me.GroupBox22.Controls.Add(Me.ChPowerLabelTr4Label)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox22.Size = New System.Drawing.Size(356, 150)
        Me.GroupBox22.TabIndex = 0
        Me.GroupBox22.Text = "Channel power"
        Me.GroupBox22.Name = "GroupBox22"
        '
        'ChannelPowerCheckBox
        '
        Me.ChannelPowerCheckBox.Location = New System.Drawing.Point(6, 20)
        Me.ChannelPowerCheckBox.Size = New System.Drawing.Size(120, 17)
        Me.ChannelPowerCheckBox.TabIndex = 0
        Me.ChannelPowerCheckBox.Text = "Channel power"
        Me.ChannelPowerCheckBox.Name = "ChannelPowerCheckBox"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 47)
        Me.Label71.Text = "Trace"
        Me.Label71.Name = "Label71"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(45, 47)
        Me.Label84.Text = "Bandwidth"
        Me.Label84.Name = "Label84"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(112, 47)
        Me.Label85.Text = "Power"
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(6, 73)
        Me.Label86.Text = "Trace1"
        Me.Label86.Name = "Label86"
        '
        'ChannelBWTr1Label
        '
        Me.ChannelBWTr1Label.AutoSize = True
        Me.ChannelBWTr1Label.Location = New System.Drawing.Point(52, 73)
        Me.ChannelBWTr1Label.Text = "--"
        Me.ChannelBWTr1Label.Name = "ChannelBWTr1Label"
        '
        'ChPowerLabelTr1Label
        '
        Me.ChPowerLabelTr1Label.AutoSize = True
        Me.ChPowerLabelTr1Label.Location = New System.Drawing.Point(166, 73)
        Me.ChPowerLabelTr1Label.Text = "--"
        Me.ChPowerLabelTr1Label.Name = "ChPowerLabelTr1Label"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(6, 99)
        Me.Label87.Text = "Trace2"
        Me.Label87.Name = "Label87"
        '
        'ChannelBWTr2Label
        '
        Me.ChannelBWTr2Label.AutoSize = True
        Me.ChannelBWTr2Label.Location = New System.Drawing.Point(52, 99)
        Me.ChannelBWTr2Label.Text = "--"
        Me.ChannelBWTr2Label.Name = "ChannelBWTr2Label"
        '
        'ChPowerLabelTr2Label
        '
        Me.ChPowerLabelTr2Label.AutoSize = True
        Me.ChPowerLabelTr2Label.Location = New System.Drawing.Point(166, 99)
        Me.ChPowerLabelTr2Label.Text = "--"
        Me.ChPowerLabelTr2Label.Name = "ChPowerLabelTr2Label"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, 125)
        Me.Label88.Text = "Trace3"
        Me.Label88.Name = "Label88"
        '
        'ChannelBWTr3Label
        '
        Me.ChannelBWTr3Label.AutoSize = True
        Me.ChannelBWTr3Label.Location = New System.Drawing.Point(52, 125)
        Me.ChannelBWTr3Label.Text = "--"
        Me.ChannelBWTr3Label.Name = "ChannelBWTr3Label"
        '
        'ChPowerLabelTr3Label
        '
        Me.ChPowerLabelTr3Label.AutoSize = True
        Me.ChPowerLabelTr3Label.Location = New System.Drawing.Point(166, 125)
        Me.ChPowerLabelTr3Label.Text = "--"
        Me.ChPowerLabelTr3Label.Name = "ChPowerLabelTr3Label"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(6, 151)
        Me.Label89.Text = "Trace4"
        Me.Label89.Name = "Label89"
        '
        'ChannelBWTr4Label
        '
        Me.ChannelBWTr4Label.AutoSize = True
        Me.ChannelBWTr4Label.Location = New System.Drawing.Point(52, 151)
        Me.ChannelBWTr4Label.Text = "--"
        Me.ChannelBWTr4Label.Name = "ChannelBWTr4Label"
        '
        'ChPowerLabelTr4Label
        '
        Me.ChPowerLabelTr4Label.AutoSize = True
        Me.ChPowerLabelTr4Label.Location = New System.Drawing.Point(166, 151)
        Me.ChPowerLabelTr4Label.Text = "--"
        Me.ChPowerLabelTr4Label.Name = "ChPowerLabelTr4Label"
        '
        'PlayGroupBox
        '
        Me.PlayGroupBox.Controls.Add(Me.PathGroupBox)
        Me.PlayGroupBox.Controls.Add(Me.RunNowButton)
        Me.PlayGroupBox.Controls.Add(Me.PauseButton)
        Me.PlayGroupBox.Controls.Add(Me.RefreshButton)
        Me.PlayGroupBox.Controls.Add(Me.CloseButton)
        Me.PlayGroupBox.Controls.Add(Me.GroupBox23)
        Me.PlayGroupBox.Controls.Add(Me.PlayDateLabel)
        Me.PlayGroupBox.Controls.Add(Me.DateProgressBar)
        Me.PlayGroupBox.Controls.Add(Me.GroupBox21)
        Me.PlayGroupBox.Controls.Add(Me.GroupBox20)
        Me.PlayGroupBox.Location = New System.Drawing.Point(3, 48)
        Me.PlayGroupBox.Size = New System.Drawing.Size(390, 520)
        Me.PlayGroupBox.TabIndex = 5
        Me.PlayGroupBox.Text = "Playback"
        Me.PlayGroupBox.Visible = False
        Me.PlayGroupBox.Name = "PlayGroupBox"
        '
        'PathGroupBox
        '
        Me.PathGroupBox.Controls.Add(Me.PathLabel)
        Me.PathGroupBox.Location = New System.Drawing.Point(6, 18)
        Me.PathGroupBox.Size = New System.Drawing.Size(378, 42)
        Me.PathGroupBox.TabIndex = 0
        Me.PathGroupBox.Text = "File"
        Me.PathGroupBox.Name = "PathGroupBox"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Location = New System.Drawing.Point(6, 21)
        Me.PathLabel.Text = "--"
        Me.PathLabel.Name = "PathLabel"
        '
        'RunNowButton
        '
        Me.RunNowButton.Location = New System.Drawing.Point(6, 66)
        Me.RunNowButton.Size = New System.Drawing.Size(66, 23)
        Me.RunNowButton.TabIndex = 0
        Me.RunNowButton.Text = "Run"
        Me.RunNowButton.Name = "RunNowButton"
        '
        'PauseButton
        '
        Me.PauseButton.Location = New System.Drawing.Point(80, 66)
        Me.PauseButton.Size = New System.Drawing.Size(66, 23)
        Me.PauseButton.TabIndex = 1
        Me.PauseButton.Text = "Pause"
        Me.PauseButton.Visible = False
        Me.PauseButton.Name = "PauseButton"
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(154, 66)
        Me.RefreshButton.Size = New System.Drawing.Size(66, 23)
        Me.RefreshButton.TabIndex = 2
        Me.RefreshButton.Text = "Refresh"
        Me.RefreshButton.Name = "RefreshButton"
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(228, 66)
        Me.CloseButton.Size = New System.Drawing.Size(66, 23)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "Close"
        Me.CloseButton.Name = "CloseButton"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label90)
        Me.GroupBox23.Controls.Add(Me.PlayIntervalNumericUpDown)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 96)
        Me.GroupBox23.Size = New System.Drawing.Size(378, 46)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.Text = "Interval"
        Me.GroupBox23.Name = "GroupBox23"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(6, 21)
        Me.Label90.Text = "Interval (s)"
        Me.Label90.Name = "Label90"
        '
        'PlayIntervalNumericUpDown
        '
        Me.PlayIntervalNumericUpDown.Location = New System.Drawing.Point(94, 18)
        Me.PlayIntervalNumericUpDown.Size = New System.Drawing.Size(50, 21)
        Me.PlayIntervalNumericUpDown.TabIndex = 0
        Me.PlayIntervalNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PlayIntervalNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PlayIntervalNumericUpDown.Name = "PlayIntervalNumericUpDown"
        '
        'PlayDateLabel
        '
        Me.PlayDateLabel.AutoSize = True
        Me.PlayDateLabel.Location = New System.Drawing.Point(6, 151)
        Me.PlayDateLabel.Text = "Recording time:"
        Me.PlayDateLabel.Name = "PlayDateLabel"
        '
        'DateProgressBar
        '
        Me.DateProgressBar.Location = New System.Drawing.Point(6, 174)
        Me.DateProgressBar.Size = New System.Drawing.Size(370, 15)
        Me.DateProgressBar.Name = "DateProgressBar"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label91)
        Me.GroupBox21.Controls.Add(Me.PlayMkr1FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr1AmpLabel)
        Me.GroupBox21.Controls.Add(Me.Label92)
        Me.GroupBox21.Controls.Add(Me.PlayMkr2FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr2AmpLabel)
        Me.GroupBox21.Controls.Add(Me.Label93)
        Me.GroupBox21.Controls.Add(Me.PlayMkr3FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr3AmpLabel)
        Me.GroupBox21.Controls.Add(Me.Label94)
        Me.GroupBox21.Controls.Add(Me.PlayMkr4FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr4AmpLabel)
        Me.GroupBox21.Controls.Add(Me.Label95)
        Me.GroupBox21.Controls.Add(Me.PlayMkr5FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr5AmpLabel)
        Me.GroupBox21.Controls.Add(Me.Label96)
        Me.GroupBox21.Controls.Add(Me.PlayMkr6FreqLabel)
        Me.GroupBox21.Controls.Add(Me.PlayMkr6AmpLabel)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 200)
        Me.GroupBox21.Size = New System.Drawing.Size(378, 150)
        Me.GroupBox21.TabIndex = 0
        Me.GroupBox21.Text = "Markers"
        Me.GroupBox21.Name = "GroupBox21"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(6, 21)
        Me.Label91.Text = "M1"
        Me.Label91.Name = "Label91"
        '
        'PlayMkr1FreqLabel
        '
        Me.PlayMkr1FreqLabel.AutoSize = True
        Me.PlayMkr1FreqLabel.Location = New System.Drawing.Point(24, 21)
        Me.PlayMkr1FreqLabel.Text = "--"
        Me.PlayMkr1FreqLabel.Name = "PlayMkr1FreqLabel"
        '
        'PlayMkr1AmpLabel
        '
        Me.PlayMkr1AmpLabel.AutoSize = True
        Me.PlayMkr1AmpLabel.Location = New System.Drawing.Point(178, 21)
        Me.PlayMkr1AmpLabel.Text = "--"
        Me.PlayMkr1AmpLabel.Name = "PlayMkr1AmpLabel"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(6, 47)
        Me.Label92.Text = "M2"
        Me.Label92.Name = "Label92"
        '
        'PlayMkr2FreqLabel
        '
        Me.PlayMkr2FreqLabel.AutoSize = True
        Me.PlayMkr2FreqLabel.Location = New System.Drawing.Point(24, 47)
        Me.PlayMkr2FreqLabel.Text = "--"
        Me.PlayMkr2FreqLabel.Name = "PlayMkr2FreqLabel"
        '
        'PlayMkr2AmpLabel
        '
        Me.PlayMkr2AmpLabel.AutoSize = True
        Me.PlayMkr2AmpLabel.Location = New System.Drawing.Point(178, 47)
        Me.PlayMkr2AmpLabel.Text = "--"
        Me.PlayMkr2AmpLabel.Name = "PlayMkr2AmpLabel"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(6, 73)
        Me.Label93.Text = "M3"
        Me.Label93.Name = "Label93"
        '
        'PlayMkr3FreqLabel
        '
        Me.PlayMkr3FreqLabel.AutoSize = True
        Me.PlayMkr3FreqLabel.Location = New System.Drawing.Point(24, 73)
        Me.PlayMkr3FreqLabel.Text = "--"
        Me.PlayMkr3FreqLabel.Name = "PlayMkr3FreqLabel"
        '
        'PlayMkr3AmpLabel
        '
        Me.PlayMkr3AmpLabel.AutoSize = True
        Me.PlayMkr3AmpLabel.Location = New System.Drawing.Point(178, 73)
        Me.PlayMkr3AmpLabel.Text = "--"
        Me.PlayMkr3AmpLabel.Name = "PlayMkr3AmpLabel"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(6, 99)
        Me.Label94.Text = "M4"
        Me.Label94.Name = "Label94"
        '
        'PlayMkr4FreqLabel
        '
        Me.PlayMkr4FreqLabel.AutoSize = True
        Me.PlayMkr4FreqLabel.Location = New System.Drawing.Point(24, 99)
        Me.PlayMkr4FreqLabel.Text = "--"
        Me.PlayMkr4FreqLabel.Name = "PlayMkr4FreqLabel"
        '
        'PlayMkr4AmpLabel
        '
        Me.PlayMkr4AmpLabel.AutoSize = True
        Me.PlayMkr4AmpLabel.Location = New System.Drawing.Point(178, 99)
        Me.PlayMkr4AmpLabel.Text = "--"
        Me.PlayMkr4AmpLabel.Name = "PlayMkr4AmpLabel"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(6, 125)
        Me.Label95.Text = "M5"
        Me.Label95.Name = "Label95"
        '
        'PlayMkr5FreqLabel
        '
        Me.PlayMkr5FreqLabel.AutoSize = True
        Me.PlayMkr5FreqLabel.Location = New System.Drawing.Point(24, 125)
        Me.PlayMkr5FreqLabel.Text = "--"
        Me.PlayMkr5FreqLabel.Name = "PlayMkr5FreqLabel"
        '
        'PlayMkr5AmpLabel
        '
        Me.PlayMkr5AmpLabel.AutoSize = True
        Me.PlayMkr5AmpLabel.Location = New System.Drawing.Point(178, 125)
        Me.PlayMkr5AmpLabel.Text = "--"
        Me.PlayMkr5AmpLabel.Name = "PlayMkr5AmpLabel"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(6, 151)
        Me.Label96.Text = "M6"
        Me.Label96.Name = "Label96"
        '
        'PlayMkr6FreqLabel
        '
        Me.PlayMkr6FreqLabel.AutoSize = True
        Me.PlayMkr6FreqLabel.Location = New System.Drawing.Point(24, 151)
        Me.PlayMkr6FreqLabel.Text = "--"
        Me.PlayMkr6FreqLabel.Name = "PlayMkr6FreqLabel"
        '
        'PlayMkr6AmpLabel
        '
        Me.PlayMkr6AmpLabel.AutoSize = True
        Me.PlayMkr6AmpLabel.Location = New System.Drawing.Point(178, 151)
        Me.PlayMkr6AmpLabel.Text = "--"
        Me.PlayMkr6AmpLabel.Name = "PlayMkr6AmpLabel"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label97)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr1FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr1AmpLabel)
        Me.GroupBox20.Controls.Add(Me.Label98)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr2FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr2AmpLabel)
        Me.GroupBox20.Controls.Add(Me.Label99)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr3FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr3AmpLabel)
        Me.GroupBox20.Controls.Add(Me.Label100)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr4FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr4AmpLabel)
        Me.GroupBox20.Controls.Add(Me.Label101)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr5FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr5AmpLabel)
        Me.GroupBox20.Controls.Add(Me.Label102)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr6FreqLabel)
        Me.GroupBox20.Controls.Add(Me.PlayDMkr6AmpLabel)
        Me.GroupBox20.Location = New System.Drawing.Point(6, 356)
        Me.GroupBox20.Size = New System.Drawing.Size(378, 150)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.Text = "Delta markers"
        Me.GroupBox20.Name = "GroupBox20"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(6, 21)
        Me.Label97.Text = "D1"
        Me.Label97.Name = "Label97"
        '
        'PlayDMkr1FreqLabel
        '
        Me.PlayDMkr1FreqLabel.AutoSize = True
        Me.PlayDMkr1FreqLabel.Location = New System.Drawing.Point(24, 21)
        Me.PlayDMkr1FreqLabel.Text = "--"
        Me.PlayDMkr1FreqLabel.Name = "PlayDMkr1FreqLabel"
        '
        'PlayDMkr1AmpLabel
        '
        Me.PlayDMkr1AmpLabel.AutoSize = True
        Me.PlayDMkr1AmpLabel.Location = New System.Drawing.Point(178, 21)
        Me.PlayDMkr1AmpLabel.Text = "--"
        Me.PlayDMkr1AmpLabel.Name = "PlayDMkr1AmpLabel"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(6, 47)
        Me.Label98.Text = "D2"
        Me.Label98.Name = "Label98"
        '
        'PlayDMkr2FreqLabel
        '
        Me.PlayDMkr2FreqLabel.AutoSize = True
        Me.PlayDMkr2FreqLabel.Location = New System.Drawing.Point(24, 47)
        Me.PlayDMkr2FreqLabel.Text = "--"
        Me.PlayDMkr2FreqLabel.Name = "PlayDMkr2FreqLabel"
        '
        'PlayDMkr2AmpLabel
        '
        Me.PlayDMkr2AmpLabel.AutoSize = True
        Me.PlayDMkr2AmpLabel.Location = New System.Drawing.Point(178, 47)
        Me.PlayDMkr2AmpLabel.Text = "--"
        Me.PlayDMkr2AmpLabel.Name = "PlayDMkr2AmpLabel"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 73)
        Me.Label99.Text = "D3"
        Me.Label99.Name = "Label99"
        '
        'PlayDMkr3FreqLabel
        '
        Me.PlayDMkr3FreqLabel.AutoSize = True
        Me.PlayDMkr3FreqLabel.Location = New System.Drawing.Point(24, 73)
        Me.PlayDMkr3FreqLabel.Text = "--"
        Me.PlayDMkr3FreqLabel.Name = "PlayDMkr3FreqLabel"
        '
        'PlayDMkr3AmpLabel
        '
        Me.PlayDMkr3AmpLabel.AutoSize = True
        Me.PlayDMkr3AmpLabel.Location = New System.Drawing.Point(178, 73)
        Me.PlayDMkr3AmpLabel.Text = "--"
        Me.PlayDMkr3AmpLabel.Name = "PlayDMkr3AmpLabel"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(6, 99)
        Me.Label100.Text = "D4"
        Me.Label100.Name = "Label100"
        '
        'PlayDMkr4FreqLabel
        '
        Me.PlayDMkr4FreqLabel.AutoSize = True
        Me.PlayDMkr4FreqLabel.Location = New System.Drawing.Point(24, 99)
        Me.PlayDMkr4FreqLabel.Text = "--"
        Me.PlayDMkr4FreqLabel.Name = "PlayDMkr4FreqLabel"
        '
        'PlayDMkr4AmpLabel
        '
        Me.PlayDMkr4AmpLabel.AutoSize = True
        Me.PlayDMkr4AmpLabel.Location = New System.Drawing.Point(178, 99)
        Me.PlayDMkr4AmpLabel.Text = "--"
        Me.PlayDMkr4AmpLabel.Name = "PlayDMkr4AmpLabel"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 125)
        Me.Label101.Text = "D5"
        Me.Label101.Name = "Label101"
        '
        'PlayDMkr5FreqLabel
        '
        Me.PlayDMkr5FreqLabel.AutoSize = True
        Me.PlayDMkr5FreqLabel.Location = New System.Drawing.Point(24, 125)
        Me.PlayDMkr5FreqLabel.Text = "--"
        Me.PlayDMkr5FreqLabel.Name = "PlayDMkr5FreqLabel"
        '
        'PlayDMkr5AmpLabel
        '
        Me.PlayDMkr5AmpLabel.AutoSize = True
        Me.PlayDMkr5AmpLabel.Location = New System.Drawing.Point(178, 125)
        Me.PlayDMkr5AmpLabel.Text = "--"
        Me.PlayDMkr5AmpLabel.Name = "PlayDMkr5AmpLabel"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(6, 151)
        Me.Label102.Text = "D6"
        Me.Label102.Name = "Label102"
        '
        'PlayDMkr6FreqLabel
        '
        Me.PlayDMkr6FreqLabel.AutoSize = True
        Me.PlayDMkr6FreqLabel.Location = New System.Drawing.Point(24, 151)
        Me.PlayDMkr6FreqLabel.Text = "--"
        Me.PlayDMkr6FreqLabel.Name = "PlayDMkr6FreqLabel"
        '
        'PlayDMkr6AmpLabel
        '
        Me.PlayDMkr6AmpLabel.AutoSize = True
        Me.PlayDMkr6AmpLabel.Location = New System.Drawing.Point(178, 151)
        Me.PlayDMkr6AmpLabel.Text = "--"
        Me.PlayDMkr6AmpLabel.Name = "PlayDMkr6AmpLabel"
        '
        'Timer1
        '
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer4
        '
        '
        'RecordTimer
        '
        Me.RecordTimer.Interval = 1000
        '
        'SendEMailTimer
        '
        '
        'ImageSaveFileDialog
        '
        Me.ImageSaveFileDialog.Filter = "PNG|*.png"
        '
        'SettingSaveFileDialog
        '
        Me.SettingSaveFileDialog.Filter = "Setting|*.set"
        '
        'SettingOpenFileDialog
        '
        Me.SettingOpenFileDialog.Filter = "Setting|*.set"
        '
        'RecordSaveFileDialog
        '
        Me.RecordSaveFileDialog.Filter = "Record|*.rec"
        '
        'RecordOpenFileDialog
        '
        Me.RecordOpenFileDialog.Filter = "Record|*.rec"
        '
        'CSVSaveFileDialog
        '
        Me.CSVSaveFileDialog.Filter = "CSV|*.csv"
        '
        'GetTrace
        '
        Me.ClientSize = New System.Drawing.Size(1100, 725)
        Me.Name = "GetTrace"
        Me.Text = "Get Trace"
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.GetToolStrip)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub








    Friend WithEvents TracePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GetToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RunToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StopToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents AttLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RefValueLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Rel10Label As System.Windows.Forms.Label
    Friend WithEvents Rel9Label As System.Windows.Forms.Label
    Friend WithEvents Rel8Label As System.Windows.Forms.Label
    Friend WithEvents Rel7Label As System.Windows.Forms.Label
    Friend WithEvents Rel1Label As System.Windows.Forms.Label
    Friend WithEvents Rel6Label As System.Windows.Forms.Label
    Friend WithEvents Rel5Label As System.Windows.Forms.Label
    Friend WithEvents Rel4Label As System.Windows.Forms.Label
    Friend WithEvents Rel3Label As System.Windows.Forms.Label
    Friend WithEvents Rel2Label As System.Windows.Forms.Label
    Friend WithEvents MainScalePicture As System.Windows.Forms.PictureBox
    Friend WithEvents SpanFreqLabel As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SweepLabel As System.Windows.Forms.Label
    Friend WithEvents VBWLabel As System.Windows.Forms.Label
    Friend WithEvents RBWLabel As System.Windows.Forms.Label
    Friend WithEvents StopFreqLabel As System.Windows.Forms.Label
    Friend WithEvents CenterFreqLabel As System.Windows.Forms.Label
    Friend WithEvents StartFreqLabel As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DevicenameGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DeviceNameLabel As System.Windows.Forms.Label
    Friend WithEvents ConnectionPortGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TCPIPComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GPIBComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents USBComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TCPIPRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GPIBRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents USBRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents COMComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SettingGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents VBWComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Rel11Label As System.Windows.Forms.Label
    Friend WithEvents Mkr2NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mkr2DeltaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mkr2TacComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Mkr5NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mkr5DeltaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mkr5TacComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Mkr6NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mkr6DeltaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mkr6TacComboBox As System.Windows.Forms.ComboBox
End Class
