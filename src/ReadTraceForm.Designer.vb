Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SettingToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RefreshToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.StartToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StopToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PictureToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ViewTraceSaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PeakTableToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.EditPeakTableToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ProbeFactorToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CableLossToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PreampFactorToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.printerpreviewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.WebToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Trace1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trace10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewTrace10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ReadTraceToolStrip = New System.Windows.Forms.ToolStrip
        Me.Label1 = New System.Windows.Forms.Label
        Me.RefValueLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ScaleLabel = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.AttLabel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DataLabel = New System.Windows.Forms.Label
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
        Me.MainLabelLine = New System.Windows.Forms.Label
        Me.MainMarLabelLine = New System.Windows.Forms.Label
        Me.AdditionalLabelLine = New System.Windows.Forms.Label
        Me.AdditionalMarLabelLine = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ModeNameLabel = New System.Windows.Forms.Label
        Me.ModeNameDescriptionLabel = New System.Windows.Forms.Label
        Me.CapturingGroupBox = New System.Windows.Forms.GroupBox
        Me.SweepProgressBar = New System.Windows.Forms.ProgressBar
        Me.Peak1PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak2PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak3PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak4PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak5PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak6PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak7PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak8PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak9PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak10PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak11PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak12PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak13PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak14PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak15PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak16PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak17PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak18PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak19PictureBox = New System.Windows.Forms.PictureBox
        Me.Peak20PictureBox = New System.Windows.Forms.PictureBox
        Me.SettingGroupBox = New System.Windows.Forms.GroupBox
        Me.SetTabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SeteingOKButton = New System.Windows.Forms.Button
        Me.DevicenameGroupBox = New System.Windows.Forms.GroupBox
        Me.DeviceNameLabel = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComPortRadioButton = New System.Windows.Forms.RadioButton
        Me.USBRadioButton = New System.Windows.Forms.RadioButton
        Me.GPIBRadioButton = New System.Windows.Forms.RadioButton
        Me.TCPIPRadioButton = New System.Windows.Forms.RadioButton
        Me.COMComboBox = New System.Windows.Forms.ComboBox
        Me.USBComboBox = New System.Windows.Forms.ComboBox
        Me.GPIBComboBox = New System.Windows.Forms.ComboBox
        Me.TCPIPComboBox = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.BauRateComboBox = New System.Windows.Forms.ComboBox
        Me.WirelessGroupBox = New System.Windows.Forms.GroupBox
        Me.WirelessRadioButton = New System.Windows.Forms.RadioButton
        Me.IP1TextBox = New System.Windows.Forms.TextBox
        Me.IPPoint1Label = New System.Windows.Forms.Label
        Me.IP2TextBox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.IP3TextBox = New System.Windows.Forms.TextBox
        Me.IPPoint3Label = New System.Windows.Forms.Label
        Me.IP4TextBox = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ModeNameComboBox = New System.Windows.Forms.ComboBox
        Me.CWRadioButton = New System.Windows.Forms.RadioButton
        Me.MaxHoldRadioButton = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.DetectionComboBox = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.VBWComboBox = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ReflevelTextBox = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ScaleComboBox = New System.Windows.Forms.ComboBox
        Me.ThresholdCheckBox = New System.Windows.Forms.CheckBox
        Me.ThresholdNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.OpenIntervalCheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.BandAComboBox = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.BandBComboBox = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.BandCComboBox = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.BandDComboBox = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.BandEComboBox = New System.Windows.Forms.ComboBox
        Me.PreampAutoCheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.EMIFolderTextBox = New System.Windows.Forms.TextBox
        Me.OpenFolderButton = New System.Windows.Forms.Button
        Me.FileListMenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Label28 = New System.Windows.Forms.Label
        Me.FailMaskComboBox = New System.Windows.Forms.ComboBox
        Me.FailMaskLabel = New System.Windows.Forms.Label
        Me.AdditionalCheckBox = New System.Windows.Forms.CheckBox
        Me.AdditionalComboBox = New System.Windows.Forms.ComboBox
        Me.AddLimitButton = New System.Windows.Forms.Button
        Me.AdditionalLabel = New System.Windows.Forms.Label
        Me.FileListMenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.Label29 = New System.Windows.Forms.Label
        Me.WaringMaskComboBox = New System.Windows.Forms.ComboBox
        Me.WaringMaskLabel = New System.Windows.Forms.Label
        Me.CheckBoxMarginAdd = New System.Windows.Forms.CheckBox
        Me.MarginAddNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.StandardMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddStandardMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddOtherMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EN55011MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConductionMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.RadiationMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.EN55012MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EN55014MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EN55015MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConductionMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.RadiationMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.EN55022MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConductionMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.RadiationMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.EN55025MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConductionMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.RadiationMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.EN55032MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEN55011MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddConductionMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddRadiationMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEN55012MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEN55014MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEN55015MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddConductionMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddRadiationMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEN55022MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddConductionMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddRadiationMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEN55025MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddConductionMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddRadiationMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEN55032MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label31 = New System.Windows.Forms.Label
        Me.EUTTextBox = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.ClientTextBox = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.ModelTextBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.PowerVTextBox = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.PowerHzTextBox = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TemperatureTextBox = New System.Windows.Forms.TextBox
        Me.TemperatureUnitComboBox = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.HumidityTextBox = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.DistanceTextBox = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.SerialNoTextBox = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.OperatorTextBox = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.ConditionTextBox = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TestSiteTextBox = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.MemoTextBox = New System.Windows.Forms.TextBox
        Me.PeakGroupBox = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Peak1FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak1AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak1ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak1CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak1PreampLabel = New System.Windows.Forms.Label
        Me.Peak1AmpLabel = New System.Windows.Forms.Label
        Me.Limit1Label = New System.Windows.Forms.Label
        Me.Over1Label = New System.Windows.Forms.Label
        Me.Warning1Label = New System.Windows.Forms.Label
        Me.Fail1Label = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Peak2FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak2AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak2ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak2CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak2PreampLabel = New System.Windows.Forms.Label
        Me.Peak2AmpLabel = New System.Windows.Forms.Label
        Me.Limit2Label = New System.Windows.Forms.Label
        Me.Over2Label = New System.Windows.Forms.Label
        Me.Warning2Label = New System.Windows.Forms.Label
        Me.Fail2Label = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Peak3FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak3AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak3ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak3CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak3PreampLabel = New System.Windows.Forms.Label
        Me.Peak3AmpLabel = New System.Windows.Forms.Label
        Me.Limit3Label = New System.Windows.Forms.Label
        Me.Over3Label = New System.Windows.Forms.Label
        Me.Warning3Label = New System.Windows.Forms.Label
        Me.Fail3Label = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Peak4FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak4AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak4ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak4CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak4PreampLabel = New System.Windows.Forms.Label
        Me.Peak4AmpLabel = New System.Windows.Forms.Label
        Me.Limit4Label = New System.Windows.Forms.Label
        Me.Over4Label = New System.Windows.Forms.Label
        Me.Warning4Label = New System.Windows.Forms.Label
        Me.Fail4Label = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Peak5FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak5AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak5ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak5CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak5PreampLabel = New System.Windows.Forms.Label
        Me.Peak5AmpLabel = New System.Windows.Forms.Label
        Me.Limit5Label = New System.Windows.Forms.Label
        Me.Over5Label = New System.Windows.Forms.Label
        Me.Warning5Label = New System.Windows.Forms.Label
        Me.Fail5Label = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Peak6FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak6AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak6ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak6CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak6PreampLabel = New System.Windows.Forms.Label
        Me.Peak6AmpLabel = New System.Windows.Forms.Label
        Me.Limit6Label = New System.Windows.Forms.Label
        Me.Over6Label = New System.Windows.Forms.Label
        Me.Warning6Label = New System.Windows.Forms.Label
        Me.Fail6Label = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Peak7FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak7AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak7ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak7CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak7PreampLabel = New System.Windows.Forms.Label
        Me.Peak7AmpLabel = New System.Windows.Forms.Label
        Me.Limit7Label = New System.Windows.Forms.Label
        Me.Over7Label = New System.Windows.Forms.Label
        Me.Warning7Label = New System.Windows.Forms.Label
        Me.Fail7Label = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Peak8FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak8AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak8ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak8CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak8PreampLabel = New System.Windows.Forms.Label
        Me.Peak8AmpLabel = New System.Windows.Forms.Label
        Me.Limit8Label = New System.Windows.Forms.Label
        Me.Over8Label = New System.Windows.Forms.Label
        Me.Warning8Label = New System.Windows.Forms.Label
        Me.Fail8Label = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Peak9FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak9AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak9ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak9CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak9PreampLabel = New System.Windows.Forms.Label
        Me.Peak9AmpLabel = New System.Windows.Forms.Label
        Me.Limit9Label = New System.Windows.Forms.Label
        Me.Over9Label = New System.Windows.Forms.Label
        Me.Warning9Label = New System.Windows.Forms.Label
        Me.Fail9Label = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Peak10FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak10AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak10ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak10CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak10PreampLabel = New System.Windows.Forms.Label
        Me.Peak10AmpLabel = New System.Windows.Forms.Label
        Me.Limit10Label = New System.Windows.Forms.Label
        Me.Over10Label = New System.Windows.Forms.Label
        Me.Warning10Label = New System.Windows.Forms.Label
        Me.Fail10Label = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Peak11FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak11AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak11ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak11CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak11PreampLabel = New System.Windows.Forms.Label
        Me.Peak11AmpLabel = New System.Windows.Forms.Label
        Me.Limit11Label = New System.Windows.Forms.Label
        Me.Over11Label = New System.Windows.Forms.Label
        Me.Warning11Label = New System.Windows.Forms.Label
        Me.Fail11Label = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Peak12FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak12AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak12ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak12CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak12PreampLabel = New System.Windows.Forms.Label
        Me.Peak12AmpLabel = New System.Windows.Forms.Label
        Me.Limit12Label = New System.Windows.Forms.Label
        Me.Over12Label = New System.Windows.Forms.Label
        Me.Warning12Label = New System.Windows.Forms.Label
        Me.Fail12Label = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Peak13FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak13AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak13ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak13CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak13PreampLabel = New System.Windows.Forms.Label
        Me.Peak13AmpLabel = New System.Windows.Forms.Label
        Me.Limit13Label = New System.Windows.Forms.Label
        Me.Over13Label = New System.Windows.Forms.Label
        Me.Warning13Label = New System.Windows.Forms.Label
        Me.Fail13Label = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Peak14FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak14AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak14ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak14CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak14PreampLabel = New System.Windows.Forms.Label
        Me.Peak14AmpLabel = New System.Windows.Forms.Label
        Me.Limit14Label = New System.Windows.Forms.Label
        Me.Over14Label = New System.Windows.Forms.Label
        Me.Warning14Label = New System.Windows.Forms.Label
        Me.Fail14Label = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Peak15FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak15AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak15ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak15CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak15PreampLabel = New System.Windows.Forms.Label
        Me.Peak15AmpLabel = New System.Windows.Forms.Label
        Me.Limit15Label = New System.Windows.Forms.Label
        Me.Over15Label = New System.Windows.Forms.Label
        Me.Warning15Label = New System.Windows.Forms.Label
        Me.Fail15Label = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Peak16FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak16AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak16ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak16CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak16PreampLabel = New System.Windows.Forms.Label
        Me.Peak16AmpLabel = New System.Windows.Forms.Label
        Me.Limit16Label = New System.Windows.Forms.Label
        Me.Over16Label = New System.Windows.Forms.Label
        Me.Warning16Label = New System.Windows.Forms.Label
        Me.Fail16Label = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Peak17FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak17AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak17ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak17CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak17PreampLabel = New System.Windows.Forms.Label
        Me.Peak17AmpLabel = New System.Windows.Forms.Label
        Me.Limit17Label = New System.Windows.Forms.Label
        Me.Over17Label = New System.Windows.Forms.Label
        Me.Warning17Label = New System.Windows.Forms.Label
        Me.Fail17Label = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Peak18FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak18AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak18ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak18CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak18PreampLabel = New System.Windows.Forms.Label
        Me.Peak18AmpLabel = New System.Windows.Forms.Label
        Me.Limit18Label = New System.Windows.Forms.Label
        Me.Over18Label = New System.Windows.Forms.Label
        Me.Warning18Label = New System.Windows.Forms.Label
        Me.Fail18Label = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Peak19FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak19AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak19ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak19CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak19PreampLabel = New System.Windows.Forms.Label
        Me.Peak19AmpLabel = New System.Windows.Forms.Label
        Me.Limit19Label = New System.Windows.Forms.Label
        Me.Over19Label = New System.Windows.Forms.Label
        Me.Warning19Label = New System.Windows.Forms.Label
        Me.Fail19Label = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Peak20FreqLabel = New System.Windows.Forms.Label
        Me.ReadPeak20AmpLabel = New System.Windows.Forms.Label
        Me.ReadPeak20ProbeLabel = New System.Windows.Forms.Label
        Me.ReadPeak20CableLabel = New System.Windows.Forms.Label
        Me.ReadPeak20PreampLabel = New System.Windows.Forms.Label
        Me.Peak20AmpLabel = New System.Windows.Forms.Label
        Me.Limit20Label = New System.Windows.Forms.Label
        Me.Over20Label = New System.Windows.Forms.Label
        Me.Warning20Label = New System.Windows.Forms.Label
        Me.Fail20Label = New System.Windows.Forms.Label
        Me.PeakTableSortGroupBox = New System.Windows.Forms.GroupBox
        Me.SortFreqRadioButton = New System.Windows.Forms.RadioButton
        Me.SortAmpRadioButton = New System.Windows.Forms.RadioButton
        Me.EditPeakTableGroupBox = New System.Windows.Forms.GroupBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label357 = New System.Windows.Forms.Label
        Me.Label358 = New System.Windows.Forms.Label
        Me.Label359 = New System.Windows.Forms.Label
        Me.Label360 = New System.Windows.Forms.Label
        Me.EditFreq1TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp1Label = New System.Windows.Forms.Label
        Me.EditReadPeak1ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak1CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak1PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel1Label = New System.Windows.Forms.Label
        Me.EditLimit1Label = New System.Windows.Forms.Label
        Me.EditOver1Label = New System.Windows.Forms.Label
        Me.EditWarning1Label = New System.Windows.Forms.Label
        Me.EditFail1Label = New System.Windows.Forms.Label
        Me.Label361 = New System.Windows.Forms.Label
        Me.EditFreq2TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp2Label = New System.Windows.Forms.Label
        Me.EditReadPeak2ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak2CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak2PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel2Label = New System.Windows.Forms.Label
        Me.EditLimit2Label = New System.Windows.Forms.Label
        Me.EditOver2Label = New System.Windows.Forms.Label
        Me.EditWarning2Label = New System.Windows.Forms.Label
        Me.EditFail2Label = New System.Windows.Forms.Label
        Me.Label362 = New System.Windows.Forms.Label
        Me.EditFreq3TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp3Label = New System.Windows.Forms.Label
        Me.EditReadPeak3ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak3CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak3PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel3Label = New System.Windows.Forms.Label
        Me.EditLimit3Label = New System.Windows.Forms.Label
        Me.EditOver3Label = New System.Windows.Forms.Label
        Me.EditWarning3Label = New System.Windows.Forms.Label
        Me.EditFail3Label = New System.Windows.Forms.Label
        Me.Label363 = New System.Windows.Forms.Label
        Me.EditFreq4TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp4Label = New System.Windows.Forms.Label
        Me.EditReadPeak4ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak4CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak4PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel4Label = New System.Windows.Forms.Label
        Me.EditLimit4Label = New System.Windows.Forms.Label
        Me.EditOver4Label = New System.Windows.Forms.Label
        Me.EditWarning4Label = New System.Windows.Forms.Label
        Me.EditFail4Label = New System.Windows.Forms.Label
        Me.Label364 = New System.Windows.Forms.Label
        Me.EditFreq5TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp5Label = New System.Windows.Forms.Label
        Me.EditReadPeak5ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak5CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak5PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel5Label = New System.Windows.Forms.Label
        Me.EditLimit5Label = New System.Windows.Forms.Label
        Me.EditOver5Label = New System.Windows.Forms.Label
        Me.EditWarning5Label = New System.Windows.Forms.Label
        Me.EditFail5Label = New System.Windows.Forms.Label
        Me.Label365 = New System.Windows.Forms.Label
        Me.EditFreq6TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp6Label = New System.Windows.Forms.Label
        Me.EditReadPeak6ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak6CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak6PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel6Label = New System.Windows.Forms.Label
        Me.EditLimit6Label = New System.Windows.Forms.Label
        Me.EditOver6Label = New System.Windows.Forms.Label
        Me.EditWarning6Label = New System.Windows.Forms.Label
        Me.EditFail6Label = New System.Windows.Forms.Label
        Me.Label366 = New System.Windows.Forms.Label
        Me.EditFreq7TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp7Label = New System.Windows.Forms.Label
        Me.EditReadPeak7ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak7CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak7PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel7Label = New System.Windows.Forms.Label
        Me.EditLimit7Label = New System.Windows.Forms.Label
        Me.EditOver7Label = New System.Windows.Forms.Label
        Me.EditWarning7Label = New System.Windows.Forms.Label
        Me.EditFail7Label = New System.Windows.Forms.Label
        Me.Label367 = New System.Windows.Forms.Label
        Me.EditFreq8TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp8Label = New System.Windows.Forms.Label
        Me.EditReadPeak8ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak8CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak8PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel8Label = New System.Windows.Forms.Label
        Me.EditLimit8Label = New System.Windows.Forms.Label
        Me.EditOver8Label = New System.Windows.Forms.Label
        Me.EditWarning8Label = New System.Windows.Forms.Label
        Me.EditFail8Label = New System.Windows.Forms.Label
        Me.Label368 = New System.Windows.Forms.Label
        Me.EditFreq9TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp9Label = New System.Windows.Forms.Label
        Me.EditReadPeak9ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak9CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak9PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel9Label = New System.Windows.Forms.Label
        Me.EditLimit9Label = New System.Windows.Forms.Label
        Me.EditOver9Label = New System.Windows.Forms.Label
        Me.EditWarning9Label = New System.Windows.Forms.Label
        Me.EditFail9Label = New System.Windows.Forms.Label
        Me.Label369 = New System.Windows.Forms.Label
        Me.EditFreq10TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp10Label = New System.Windows.Forms.Label
        Me.EditReadPeak10ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak10CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak10PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel10Label = New System.Windows.Forms.Label
        Me.EditLimit10Label = New System.Windows.Forms.Label
        Me.EditOver10Label = New System.Windows.Forms.Label
        Me.EditWarning10Label = New System.Windows.Forms.Label
        Me.EditFail10Label = New System.Windows.Forms.Label
        Me.Label370 = New System.Windows.Forms.Label
        Me.EditFreq11TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp11Label = New System.Windows.Forms.Label
        Me.EditReadPeak11ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak11CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak11PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel11Label = New System.Windows.Forms.Label
        Me.EditLimit11Label = New System.Windows.Forms.Label
        Me.EditOver11Label = New System.Windows.Forms.Label
        Me.EditWarning11Label = New System.Windows.Forms.Label
        Me.EditFail11Label = New System.Windows.Forms.Label
        Me.Label371 = New System.Windows.Forms.Label
        Me.EditFreq12TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp12Label = New System.Windows.Forms.Label
        Me.EditReadPeak12ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak12CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak12PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel12Label = New System.Windows.Forms.Label
        Me.EditLimit12Label = New System.Windows.Forms.Label
        Me.EditOver12Label = New System.Windows.Forms.Label
        Me.EditWarning12Label = New System.Windows.Forms.Label
        Me.EditFail12Label = New System.Windows.Forms.Label
        Me.Label372 = New System.Windows.Forms.Label
        Me.EditFreq13TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp13Label = New System.Windows.Forms.Label
        Me.EditReadPeak13ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak13CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak13PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel13Label = New System.Windows.Forms.Label
        Me.EditLimit13Label = New System.Windows.Forms.Label
        Me.EditOver13Label = New System.Windows.Forms.Label
        Me.EditWarning13Label = New System.Windows.Forms.Label
        Me.EditFail13Label = New System.Windows.Forms.Label
        Me.Label373 = New System.Windows.Forms.Label
        Me.EditFreq14TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp14Label = New System.Windows.Forms.Label
        Me.EditReadPeak14ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak14CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak14PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel14Label = New System.Windows.Forms.Label
        Me.EditLimit14Label = New System.Windows.Forms.Label
        Me.EditOver14Label = New System.Windows.Forms.Label
        Me.EditWarning14Label = New System.Windows.Forms.Label
        Me.EditFail14Label = New System.Windows.Forms.Label
        Me.Label374 = New System.Windows.Forms.Label
        Me.EditFreq15TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp15Label = New System.Windows.Forms.Label
        Me.EditReadPeak15ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak15CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak15PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel15Label = New System.Windows.Forms.Label
        Me.EditLimit15Label = New System.Windows.Forms.Label
        Me.EditOver15Label = New System.Windows.Forms.Label
        Me.EditWarning15Label = New System.Windows.Forms.Label
        Me.EditFail15Label = New System.Windows.Forms.Label
        Me.Label375 = New System.Windows.Forms.Label
        Me.EditFreq16TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp16Label = New System.Windows.Forms.Label
        Me.EditReadPeak16ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak16CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak16PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel16Label = New System.Windows.Forms.Label
        Me.EditLimit16Label = New System.Windows.Forms.Label
        Me.EditOver16Label = New System.Windows.Forms.Label
        Me.EditWarning16Label = New System.Windows.Forms.Label
        Me.EditFail16Label = New System.Windows.Forms.Label
        Me.Label376 = New System.Windows.Forms.Label
        Me.EditFreq17TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp17Label = New System.Windows.Forms.Label
        Me.EditReadPeak17ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak17CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak17PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel17Label = New System.Windows.Forms.Label
        Me.EditLimit17Label = New System.Windows.Forms.Label
        Me.EditOver17Label = New System.Windows.Forms.Label
        Me.EditWarning17Label = New System.Windows.Forms.Label
        Me.EditFail17Label = New System.Windows.Forms.Label
        Me.Label377 = New System.Windows.Forms.Label
        Me.EditFreq18TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp18Label = New System.Windows.Forms.Label
        Me.EditReadPeak18ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak18CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak18PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel18Label = New System.Windows.Forms.Label
        Me.EditLimit18Label = New System.Windows.Forms.Label
        Me.EditOver18Label = New System.Windows.Forms.Label
        Me.EditWarning18Label = New System.Windows.Forms.Label
        Me.EditFail18Label = New System.Windows.Forms.Label
        Me.Label378 = New System.Windows.Forms.Label
        Me.EditFreq19TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp19Label = New System.Windows.Forms.Label
        Me.EditReadPeak19ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak19CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak19PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel19Label = New System.Windows.Forms.Label
        Me.EditLimit19Label = New System.Windows.Forms.Label
        Me.EditOver19Label = New System.Windows.Forms.Label
        Me.EditWarning19Label = New System.Windows.Forms.Label
        Me.EditFail19Label = New System.Windows.Forms.Label
        Me.Label379 = New System.Windows.Forms.Label
        Me.EditFreq20TextBox = New System.Windows.Forms.TextBox
        Me.EditReadAmp20Label = New System.Windows.Forms.Label
        Me.EditReadPeak20ProbeLabel = New System.Windows.Forms.Label
        Me.EditReadPeak20CableLabel = New System.Windows.Forms.Label
        Me.EditReadPeak20PreampLabel = New System.Windows.Forms.Label
        Me.EditReadLevel20Label = New System.Windows.Forms.Label
        Me.EditLimit20Label = New System.Windows.Forms.Label
        Me.EditOver20Label = New System.Windows.Forms.Label
        Me.EditWarning20Label = New System.Windows.Forms.Label
        Me.EditFail20Label = New System.Windows.Forms.Label
        Me.EditPeakSearchGroupBox = New System.Windows.Forms.GroupBox
        Me.AddPeakButton = New System.Windows.Forms.Button
        Me.ButtonClean = New System.Windows.Forms.Button
        Me.ProbeFactorGroupBox = New System.Windows.Forms.GroupBox
        Me.ProbeFactorTableGroupBox = New System.Windows.Forms.GroupBox
        Me.ProbeFactorDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenProbeFactorButton = New System.Windows.Forms.Button
        Me.SaveProbeFactorButton = New System.Windows.Forms.Button
        Me.CableLossGroupBox = New System.Windows.Forms.GroupBox
        Me.CableLossTableGroupBox = New System.Windows.Forms.GroupBox
        Me.CableLossDataGridView = New System.Windows.Forms.DataGridView
        Me.FrequencyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmplitudeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenCableLossButton = New System.Windows.Forms.Button
        Me.SaveCableLossButton = New System.Windows.Forms.Button
        Me.PreampFactorGroupBox = New System.Windows.Forms.GroupBox
        Me.PreampFactorTableGroupBox = New System.Windows.Forms.GroupBox
        Me.PreampFactorDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenPreampFactorButton = New System.Windows.Forms.Button
        Me.SavePreampFactorButton = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.SaveViewTraceFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.OpenViewTraceFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.OpenProbeFactorFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialogProbeFactor = New System.Windows.Forms.SaveFileDialog
        Me.OpenCableLossFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveCableLossFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.OpenPreampFactorFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SavePreampFactorFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.SuspendLayout()
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Trace1ToolStripMenuItem, Me.Trace2ToolStripMenuItem, Me.Trace3ToolStripMenuItem, Me.Trace4ToolStripMenuItem, Me.Trace5ToolStripMenuItem, Me.Trace6ToolStripMenuItem, Me.Trace7ToolStripMenuItem, Me.Trace8ToolStripMenuItem, Me.Trace9ToolStripMenuItem, Me.Trace10ToolStripMenuItem})
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTrace1ToolStripMenuItem, Me.ViewTrace2ToolStripMenuItem, Me.ViewTrace3ToolStripMenuItem, Me.ViewTrace4ToolStripMenuItem, Me.ViewTrace5ToolStripMenuItem, Me.ViewTrace6ToolStripMenuItem, Me.ViewTrace7ToolStripMenuItem, Me.ViewTrace8ToolStripMenuItem, Me.ViewTrace9ToolStripMenuItem, Me.ViewTrace10ToolStripMenuItem})
        Me.FileListMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardMenuItem, Me.OtherMenuItem})
        Me.FileListMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddStandardMenuItem, Me.AddOtherMenuItem})
        Me.StandardMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EN55011MenuItem, Me.EN55012MenuItem, Me.EN55014MenuItem, Me.EN55015MenuItem, Me.EN55022MenuItem, Me.EN55025MenuItem, Me.EN55032MenuItem})
        Me.EN55011MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConductionMenuItem11, Me.RadiationMenuItem11})
        Me.EN55015MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConductionMenuItem15, Me.RadiationMenuItem15})
        Me.EN55022MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConductionMenuItem22, Me.RadiationMenuItem22})
        Me.EN55025MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConductionMenuItem25, Me.RadiationMenuItem25})
        Me.AddStandardMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddEN55011MenuItem, Me.AddEN55012MenuItem, Me.AddEN55014MenuItem, Me.AddEN55015MenuItem, Me.AddEN55022MenuItem, Me.AddEN55025MenuItem, Me.AddEN55032MenuItem})
        Me.AddEN55011MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddConductionMenuItem11, Me.AddRadiationMenuItem11})
        Me.AddEN55015MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddConductionMenuItem15, Me.AddRadiationMenuItem15})
        Me.AddEN55022MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddConductionMenuItem22, Me.AddRadiationMenuItem22})
        Me.AddEN55025MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddConductionMenuItem25, Me.AddRadiationMenuItem25})
        '
        'SettingToolStripButton
        '
        Me.SettingToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SettingToolStripButton.Text = "Setting"
        Me.SettingToolStripButton.Name = "SettingToolStripButton"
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
        'StartToolStripButton
        '
        Me.StartToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StartToolStripButton.Text = "Start"
        Me.StartToolStripButton.Name = "StartToolStripButton"
        '
        'StopToolStripButton
        '
        Me.StopToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StopToolStripButton.Text = "Stop"
        Me.StopToolStripButton.Enabled = False
        Me.StopToolStripButton.Name = "StopToolStripButton"
        '
        'PictureToolStripButton
        '
        Me.PictureToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PictureToolStripButton.Text = "Single sweep"
        Me.PictureToolStripButton.Name = "PictureToolStripButton"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.Text = "Store trace"
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Text = "View trace"
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ViewTraceSaveToolStripButton
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Text = "Open traces"
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ViewTraceSaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ViewTraceSaveToolStripButton.Text = "Save traces"
        Me.ViewTraceSaveToolStripButton.Name = "ViewTraceSaveToolStripButton"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'PeakTableToolStripButton
        '
        Me.PeakTableToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PeakTableToolStripButton.Text = "Peak table"
        Me.PeakTableToolStripButton.CheckOnClick = True
        Me.PeakTableToolStripButton.Checked = True
        Me.PeakTableToolStripButton.Name = "PeakTableToolStripButton"
        '
        'EditPeakTableToolStripButton
        '
        Me.EditPeakTableToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EditPeakTableToolStripButton.Text = "Edit peak table"
        Me.EditPeakTableToolStripButton.CheckOnClick = True
        Me.EditPeakTableToolStripButton.Name = "EditPeakTableToolStripButton"
        '
        'ProbeFactorToolStripButton
        '
        Me.ProbeFactorToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ProbeFactorToolStripButton.Text = "Probe factor"
        Me.ProbeFactorToolStripButton.Name = "ProbeFactorToolStripButton"
        '
        'CableLossToolStripButton
        '
        Me.CableLossToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CableLossToolStripButton.Text = "Cable loss"
        Me.CableLossToolStripButton.Name = "CableLossToolStripButton"
        '
        'PreampFactorToolStripButton
        '
        Me.PreampFactorToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PreampFactorToolStripButton.Text = "Preamp"
        Me.PreampFactorToolStripButton.Name = "PreampFactorToolStripButton"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Text = "Save"
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PrintToolStripButton.Text = "Print"
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        '
        'printerpreviewToolStripButton
        '
        Me.printerpreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.printerpreviewToolStripButton.Text = "Preview"
        Me.printerpreviewToolStripButton.Name = "printerpreviewToolStripButton"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'WebToolStripButton
        '
        Me.WebToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.WebToolStripButton.Text = "Web"
        Me.WebToolStripButton.Name = "WebToolStripButton"
        '
        'Trace1ToolStripMenuItem
        '
        Me.Trace1ToolStripMenuItem.Text = "Trace 1"
        Me.Trace1ToolStripMenuItem.Name = "Trace1ToolStripMenuItem"
        '
        'ViewTrace1ToolStripMenuItem
        '
        Me.ViewTrace1ToolStripMenuItem.Text = "Trace 1"
        Me.ViewTrace1ToolStripMenuItem.Enabled = False
        Me.ViewTrace1ToolStripMenuItem.Name = "ViewTrace1ToolStripMenuItem"
        '
        'Trace2ToolStripMenuItem
        '
        Me.Trace2ToolStripMenuItem.Text = "Trace 2"
        Me.Trace2ToolStripMenuItem.Name = "Trace2ToolStripMenuItem"
        '
        'ViewTrace2ToolStripMenuItem
        '
        Me.ViewTrace2ToolStripMenuItem.Text = "Trace 2"
        Me.ViewTrace2ToolStripMenuItem.Enabled = False
        Me.ViewTrace2ToolStripMenuItem.Name = "ViewTrace2ToolStripMenuItem"
        '
        'Trace3ToolStripMenuItem
        '
        Me.Trace3ToolStripMenuItem.Text = "Trace 3"
        Me.Trace3ToolStripMenuItem.Name = "Trace3ToolStripMenuItem"
        '
        'ViewTrace3ToolStripMenuItem
        '
        Me.ViewTrace3ToolStripMenuItem.Text = "Trace 3"
        Me.ViewTrace3ToolStripMenuItem.Enabled = False
        Me.ViewTrace3ToolStripMenuItem.Name = "ViewTrace3ToolStripMenuItem"
        '
        'Trace4ToolStripMenuItem
        '
        Me.Trace4ToolStripMenuItem.Text = "Trace 4"
        Me.Trace4ToolStripMenuItem.Name = "Trace4ToolStripMenuItem"
        '
        'ViewTrace4ToolStripMenuItem
        '
        Me.ViewTrace4ToolStripMenuItem.Text = "Trace 4"
        Me.ViewTrace4ToolStripMenuItem.Enabled = False
        Me.ViewTrace4ToolStripMenuItem.Name = "ViewTrace4ToolStripMenuItem"
        '
        'Trace5ToolStripMenuItem
        '
        Me.Trace5ToolStripMenuItem.Text = "Trace 5"
        Me.Trace5ToolStripMenuItem.Name = "Trace5ToolStripMenuItem"
        '
        'ViewTrace5ToolStripMenuItem
        '
        Me.ViewTrace5ToolStripMenuItem.Text = "Trace 5"
        Me.ViewTrace5ToolStripMenuItem.Enabled = False
        Me.ViewTrace5ToolStripMenuItem.Name = "ViewTrace5ToolStripMenuItem"
        '
        'Trace6ToolStripMenuItem
        '
        Me.Trace6ToolStripMenuItem.Text = "Trace 6"
        Me.Trace6ToolStripMenuItem.Name = "Trace6ToolStripMenuItem"
        '
        'ViewTrace6ToolStripMenuItem
        '
        Me.ViewTrace6ToolStripMenuItem.Text = "Trace 6"
        Me.ViewTrace6ToolStripMenuItem.Enabled = False
        Me.ViewTrace6ToolStripMenuItem.Name = "ViewTrace6ToolStripMenuItem"
        '
        'Trace7ToolStripMenuItem
        '
        Me.Trace7ToolStripMenuItem.Text = "Trace 7"
        Me.Trace7ToolStripMenuItem.Name = "Trace7ToolStripMenuItem"
        '
        'ViewTrace7ToolStripMenuItem
        '
        Me.ViewTrace7ToolStripMenuItem.Text = "Trace 7"
        Me.ViewTrace7ToolStripMenuItem.Enabled = False
        Me.ViewTrace7ToolStripMenuItem.Name = "ViewTrace7ToolStripMenuItem"
        '
        'Trace8ToolStripMenuItem
        '
        Me.Trace8ToolStripMenuItem.Text = "Trace 8"
        Me.Trace8ToolStripMenuItem.Name = "Trace8ToolStripMenuItem"
        '
        'ViewTrace8ToolStripMenuItem
        '
        Me.ViewTrace8ToolStripMenuItem.Text = "Trace 8"
        Me.ViewTrace8ToolStripMenuItem.Enabled = False
        Me.ViewTrace8ToolStripMenuItem.Name = "ViewTrace8ToolStripMenuItem"
        '
        'Trace9ToolStripMenuItem
        '
        Me.Trace9ToolStripMenuItem.Text = "Trace 9"
        Me.Trace9ToolStripMenuItem.Name = "Trace9ToolStripMenuItem"
        '
        'ViewTrace9ToolStripMenuItem
        '
        Me.ViewTrace9ToolStripMenuItem.Text = "Trace 9"
        Me.ViewTrace9ToolStripMenuItem.Enabled = False
        Me.ViewTrace9ToolStripMenuItem.Name = "ViewTrace9ToolStripMenuItem"
        '
        'Trace10ToolStripMenuItem
        '
        Me.Trace10ToolStripMenuItem.Text = "Trace 10"
        Me.Trace10ToolStripMenuItem.Name = "Trace10ToolStripMenuItem"
        '
        'ViewTrace10ToolStripMenuItem
        '
        Me.ViewTrace10ToolStripMenuItem.Text = "Trace 10"
        Me.ViewTrace10ToolStripMenuItem.Enabled = False
        Me.ViewTrace10ToolStripMenuItem.Name = "ViewTrace10ToolStripMenuItem"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PreampFactorGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CableLossGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ProbeFactorGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EditPeakTableGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PeakGroupBox)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SettingGroupBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CapturingGroupBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ModeNameDescriptionLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ModeNameLabel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel1.Controls.Add(Me.AdditionalMarLabelLine)
        Me.SplitContainer1.Panel1.Controls.Add(Me.AdditionalLabelLine)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MainMarLabelLine)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MainLabelLine)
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataLabel)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1260, 835)
        Me.SplitContainer1.SplitterDistance = 650
        Me.SplitContainer1.TabIndex = 1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'ReadTraceToolStrip
        '
        Me.ReadTraceToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingToolStripButton, Me.RefreshToolStripButton, Me.ToolStripSeparator1, Me.StartToolStripButton, Me.StopToolStripButton, Me.PictureToolStripButton, Me.ToolStripSeparator2, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton1, Me.ViewTraceSaveToolStripButton, Me.ToolStripButton1, Me.ToolStripSeparator3, Me.PeakTableToolStripButton, Me.EditPeakTableToolStripButton, Me.ProbeFactorToolStripButton, Me.CableLossToolStripButton, Me.PreampFactorToolStripButton, Me.ToolStripSeparator4, Me.SaveToolStripButton, Me.PrintToolStripButton, Me.printerpreviewToolStripButton, Me.ToolStripSeparator5, Me.WebToolStripButton})
        Me.ReadTraceToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ReadTraceToolStrip.Size = New System.Drawing.Size(1260, 25)
        Me.ReadTraceToolStrip.TabIndex = 0
        Me.ReadTraceToolStrip.Name = "ReadTraceToolStrip"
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
        Me.Label2.Location = New System.Drawing.Point(140, 11)
        Me.Label2.Text = "Scale:"
        Me.Label2.Name = "Label2"
        '
        'ScaleLabel
        '
        Me.ScaleLabel.AutoSize = True
        Me.ScaleLabel.Location = New System.Drawing.Point(186, 11)
        Me.ScaleLabel.Text = "--"
        Me.ScaleLabel.Name = "ScaleLabel"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(220, 11)
        Me.Label3.Text = "dB/div"
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(266, 11)
        Me.Label4.Text = "Att:"
        Me.Label4.Name = "Label4"
        '
        'AttLabel
        '
        Me.AttLabel.AutoSize = True
        Me.AttLabel.Location = New System.Drawing.Point(298, 11)
        Me.AttLabel.Text = "--"
        Me.AttLabel.Name = "AttLabel"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(332, 11)
        Me.Label5.Text = "dB"
        Me.Label5.Name = "Label5"
        '
        'DataLabel
        '
        Me.DataLabel.AutoSize = True
        Me.DataLabel.Location = New System.Drawing.Point(440, 11)
        Me.DataLabel.Text = "--"
        Me.DataLabel.Name = "DataLabel"
        '
        'TracePictureBox
        '
        Me.TracePictureBox.Controls.Add(Me.Peak1PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak2PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak3PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak4PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak5PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak6PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak7PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak8PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak9PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak10PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak11PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak12PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak13PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak14PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak15PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak16PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak17PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak18PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak19PictureBox)
        Me.TracePictureBox.Controls.Add(Me.Peak20PictureBox)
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
        Me.Label7.Location = New System.Drawing.Point(149, 509)
        Me.Label7.Text = "Center:"
        Me.Label7.Name = "Label7"
        '
        'CenterFreqLabel
        '
        Me.CenterFreqLabel.AutoSize = True
        Me.CenterFreqLabel.Location = New System.Drawing.Point(202, 509)
        Me.CenterFreqLabel.Text = "--"
        Me.CenterFreqLabel.Name = "CenterFreqLabel"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(301, 509)
        Me.Label8.Text = "Stop:"
        Me.Label8.Name = "Label8"
        '
        'StopFreqLabel
        '
        Me.StopFreqLabel.AutoSize = True
        Me.StopFreqLabel.Location = New System.Drawing.Point(340, 509)
        Me.StopFreqLabel.Text = "--"
        Me.StopFreqLabel.Name = "StopFreqLabel"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(439, 509)
        Me.Label9.Text = "Span:"
        Me.Label9.Name = "Label9"
        '
        'SpanFreqLabel
        '
        Me.SpanFreqLabel.AutoSize = True
        Me.SpanFreqLabel.Location = New System.Drawing.Point(478, 509)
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
        Me.Label11.Location = New System.Drawing.Point(135, 531)
        Me.Label11.Text = "VBW:"
        Me.Label11.Name = "Label11"
        '
        'VBWLabel
        '
        Me.VBWLabel.AutoSize = True
        Me.VBWLabel.Location = New System.Drawing.Point(167, 531)
        Me.VBWLabel.Text = "--"
        Me.VBWLabel.Name = "VBWLabel"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(266, 531)
        Me.Label12.Text = "Sweep:"
        Me.Label12.Name = "Label12"
        '
        'SweepLabel
        '
        Me.SweepLabel.AutoSize = True
        Me.SweepLabel.Location = New System.Drawing.Point(312, 531)
        Me.SweepLabel.Text = "--"
        Me.SweepLabel.Name = "SweepLabel"
        '
        'MainLabelLine
        '
        Me.MainLabelLine.AutoSize = True
        Me.MainLabelLine.Location = New System.Drawing.Point(4, 553)
        Me.MainLabelLine.Text = "Limit: --"
        Me.MainLabelLine.ForeColor = System.Drawing.Color.Red
        Me.MainLabelLine.Name = "MainLabelLine"
        '
        'MainMarLabelLine
        '
        Me.MainMarLabelLine.AutoSize = True
        Me.MainMarLabelLine.Location = New System.Drawing.Point(158, 553)
        Me.MainMarLabelLine.Text = "Margin: --"
        Me.MainMarLabelLine.ForeColor = System.Drawing.Color.Orange
        Me.MainMarLabelLine.Name = "MainMarLabelLine"
        '
        'AdditionalLabelLine
        '
        Me.AdditionalLabelLine.AutoSize = True
        Me.AdditionalLabelLine.Location = New System.Drawing.Point(312, 553)
        Me.AdditionalLabelLine.Text = "Additional: --"
        Me.AdditionalLabelLine.ForeColor = System.Drawing.Color.Blue
        Me.AdditionalLabelLine.Name = "AdditionalLabelLine"
        '
        'AdditionalMarLabelLine
        '
        Me.AdditionalMarLabelLine.AutoSize = True
        Me.AdditionalMarLabelLine.Location = New System.Drawing.Point(466, 553)
        Me.AdditionalMarLabelLine.Text = "Margin: --"
        Me.AdditionalMarLabelLine.ForeColor = System.Drawing.Color.DarkCyan
        Me.AdditionalMarLabelLine.Name = "AdditionalMarLabelLine"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 575)
        Me.Label13.Text = "Mode:"
        Me.Label13.Name = "Label13"
        '
        'ModeNameLabel
        '
        Me.ModeNameLabel.AutoSize = True
        Me.ModeNameLabel.Location = New System.Drawing.Point(43, 575)
        Me.ModeNameLabel.Text = "--"
        Me.ModeNameLabel.Name = "ModeNameLabel"
        '
        'ModeNameDescriptionLabel
        '
        Me.ModeNameDescriptionLabel.AutoSize = True
        Me.ModeNameDescriptionLabel.Location = New System.Drawing.Point(167, 575)
        Me.ModeNameDescriptionLabel.Text = ""
        Me.ModeNameDescriptionLabel.Name = "ModeNameDescriptionLabel"
        '
        'CapturingGroupBox
        '
        Me.CapturingGroupBox.Controls.Add(Me.SweepProgressBar)
        Me.CapturingGroupBox.Location = New System.Drawing.Point(200, 200)
        Me.CapturingGroupBox.Size = New System.Drawing.Size(240, 60)
        Me.CapturingGroupBox.TabIndex = 0
        Me.CapturingGroupBox.Text = "Sweeping"
        Me.CapturingGroupBox.Visible = False
        Me.CapturingGroupBox.Name = "CapturingGroupBox"
        '
        'SweepProgressBar
        '
        Me.SweepProgressBar.Location = New System.Drawing.Point(20, 28)
        Me.SweepProgressBar.Size = New System.Drawing.Size(200, 15)
        Me.SweepProgressBar.Name = "SweepProgressBar"
        '
        'Peak1PictureBox
        '
        Me.Peak1PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak1PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak1PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak1PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak1PictureBox.Visible = False
        Me.Peak1PictureBox.Name = "Peak1PictureBox"
        '
        'Peak2PictureBox
        '
        Me.Peak2PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak2PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak2PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak2PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak2PictureBox.Visible = False
        Me.Peak2PictureBox.Name = "Peak2PictureBox"
        '
        'Peak3PictureBox
        '
        Me.Peak3PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak3PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak3PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak3PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak3PictureBox.Visible = False
        Me.Peak3PictureBox.Name = "Peak3PictureBox"
        '
        'Peak4PictureBox
        '
        Me.Peak4PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak4PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak4PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak4PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak4PictureBox.Visible = False
        Me.Peak4PictureBox.Name = "Peak4PictureBox"
        '
        'Peak5PictureBox
        '
        Me.Peak5PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak5PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak5PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak5PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak5PictureBox.Visible = False
        Me.Peak5PictureBox.Name = "Peak5PictureBox"
        '
        'Peak6PictureBox
        '
        Me.Peak6PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak6PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak6PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak6PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak6PictureBox.Visible = False
        Me.Peak6PictureBox.Name = "Peak6PictureBox"
        '
        'Peak7PictureBox
        '
        Me.Peak7PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak7PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak7PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak7PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak7PictureBox.Visible = False
        Me.Peak7PictureBox.Name = "Peak7PictureBox"
        '
        'Peak8PictureBox
        '
        Me.Peak8PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak8PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak8PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak8PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak8PictureBox.Visible = False
        Me.Peak8PictureBox.Name = "Peak8PictureBox"
        '
        'Peak9PictureBox
        '
        Me.Peak9PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak9PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak9PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak9PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak9PictureBox.Visible = False
        Me.Peak9PictureBox.Name = "Peak9PictureBox"
        '
        'Peak10PictureBox
        '
        Me.Peak10PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak10PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak10PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak10PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak10PictureBox.Visible = False
        Me.Peak10PictureBox.Name = "Peak10PictureBox"
        '
        'Peak11PictureBox
        '
        Me.Peak11PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak11PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak11PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak11PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak11PictureBox.Visible = False
        Me.Peak11PictureBox.Name = "Peak11PictureBox"
        '
        'Peak12PictureBox
        '
        Me.Peak12PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak12PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak12PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak12PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak12PictureBox.Visible = False
        Me.Peak12PictureBox.Name = "Peak12PictureBox"
        '
        'Peak13PictureBox
        '
        Me.Peak13PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak13PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak13PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak13PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak13PictureBox.Visible = False
        Me.Peak13PictureBox.Name = "Peak13PictureBox"
        '
        'Peak14PictureBox
        '
        Me.Peak14PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak14PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak14PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak14PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak14PictureBox.Visible = False
        Me.Peak14PictureBox.Name = "Peak14PictureBox"
        '
        'Peak15PictureBox
        '
        Me.Peak15PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak15PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak15PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak15PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak15PictureBox.Visible = False
        Me.Peak15PictureBox.Name = "Peak15PictureBox"
        '
        'Peak16PictureBox
        '
        Me.Peak16PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak16PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak16PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak16PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak16PictureBox.Visible = False
        Me.Peak16PictureBox.Name = "Peak16PictureBox"
        '
        'Peak17PictureBox
        '
        Me.Peak17PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak17PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak17PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak17PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak17PictureBox.Visible = False
        Me.Peak17PictureBox.Name = "Peak17PictureBox"
        '
        'Peak18PictureBox
        '
        Me.Peak18PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak18PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak18PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak18PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak18PictureBox.Visible = False
        Me.Peak18PictureBox.Name = "Peak18PictureBox"
        '
        'Peak19PictureBox
        '
        Me.Peak19PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak19PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak19PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak19PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak19PictureBox.Visible = False
        Me.Peak19PictureBox.Name = "Peak19PictureBox"
        '
        'Peak20PictureBox
        '
        Me.Peak20PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.Peak20PictureBox.Size = New System.Drawing.Size(9, 9)
        Me.Peak20PictureBox.Image = New System.Drawing.Bitmap(9, 9)
        Me.Peak20PictureBox.BackColor = System.Drawing.Color.Red
        Me.Peak20PictureBox.Visible = False
        Me.Peak20PictureBox.Name = "Peak20PictureBox"
        '
        'SettingGroupBox
        '
        Me.SettingGroupBox.Controls.Add(Me.SetTabControl)
        Me.SettingGroupBox.Controls.Add(Me.SeteingOKButton)
        Me.SettingGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.SettingGroupBox.Size = New System.Drawing.Size(596, 800)
        Me.SettingGroupBox.TabIndex = 1
        Me.SettingGroupBox.Text = "Setting"
        Me.SettingGroupBox.Visible = False
        Me.SettingGroupBox.Name = "SettingGroupBox"
        '
        'SetTabControl
        '
        Me.SetTabControl.Controls.Add(Me.TabPage1)
        Me.SetTabControl.Controls.Add(Me.TabPage2)
        Me.SetTabControl.Location = New System.Drawing.Point(6, 18)
        Me.SetTabControl.Size = New System.Drawing.Size(584, 740)
        Me.SetTabControl.TabIndex = 0
        Me.SetTabControl.Name = "SetTabControl"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DevicenameGroupBox)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.WirelessGroupBox)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Size = New System.Drawing.Size(576, 714)
        Me.TabPage1.Text = "Measurement"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Name = "TabPage1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.EUTTextBox)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.ClientTextBox)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.ModelTextBox)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.PowerVTextBox)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.PowerHzTextBox)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.TemperatureTextBox)
        Me.TabPage2.Controls.Add(Me.TemperatureUnitComboBox)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.HumidityTextBox)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.DistanceTextBox)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.SerialNoTextBox)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.OperatorTextBox)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.ConditionTextBox)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.TestSiteTextBox)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.MemoTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Size = New System.Drawing.Size(576, 714)
        Me.TabPage2.Text = "EUT"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Name = "TabPage2"
        '
        'SeteingOKButton
        '
        Me.SeteingOKButton.Location = New System.Drawing.Point(500, 764)
        Me.SeteingOKButton.Size = New System.Drawing.Size(80, 25)
        Me.SeteingOKButton.TabIndex = 1
        Me.SeteingOKButton.Text = "OK"
        Me.SeteingOKButton.Name = "SeteingOKButton"
        '
        'DevicenameGroupBox
        '
        Me.DevicenameGroupBox.Controls.Add(Me.DeviceNameLabel)
        Me.DevicenameGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.DevicenameGroupBox.Size = New System.Drawing.Size(560, 42)
        Me.DevicenameGroupBox.TabIndex = 0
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComPortRadioButton)
        Me.GroupBox1.Controls.Add(Me.USBRadioButton)
        Me.GroupBox1.Controls.Add(Me.GPIBRadioButton)
        Me.GroupBox1.Controls.Add(Me.TCPIPRadioButton)
        Me.GroupBox1.Controls.Add(Me.COMComboBox)
        Me.GroupBox1.Controls.Add(Me.USBComboBox)
        Me.GroupBox1.Controls.Add(Me.GPIBComboBox)
        Me.GroupBox1.Controls.Add(Me.TCPIPComboBox)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.BauRateComboBox)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 52)
        Me.GroupBox1.Size = New System.Drawing.Size(560, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Connection port"
        Me.GroupBox1.Name = "GroupBox1"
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
        Me.COMComboBox.Size = New System.Drawing.Size(500, 20)
        Me.COMComboBox.TabIndex = 4
        Me.COMComboBox.Name = "COMComboBox"
        '
        'USBComboBox
        '
        Me.USBComboBox.Location = New System.Drawing.Point(6, 44)
        Me.USBComboBox.Size = New System.Drawing.Size(500, 20)
        Me.USBComboBox.TabIndex = 5
        Me.USBComboBox.Visible = False
        Me.USBComboBox.Name = "USBComboBox"
        '
        'GPIBComboBox
        '
        Me.GPIBComboBox.Location = New System.Drawing.Point(6, 44)
        Me.GPIBComboBox.Size = New System.Drawing.Size(500, 20)
        Me.GPIBComboBox.TabIndex = 6
        Me.GPIBComboBox.Visible = False
        Me.GPIBComboBox.Name = "GPIBComboBox"
        '
        'TCPIPComboBox
        '
        Me.TCPIPComboBox.Location = New System.Drawing.Point(6, 44)
        Me.TCPIPComboBox.Size = New System.Drawing.Size(500, 20)
        Me.TCPIPComboBox.TabIndex = 7
        Me.TCPIPComboBox.Visible = False
        Me.TCPIPComboBox.Name = "TCPIPComboBox"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 73)
        Me.Label14.Text = "Baud rate"
        Me.Label14.Name = "Label14"
        '
        'BauRateComboBox
        '
        Me.BauRateComboBox.Location = New System.Drawing.Point(73, 70)
        Me.BauRateComboBox.Size = New System.Drawing.Size(80, 20)
        Me.BauRateComboBox.TabIndex = 8
        Me.BauRateComboBox.Items.AddRange(New Object() {"300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.BauRateComboBox.Name = "BauRateComboBox"
        '
        'WirelessGroupBox
        '
        Me.WirelessGroupBox.Controls.Add(Me.WirelessRadioButton)
        Me.WirelessGroupBox.Controls.Add(Me.IP1TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint1Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP2TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.Label15)
        Me.WirelessGroupBox.Controls.Add(Me.IP3TextBox)
        Me.WirelessGroupBox.Controls.Add(Me.IPPoint3Label)
        Me.WirelessGroupBox.Controls.Add(Me.IP4TextBox)
        Me.WirelessGroupBox.Location = New System.Drawing.Point(6, 156)
        Me.WirelessGroupBox.Size = New System.Drawing.Size(560, 50)
        Me.WirelessGroupBox.TabIndex = 0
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
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(180, 21)
        Me.Label15.Text = "."
        Me.Label15.Name = "Label15"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.ModeNameComboBox)
        Me.GroupBox2.Controls.Add(Me.CWRadioButton)
        Me.GroupBox2.Controls.Add(Me.MaxHoldRadioButton)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.DetectionComboBox)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.VBWComboBox)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.ReflevelTextBox)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.ScaleComboBox)
        Me.GroupBox2.Controls.Add(Me.ThresholdCheckBox)
        Me.GroupBox2.Controls.Add(Me.ThresholdNumericUpDown)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.OpenIntervalCheckBox)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 210)
        Me.GroupBox2.Size = New System.Drawing.Size(560, 130)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Sweep"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 21)
        Me.Label16.Text = "Mode"
        Me.Label16.Name = "Label16"
        '
        'ModeNameComboBox
        '
        Me.ModeNameComboBox.Location = New System.Drawing.Point(38, 18)
        Me.ModeNameComboBox.Size = New System.Drawing.Size(120, 20)
        Me.ModeNameComboBox.TabIndex = 0
        Me.ModeNameComboBox.Items.AddRange(New Object() {"Wide scan", "Single scan"})
        Me.ModeNameComboBox.Name = "ModeNameComboBox"
        '
        'CWRadioButton
        '
        Me.CWRadioButton.Location = New System.Drawing.Point(162, 20)
        Me.CWRadioButton.Size = New System.Drawing.Size(100, 17)
        Me.CWRadioButton.TabIndex = 1
        Me.CWRadioButton.Text = "Clear write"
        Me.CWRadioButton.Checked = True
        Me.CWRadioButton.Name = "CWRadioButton"
        '
        'MaxHoldRadioButton
        '
        Me.MaxHoldRadioButton.Location = New System.Drawing.Point(266, 20)
        Me.MaxHoldRadioButton.Size = New System.Drawing.Size(90, 17)
        Me.MaxHoldRadioButton.TabIndex = 2
        Me.MaxHoldRadioButton.Text = "Max hold"
        Me.MaxHoldRadioButton.Name = "MaxHoldRadioButton"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 47)
        Me.Label17.Text = "Detector"
        Me.Label17.Name = "Label17"
        '
        'DetectionComboBox
        '
        Me.DetectionComboBox.Location = New System.Drawing.Point(66, 44)
        Me.DetectionComboBox.Size = New System.Drawing.Size(100, 20)
        Me.DetectionComboBox.TabIndex = 3
        Me.DetectionComboBox.Items.AddRange(New Object() {"Auto", "Normal", "Positive", "Negative", "Sample", "RMS", "Quasi-Peak", "EAVG"})
        Me.DetectionComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "detection", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DetectionComboBox.Name = "DetectionComboBox"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(170, 47)
        Me.Label18.Text = "VBW"
        Me.Label18.Name = "Label18"
        '
        'VBWComboBox
        '
        Me.VBWComboBox.Location = New System.Drawing.Point(195, 44)
        Me.VBWComboBox.Size = New System.Drawing.Size(90, 20)
        Me.VBWComboBox.TabIndex = 4
        Me.VBWComboBox.Items.AddRange(New Object() {"Auto", "1MHz", "300kHz", "100kHz", "30kHz", "10kHz", "3kHz", "1kHz", "300Hz", "100Hz", "30Hz", "10Hz"})
        Me.VBWComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "vbwselect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VBWComboBox.Name = "VBWComboBox"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 73)
        Me.Label19.Text = "Ref level (dBuV)"
        Me.Label19.Name = "Label19"
        '
        'ReflevelTextBox
        '
        Me.ReflevelTextBox.Location = New System.Drawing.Point(122, 70)
        Me.ReflevelTextBox.Size = New System.Drawing.Size(60, 21)
        Me.ReflevelTextBox.TabIndex = 5
        Me.ReflevelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "reflevelvalue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ReflevelTextBox.Name = "ReflevelTextBox"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(186, 73)
        Me.Label20.Text = "Scale (dB/div)"
        Me.Label20.Name = "Label20"
        '
        'ScaleComboBox
        '
        Me.ScaleComboBox.Location = New System.Drawing.Point(288, 70)
        Me.ScaleComboBox.Size = New System.Drawing.Size(60, 20)
        Me.ScaleComboBox.TabIndex = 6
        Me.ScaleComboBox.Items.AddRange(New Object() {"10", "5", "2", "1"})
        Me.ScaleComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "scalevalue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ScaleComboBox.Name = "ScaleComboBox"
        '
        'ThresholdCheckBox
        '
        Me.ThresholdCheckBox.Location = New System.Drawing.Point(6, 98)
        Me.ThresholdCheckBox.Size = New System.Drawing.Size(120, 17)
        Me.ThresholdCheckBox.TabIndex = 7
        Me.ThresholdCheckBox.Text = "Peak threshold"
        Me.ThresholdCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "threshold", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ThresholdCheckBox.Name = "ThresholdCheckBox"
        '
        'ThresholdNumericUpDown
        '
        Me.ThresholdNumericUpDown.Location = New System.Drawing.Point(130, 96)
        Me.ThresholdNumericUpDown.Size = New System.Drawing.Size(60, 21)
        Me.ThresholdNumericUpDown.TabIndex = 8
        Me.ThresholdNumericUpDown.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.ThresholdNumericUpDown.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.ThresholdNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "thresholdvalue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ThresholdNumericUpDown.Name = "ThresholdNumericUpDown"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(194, 99)
        Me.Label21.Text = "dBuV"
        Me.Label21.Name = "Label21"
        '
        'OpenIntervalCheckBox
        '
        Me.OpenIntervalCheckBox.Location = New System.Drawing.Point(226, 98)
        Me.OpenIntervalCheckBox.Size = New System.Drawing.Size(130, 17)
        Me.OpenIntervalCheckBox.TabIndex = 9
        Me.OpenIntervalCheckBox.Text = "Sweep interval"
        Me.OpenIntervalCheckBox.Name = "OpenIntervalCheckBox"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.BandAComboBox)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.BandBComboBox)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.BandCComboBox)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.BandDComboBox)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.BandEComboBox)
        Me.GroupBox3.Controls.Add(Me.PreampAutoCheckBox)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 344)
        Me.GroupBox3.Size = New System.Drawing.Size(560, 100)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "RBW of each band"
        Me.GroupBox3.Name = "GroupBox3"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 21)
        Me.Label22.Text = "9k-150kHz"
        Me.Label22.Name = "Label22"
        '
        'BandAComboBox
        '
        Me.BandAComboBox.Location = New System.Drawing.Point(73, 18)
        Me.BandAComboBox.Size = New System.Drawing.Size(80, 20)
        Me.BandAComboBox.TabIndex = 0
        Me.BandAComboBox.Items.AddRange(New Object() {"1MHz", "300kHz", "120kHz", "100kHz", "30kHz", "10kHz", "9kHz", "3kHz", "1kHz", "300Hz", "200Hz", "100Hz"})
        Me.BandAComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandA", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandAComboBox.Name = "BandAComboBox"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(157, 21)
        Me.Label23.Text = "150k-30MHz"
        Me.Label23.Name = "Label23"
        '
        'BandBComboBox
        '
        Me.BandBComboBox.Location = New System.Drawing.Point(231, 18)
        Me.BandBComboBox.Size = New System.Drawing.Size(80, 20)
        Me.BandBComboBox.TabIndex = 1
        Me.BandBComboBox.Items.AddRange(New Object() {"1MHz", "300kHz", "120kHz", "100kHz", "30kHz", "10kHz", "9kHz", "3kHz", "1kHz", "300Hz", "200Hz", "100Hz"})
        Me.BandBComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandB", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandBComboBox.Name = "BandBComboBox"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(315, 21)
        Me.Label24.Text = "30-300MHz"
        Me.Label24.Name = "Label24"
        '
        'BandCComboBox
        '
        Me.BandCComboBox.Location = New System.Drawing.Point(382, 18)
        Me.BandCComboBox.Size = New System.Drawing.Size(80, 20)
        Me.BandCComboBox.TabIndex = 2
        Me.BandCComboBox.Items.AddRange(New Object() {"1MHz", "300kHz", "120kHz", "100kHz", "30kHz", "10kHz", "9kHz", "3kHz", "1kHz", "300Hz", "200Hz", "100Hz"})
        Me.BandCComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandCComboBox.Name = "BandCComboBox"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 47)
        Me.Label25.Text = "300M-1GHz"
        Me.Label25.Name = "Label25"
        '
        'BandDComboBox
        '
        Me.BandDComboBox.Location = New System.Drawing.Point(73, 44)
        Me.BandDComboBox.Size = New System.Drawing.Size(80, 20)
        Me.BandDComboBox.TabIndex = 3
        Me.BandDComboBox.Items.AddRange(New Object() {"1MHz", "300kHz", "120kHz", "100kHz", "30kHz", "10kHz", "9kHz", "3kHz", "1kHz", "300Hz", "200Hz", "100Hz"})
        Me.BandDComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandD", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandDComboBox.Name = "BandDComboBox"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(157, 47)
        Me.Label26.Text = "1-3GHz"
        Me.Label26.Name = "Label26"
        '
        'BandEComboBox
        '
        Me.BandEComboBox.Location = New System.Drawing.Point(203, 44)
        Me.BandEComboBox.Size = New System.Drawing.Size(80, 20)
        Me.BandEComboBox.TabIndex = 4
        Me.BandEComboBox.Items.AddRange(New Object() {"1MHz", "300kHz", "120kHz", "100kHz", "30kHz", "10kHz", "9kHz", "3kHz", "1kHz", "300Hz", "200Hz", "100Hz"})
        Me.BandEComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BandE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.BandEComboBox.Name = "BandEComboBox"
        '
        'PreampAutoCheckBox
        '
        Me.PreampAutoCheckBox.Location = New System.Drawing.Point(6, 72)
        Me.PreampAutoCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.PreampAutoCheckBox.TabIndex = 5
        Me.PreampAutoCheckBox.Text = "Preamp auto"
        Me.PreampAutoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PreampAuto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreampAutoCheckBox.Name = "PreampAutoCheckBox"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.EMIFolderTextBox)
        Me.GroupBox5.Controls.Add(Me.OpenFolderButton)
        Me.GroupBox5.Controls.Add(Me.FileListMenuStrip1)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.FailMaskComboBox)
        Me.GroupBox5.Controls.Add(Me.FailMaskLabel)
        Me.GroupBox5.Controls.Add(Me.AdditionalCheckBox)
        Me.GroupBox5.Controls.Add(Me.AdditionalComboBox)
        Me.GroupBox5.Controls.Add(Me.AddLimitButton)
        Me.GroupBox5.Controls.Add(Me.AdditionalLabel)
        Me.GroupBox5.Controls.Add(Me.FileListMenuStrip2)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.WaringMaskComboBox)
        Me.GroupBox5.Controls.Add(Me.WaringMaskLabel)
        Me.GroupBox5.Controls.Add(Me.CheckBoxMarginAdd)
        Me.GroupBox5.Controls.Add(Me.MarginAddNumericUpDown)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 448)
        Me.GroupBox5.Size = New System.Drawing.Size(560, 160)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "Limit line"
        Me.GroupBox5.Name = "GroupBox5"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 21)
        Me.Label27.Text = "EMI folder"
        Me.Label27.Name = "Label27"
        '
        'EMIFolderTextBox
        '
        Me.EMIFolderTextBox.Location = New System.Drawing.Point(80, 18)
        Me.EMIFolderTextBox.Size = New System.Drawing.Size(380, 21)
        Me.EMIFolderTextBox.TabIndex = 0
        Me.EMIFolderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "pathfolder", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EMIFolderTextBox.Name = "EMIFolderTextBox"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.Location = New System.Drawing.Point(464, 18)
        Me.OpenFolderButton.Size = New System.Drawing.Size(36, 23)
        Me.OpenFolderButton.TabIndex = 1
        Me.OpenFolderButton.Text = "..."
        Me.OpenFolderButton.Name = "OpenFolderButton"
        '
        'FileListMenuStrip1
        '
        Me.FileListMenuStrip1.Location = New System.Drawing.Point(6, 44)
        Me.FileListMenuStrip1.Size = New System.Drawing.Size(250, 17)
        Me.FileListMenuStrip1.TabIndex = 2
        Me.FileListMenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.FileListMenuStrip1.Name = "FileListMenuStrip1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(260, 47)
        Me.Label28.Text = "Fail mask"
        Me.Label28.Name = "Label28"
        '
        'FailMaskComboBox
        '
        Me.FailMaskComboBox.Location = New System.Drawing.Point(327, 44)
        Me.FailMaskComboBox.Size = New System.Drawing.Size(70, 20)
        Me.FailMaskComboBox.TabIndex = 3
        Me.FailMaskComboBox.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.FailMaskComboBox.SelectedIndex = 0
        Me.FailMaskComboBox.Name = "FailMaskComboBox"
        '
        'FailMaskLabel
        '
        Me.FailMaskLabel.AutoSize = True
        Me.FailMaskLabel.Location = New System.Drawing.Point(401, 47)
        Me.FailMaskLabel.Text = "dB"
        Me.FailMaskLabel.Name = "FailMaskLabel"
        '
        'AdditionalCheckBox
        '
        Me.AdditionalCheckBox.Location = New System.Drawing.Point(6, 72)
        Me.AdditionalCheckBox.Size = New System.Drawing.Size(100, 17)
        Me.AdditionalCheckBox.TabIndex = 4
        Me.AdditionalCheckBox.Text = "Additional"
        Me.AdditionalCheckBox.Name = "AdditionalCheckBox"
        '
        'AdditionalComboBox
        '
        Me.AdditionalComboBox.Location = New System.Drawing.Point(110, 70)
        Me.AdditionalComboBox.Size = New System.Drawing.Size(200, 20)
        Me.AdditionalComboBox.TabIndex = 5
        Me.AdditionalComboBox.Name = "AdditionalComboBox"
        '
        'AddLimitButton
        '
        Me.AddLimitButton.Location = New System.Drawing.Point(314, 70)
        Me.AddLimitButton.Size = New System.Drawing.Size(56, 23)
        Me.AddLimitButton.TabIndex = 6
        Me.AddLimitButton.Text = "Add"
        Me.AddLimitButton.Name = "AddLimitButton"
        '
        'AdditionalLabel
        '
        Me.AdditionalLabel.AutoSize = True
        Me.AdditionalLabel.Location = New System.Drawing.Point(378, 73)
        Me.AdditionalLabel.Text = ""
        Me.AdditionalLabel.Name = "AdditionalLabel"
        '
        'FileListMenuStrip2
        '
        Me.FileListMenuStrip2.Location = New System.Drawing.Point(6, 96)
        Me.FileListMenuStrip2.Size = New System.Drawing.Size(250, 17)
        Me.FileListMenuStrip2.TabIndex = 7
        Me.FileListMenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.FileListMenuStrip2.Name = "FileListMenuStrip2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(260, 99)
        Me.Label29.Text = "Warning mask"
        Me.Label29.Name = "Label29"
        '
        'WaringMaskComboBox
        '
        Me.WaringMaskComboBox.Location = New System.Drawing.Point(348, 96)
        Me.WaringMaskComboBox.Size = New System.Drawing.Size(70, 20)
        Me.WaringMaskComboBox.TabIndex = 8
        Me.WaringMaskComboBox.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.WaringMaskComboBox.SelectedIndex = 6
        Me.WaringMaskComboBox.Name = "WaringMaskComboBox"
        '
        'WaringMaskLabel
        '
        Me.WaringMaskLabel.AutoSize = True
        Me.WaringMaskLabel.Location = New System.Drawing.Point(422, 99)
        Me.WaringMaskLabel.Text = "dB"
        Me.WaringMaskLabel.Name = "WaringMaskLabel"
        '
        'CheckBoxMarginAdd
        '
        Me.CheckBoxMarginAdd.Location = New System.Drawing.Point(6, 124)
        Me.CheckBoxMarginAdd.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxMarginAdd.TabIndex = 9
        Me.CheckBoxMarginAdd.Text = "Margin"
        Me.CheckBoxMarginAdd.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MarginAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxMarginAdd.Name = "CheckBoxMarginAdd"
        '
        'MarginAddNumericUpDown
        '
        Me.MarginAddNumericUpDown.Location = New System.Drawing.Point(90, 122)
        Me.MarginAddNumericUpDown.Size = New System.Drawing.Size(60, 21)
        Me.MarginAddNumericUpDown.TabIndex = 10
        Me.MarginAddNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "MarginAddValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MarginAddNumericUpDown.Name = "MarginAddNumericUpDown"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(154, 125)
        Me.Label30.Text = "dB"
        Me.Label30.Name = "Label30"
        '
        'StandardMenuItem
        '
        Me.StandardMenuItem.Text = "Standard"
        Me.StandardMenuItem.Name = "StandardMenuItem"
        '
        'OtherMenuItem
        '
        Me.OtherMenuItem.Text = "Other"
        Me.OtherMenuItem.Name = "OtherMenuItem"
        '
        'AddStandardMenuItem
        '
        Me.AddStandardMenuItem.Text = "Additional standard"
        Me.AddStandardMenuItem.Name = "AddStandardMenuItem"
        '
        'AddOtherMenuItem
        '
        Me.AddOtherMenuItem.Text = "Additional other"
        Me.AddOtherMenuItem.Name = "AddOtherMenuItem"
        '
        'EN55011MenuItem
        '
        Me.EN55011MenuItem.Text = "EN55011"
        Me.EN55011MenuItem.Name = "EN55011MenuItem"
        '
        'ConductionMenuItem11
        '
        Me.ConductionMenuItem11.Text = "Conduction"
        Me.ConductionMenuItem11.Name = "ConductionMenuItem11"
        '
        'RadiationMenuItem11
        '
        Me.RadiationMenuItem11.Text = "Radiation"
        Me.RadiationMenuItem11.Name = "RadiationMenuItem11"
        '
        'EN55012MenuItem
        '
        Me.EN55012MenuItem.Text = "EN55012"
        Me.EN55012MenuItem.Name = "EN55012MenuItem"
        '
        'EN55014MenuItem
        '
        Me.EN55014MenuItem.Text = "EN55014"
        Me.EN55014MenuItem.Name = "EN55014MenuItem"
        '
        'EN55015MenuItem
        '
        Me.EN55015MenuItem.Text = "EN55015"
        Me.EN55015MenuItem.Name = "EN55015MenuItem"
        '
        'ConductionMenuItem15
        '
        Me.ConductionMenuItem15.Text = "Conduction"
        Me.ConductionMenuItem15.Name = "ConductionMenuItem15"
        '
        'RadiationMenuItem15
        '
        Me.RadiationMenuItem15.Text = "Radiation"
        Me.RadiationMenuItem15.Name = "RadiationMenuItem15"
        '
        'EN55022MenuItem
        '
        Me.EN55022MenuItem.Text = "EN55022"
        Me.EN55022MenuItem.Name = "EN55022MenuItem"
        '
        'ConductionMenuItem22
        '
        Me.ConductionMenuItem22.Text = "Conduction"
        Me.ConductionMenuItem22.Name = "ConductionMenuItem22"
        '
        'RadiationMenuItem22
        '
        Me.RadiationMenuItem22.Text = "Radiation"
        Me.RadiationMenuItem22.Name = "RadiationMenuItem22"
        '
        'EN55025MenuItem
        '
        Me.EN55025MenuItem.Text = "EN55025"
        Me.EN55025MenuItem.Name = "EN55025MenuItem"
        '
        'ConductionMenuItem25
        '
        Me.ConductionMenuItem25.Text = "Conduction"
        Me.ConductionMenuItem25.Name = "ConductionMenuItem25"
        '
        'RadiationMenuItem25
        '
        Me.RadiationMenuItem25.Text = "Radiation"
        Me.RadiationMenuItem25.Name = "RadiationMenuItem25"
        '
        'EN55032MenuItem
        '
        Me.EN55032MenuItem.Text = "EN55032"
        Me.EN55032MenuItem.Name = "EN55032MenuItem"
        '
        'AddEN55011MenuItem
        '
        Me.AddEN55011MenuItem.Text = "EN55011"
        Me.AddEN55011MenuItem.Name = "AddEN55011MenuItem"
        '
        'AddConductionMenuItem11
        '
        Me.AddConductionMenuItem11.Text = "Conduction"
        Me.AddConductionMenuItem11.Name = "AddConductionMenuItem11"
        '
        'AddRadiationMenuItem11
        '
        Me.AddRadiationMenuItem11.Text = "Radiation"
        Me.AddRadiationMenuItem11.Name = "AddRadiationMenuItem11"
        '
        'AddEN55012MenuItem
        '
        Me.AddEN55012MenuItem.Text = "EN55012"
        Me.AddEN55012MenuItem.Name = "AddEN55012MenuItem"
        '
        'AddEN55014MenuItem
        '
        Me.AddEN55014MenuItem.Text = "EN55014"
        Me.AddEN55014MenuItem.Name = "AddEN55014MenuItem"
        '
        'AddEN55015MenuItem
        '
        Me.AddEN55015MenuItem.Text = "EN55015"
        Me.AddEN55015MenuItem.Name = "AddEN55015MenuItem"
        '
        'AddConductionMenuItem15
        '
        Me.AddConductionMenuItem15.Text = "Conduction"
        Me.AddConductionMenuItem15.Name = "AddConductionMenuItem15"
        '
        'AddRadiationMenuItem15
        '
        Me.AddRadiationMenuItem15.Text = "Radiation"
        Me.AddRadiationMenuItem15.Name = "AddRadiationMenuItem15"
        '
        'AddEN55022MenuItem
        '
        Me.AddEN55022MenuItem.Text = "EN55022"
        Me.AddEN55022MenuItem.Name = "AddEN55022MenuItem"
        '
        'AddConductionMenuItem22
        '
        Me.AddConductionMenuItem22.Text = "Conduction"
        Me.AddConductionMenuItem22.Name = "AddConductionMenuItem22"
        '
        'AddRadiationMenuItem22
        '
        Me.AddRadiationMenuItem22.Text = "Radiation"
        Me.AddRadiationMenuItem22.Name = "AddRadiationMenuItem22"
        '
        'AddEN55025MenuItem
        '
        Me.AddEN55025MenuItem.Text = "EN55025"
        Me.AddEN55025MenuItem.Name = "AddEN55025MenuItem"
        '
        'AddConductionMenuItem25
        '
        Me.AddConductionMenuItem25.Text = "Conduction"
        Me.AddConductionMenuItem25.Name = "AddConductionMenuItem25"
        '
        'AddRadiationMenuItem25
        '
        Me.AddRadiationMenuItem25.Text = "Radiation"
        Me.AddRadiationMenuItem25.Name = "AddRadiationMenuItem25"
        '
        'AddEN55032MenuItem
        '
        Me.AddEN55032MenuItem.Text = "EN55032"
        Me.AddEN55032MenuItem.Name = "AddEN55032MenuItem"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 13)
        Me.Label31.Text = "EUT"
        Me.Label31.Name = "Label31"
        '
        'EUTTextBox
        '
        Me.EUTTextBox.Location = New System.Drawing.Point(100, 10)
        Me.EUTTextBox.Size = New System.Drawing.Size(300, 21)
        Me.EUTTextBox.TabIndex = 0
        Me.EUTTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "eut", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EUTTextBox.Name = "EUTTextBox"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 39)
        Me.Label32.Text = "Client"
        Me.Label32.Name = "Label32"
        '
        'ClientTextBox
        '
        Me.ClientTextBox.Location = New System.Drawing.Point(100, 36)
        Me.ClientTextBox.Size = New System.Drawing.Size(300, 21)
        Me.ClientTextBox.TabIndex = 1
        Me.ClientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "client", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ClientTextBox.Name = "ClientTextBox"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 65)
        Me.Label33.Text = "Model"
        Me.Label33.Name = "Label33"
        '
        'ModelTextBox
        '
        Me.ModelTextBox.Location = New System.Drawing.Point(100, 62)
        Me.ModelTextBox.Size = New System.Drawing.Size(300, 21)
        Me.ModelTextBox.TabIndex = 2
        Me.ModelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "model", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ModelTextBox.Name = "ModelTextBox"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 91)
        Me.Label34.Text = "Power (V)"
        Me.Label34.Name = "Label34"
        '
        'PowerVTextBox
        '
        Me.PowerVTextBox.Location = New System.Drawing.Point(100, 88)
        Me.PowerVTextBox.Size = New System.Drawing.Size(300, 21)
        Me.PowerVTextBox.TabIndex = 3
        Me.PowerVTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "powerv", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PowerVTextBox.Name = "PowerVTextBox"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 117)
        Me.Label35.Text = "Power (Hz)"
        Me.Label35.Name = "Label35"
        '
        'PowerHzTextBox
        '
        Me.PowerHzTextBox.Location = New System.Drawing.Point(100, 114)
        Me.PowerHzTextBox.Size = New System.Drawing.Size(300, 21)
        Me.PowerHzTextBox.TabIndex = 4
        Me.PowerHzTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "powerhz", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PowerHzTextBox.Name = "PowerHzTextBox"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 143)
        Me.Label36.Text = "Temperature"
        Me.Label36.Name = "Label36"
        '
        'TemperatureTextBox
        '
        Me.TemperatureTextBox.Location = New System.Drawing.Point(100, 140)
        Me.TemperatureTextBox.Size = New System.Drawing.Size(300, 21)
        Me.TemperatureTextBox.TabIndex = 5
        Me.TemperatureTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "temperature", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TemperatureTextBox.Name = "TemperatureTextBox"
        '
        'TemperatureUnitComboBox
        '
        Me.TemperatureUnitComboBox.Location = New System.Drawing.Point(404, 140)
        Me.TemperatureUnitComboBox.Size = New System.Drawing.Size(50, 20)
        Me.TemperatureUnitComboBox.TabIndex = 6
        Me.TemperatureUnitComboBox.Items.AddRange(New Object() {"℃", "℉"})
        Me.TemperatureUnitComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "temperatureunit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TemperatureUnitComboBox.Name = "TemperatureUnitComboBox"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 169)
        Me.Label37.Text = "Humidity (%)"
        Me.Label37.Name = "Label37"
        '
        'HumidityTextBox
        '
        Me.HumidityTextBox.Location = New System.Drawing.Point(100, 166)
        Me.HumidityTextBox.Size = New System.Drawing.Size(300, 21)
        Me.HumidityTextBox.TabIndex = 7
        Me.HumidityTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "humidity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HumidityTextBox.Name = "HumidityTextBox"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 195)
        Me.Label38.Text = "Distance"
        Me.Label38.Name = "Label38"
        '
        'DistanceTextBox
        '
        Me.DistanceTextBox.Location = New System.Drawing.Point(100, 192)
        Me.DistanceTextBox.Size = New System.Drawing.Size(300, 21)
        Me.DistanceTextBox.TabIndex = 8
        Me.DistanceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "distance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DistanceTextBox.Name = "DistanceTextBox"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 221)
        Me.Label39.Text = "Serial No."
        Me.Label39.Name = "Label39"
        '
        'SerialNoTextBox
        '
        Me.SerialNoTextBox.Location = New System.Drawing.Point(100, 218)
        Me.SerialNoTextBox.Size = New System.Drawing.Size(300, 21)
        Me.SerialNoTextBox.TabIndex = 9
        Me.SerialNoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "serialno", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SerialNoTextBox.Name = "SerialNoTextBox"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 247)
        Me.Label40.Text = "Operator"
        Me.Label40.Name = "Label40"
        '
        'OperatorTextBox
        '
        Me.OperatorTextBox.Location = New System.Drawing.Point(100, 244)
        Me.OperatorTextBox.Size = New System.Drawing.Size(300, 21)
        Me.OperatorTextBox.TabIndex = 10
        Me.OperatorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "operatorn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OperatorTextBox.Name = "OperatorTextBox"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 273)
        Me.Label41.Text = "Condition"
        Me.Label41.Name = "Label41"
        '
        'ConditionTextBox
        '
        Me.ConditionTextBox.Location = New System.Drawing.Point(100, 270)
        Me.ConditionTextBox.Size = New System.Drawing.Size(300, 21)
        Me.ConditionTextBox.TabIndex = 11
        Me.ConditionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "condition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ConditionTextBox.Name = "ConditionTextBox"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 299)
        Me.Label42.Text = "Test site"
        Me.Label42.Name = "Label42"
        '
        'TestSiteTextBox
        '
        Me.TestSiteTextBox.Location = New System.Drawing.Point(100, 296)
        Me.TestSiteTextBox.Size = New System.Drawing.Size(300, 21)
        Me.TestSiteTextBox.TabIndex = 12
        Me.TestSiteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "testsite", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TestSiteTextBox.Name = "TestSiteTextBox"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 325)
        Me.Label43.Text = "Memo"
        Me.Label43.Name = "Label43"
        '
        'MemoTextBox
        '
        Me.MemoTextBox.Location = New System.Drawing.Point(100, 322)
        Me.MemoTextBox.Size = New System.Drawing.Size(300, 21)
        Me.MemoTextBox.TabIndex = 13
        Me.MemoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "memo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MemoTextBox.Name = "MemoTextBox"
        '
        'PeakGroupBox
        '
        Me.PeakGroupBox.Controls.Add(Me.Label44)
        Me.PeakGroupBox.Controls.Add(Me.Label45)
        Me.PeakGroupBox.Controls.Add(Me.Label46)
        Me.PeakGroupBox.Controls.Add(Me.Label47)
        Me.PeakGroupBox.Controls.Add(Me.Label48)
        Me.PeakGroupBox.Controls.Add(Me.Label49)
        Me.PeakGroupBox.Controls.Add(Me.Label50)
        Me.PeakGroupBox.Controls.Add(Me.Label51)
        Me.PeakGroupBox.Controls.Add(Me.Label52)
        Me.PeakGroupBox.Controls.Add(Me.Label53)
        Me.PeakGroupBox.Controls.Add(Me.Label54)
        Me.PeakGroupBox.Controls.Add(Me.Label55)
        Me.PeakGroupBox.Controls.Add(Me.Peak1FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak1AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak1ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak1CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak1PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak1AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit1Label)
        Me.PeakGroupBox.Controls.Add(Me.Over1Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning1Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail1Label)
        Me.PeakGroupBox.Controls.Add(Me.Label56)
        Me.PeakGroupBox.Controls.Add(Me.Peak2FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak2AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak2ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak2CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak2PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak2AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit2Label)
        Me.PeakGroupBox.Controls.Add(Me.Over2Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning2Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail2Label)
        Me.PeakGroupBox.Controls.Add(Me.Label57)
        Me.PeakGroupBox.Controls.Add(Me.Peak3FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak3AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak3ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak3CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak3PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak3AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit3Label)
        Me.PeakGroupBox.Controls.Add(Me.Over3Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning3Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail3Label)
        Me.PeakGroupBox.Controls.Add(Me.Label58)
        Me.PeakGroupBox.Controls.Add(Me.Peak4FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak4AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak4ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak4CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak4PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak4AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit4Label)
        Me.PeakGroupBox.Controls.Add(Me.Over4Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning4Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail4Label)
        Me.PeakGroupBox.Controls.Add(Me.Label59)
        Me.PeakGroupBox.Controls.Add(Me.Peak5FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak5AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak5ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak5CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak5PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak5AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit5Label)
        Me.PeakGroupBox.Controls.Add(Me.Over5Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning5Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail5Label)
        Me.PeakGroupBox.Controls.Add(Me.Label60)
        Me.PeakGroupBox.Controls.Add(Me.Peak6FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak6AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak6ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak6CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak6PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak6AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit6Label)
        Me.PeakGroupBox.Controls.Add(Me.Over6Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning6Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail6Label)
        Me.PeakGroupBox.Controls.Add(Me.Label61)
        Me.PeakGroupBox.Controls.Add(Me.Peak7FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak7AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak7ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak7CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak7PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak7AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit7Label)
        Me.PeakGroupBox.Controls.Add(Me.Over7Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning7Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail7Label)
        Me.PeakGroupBox.Controls.Add(Me.Label62)
        Me.PeakGroupBox.Controls.Add(Me.Peak8FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak8AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak8ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak8CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak8PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak8AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit8Label)
        Me.PeakGroupBox.Controls.Add(Me.Over8Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning8Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail8Label)
        Me.PeakGroupBox.Controls.Add(Me.Label63)
        Me.PeakGroupBox.Controls.Add(Me.Peak9FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak9AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak9ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak9CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak9PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak9AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit9Label)
        Me.PeakGroupBox.Controls.Add(Me.Over9Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning9Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail9Label)
        Me.PeakGroupBox.Controls.Add(Me.Label64)
        Me.PeakGroupBox.Controls.Add(Me.Peak10FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak10AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak10ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak10CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak10PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak10AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit10Label)
        Me.PeakGroupBox.Controls.Add(Me.Over10Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning10Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail10Label)
        Me.PeakGroupBox.Controls.Add(Me.Label65)
        Me.PeakGroupBox.Controls.Add(Me.Peak11FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak11AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak11ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak11CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak11PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak11AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit11Label)
        Me.PeakGroupBox.Controls.Add(Me.Over11Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning11Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail11Label)
        Me.PeakGroupBox.Controls.Add(Me.Label66)
        Me.PeakGroupBox.Controls.Add(Me.Peak12FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak12AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak12ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak12CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak12PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak12AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit12Label)
        Me.PeakGroupBox.Controls.Add(Me.Over12Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning12Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail12Label)
        Me.PeakGroupBox.Controls.Add(Me.Label67)
        Me.PeakGroupBox.Controls.Add(Me.Peak13FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak13AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak13ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak13CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak13PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak13AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit13Label)
        Me.PeakGroupBox.Controls.Add(Me.Over13Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning13Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail13Label)
        Me.PeakGroupBox.Controls.Add(Me.Label68)
        Me.PeakGroupBox.Controls.Add(Me.Peak14FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak14AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak14ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak14CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak14PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak14AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit14Label)
        Me.PeakGroupBox.Controls.Add(Me.Over14Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning14Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail14Label)
        Me.PeakGroupBox.Controls.Add(Me.Label69)
        Me.PeakGroupBox.Controls.Add(Me.Peak15FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak15AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak15ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak15CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak15PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak15AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit15Label)
        Me.PeakGroupBox.Controls.Add(Me.Over15Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning15Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail15Label)
        Me.PeakGroupBox.Controls.Add(Me.Label70)
        Me.PeakGroupBox.Controls.Add(Me.Peak16FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak16AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak16ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak16CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak16PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak16AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit16Label)
        Me.PeakGroupBox.Controls.Add(Me.Over16Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning16Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail16Label)
        Me.PeakGroupBox.Controls.Add(Me.Label71)
        Me.PeakGroupBox.Controls.Add(Me.Peak17FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak17AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak17ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak17CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak17PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak17AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit17Label)
        Me.PeakGroupBox.Controls.Add(Me.Over17Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning17Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail17Label)
        Me.PeakGroupBox.Controls.Add(Me.Label72)
        Me.PeakGroupBox.Controls.Add(Me.Peak18FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak18AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak18ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak18CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak18PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak18AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit18Label)
        Me.PeakGroupBox.Controls.Add(Me.Over18Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning18Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail18Label)
        Me.PeakGroupBox.Controls.Add(Me.Label73)
        Me.PeakGroupBox.Controls.Add(Me.Peak19FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak19AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak19ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak19CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak19PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak19AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit19Label)
        Me.PeakGroupBox.Controls.Add(Me.Over19Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning19Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail19Label)
        Me.PeakGroupBox.Controls.Add(Me.Label74)
        Me.PeakGroupBox.Controls.Add(Me.Peak20FreqLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak20AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak20ProbeLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak20CableLabel)
        Me.PeakGroupBox.Controls.Add(Me.ReadPeak20PreampLabel)
        Me.PeakGroupBox.Controls.Add(Me.Peak20AmpLabel)
        Me.PeakGroupBox.Controls.Add(Me.Limit20Label)
        Me.PeakGroupBox.Controls.Add(Me.Over20Label)
        Me.PeakGroupBox.Controls.Add(Me.Warning20Label)
        Me.PeakGroupBox.Controls.Add(Me.Fail20Label)
        Me.PeakGroupBox.Controls.Add(Me.PeakTableSortGroupBox)
        Me.PeakGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.PeakGroupBox.Size = New System.Drawing.Size(596, 470)
        Me.PeakGroupBox.TabIndex = 2
        Me.PeakGroupBox.Text = "Peak table"
        Me.PeakGroupBox.Name = "PeakGroupBox"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 21)
        Me.Label44.Text = "No"
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(32, 21)
        Me.Label45.Text = "Freq (MHz)"
        Me.Label45.Name = "Label45"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(106, 21)
        Me.Label46.Text = "Read"
        Me.Label46.Name = "Label46"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(158, 21)
        Me.Label47.Text = "Probe"
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(206, 21)
        Me.Label48.Text = "Cable"
        Me.Label48.Name = "Label48"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(254, 21)
        Me.Label49.Text = "Preamp"
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(304, 21)
        Me.Label50.Text = "Level"
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(356, 21)
        Me.Label51.Text = "Limit"
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(404, 21)
        Me.Label52.Text = "Over"
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(452, 21)
        Me.Label53.Text = "Warn"
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(492, 21)
        Me.Label54.Text = "Fail"
        Me.Label54.Name = "Label54"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 47)
        Me.Label55.Text = "1"
        Me.Label55.Name = "Label55"
        '
        'Peak1FreqLabel
        '
        Me.Peak1FreqLabel.Location = New System.Drawing.Point(32, 47)
        Me.Peak1FreqLabel.Text = "--"
        Me.Peak1FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak1FreqLabel.Name = "Peak1FreqLabel"
        '
        'ReadPeak1AmpLabel
        '
        Me.ReadPeak1AmpLabel.Location = New System.Drawing.Point(106, 47)
        Me.ReadPeak1AmpLabel.Text = "--"
        Me.ReadPeak1AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak1AmpLabel.Name = "ReadPeak1AmpLabel"
        '
        'ReadPeak1ProbeLabel
        '
        Me.ReadPeak1ProbeLabel.Location = New System.Drawing.Point(158, 47)
        Me.ReadPeak1ProbeLabel.Text = "--"
        Me.ReadPeak1ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak1ProbeLabel.Name = "ReadPeak1ProbeLabel"
        '
        'ReadPeak1CableLabel
        '
        Me.ReadPeak1CableLabel.Location = New System.Drawing.Point(206, 47)
        Me.ReadPeak1CableLabel.Text = "--"
        Me.ReadPeak1CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak1CableLabel.Name = "ReadPeak1CableLabel"
        '
        'ReadPeak1PreampLabel
        '
        Me.ReadPeak1PreampLabel.Location = New System.Drawing.Point(254, 47)
        Me.ReadPeak1PreampLabel.Text = "--"
        Me.ReadPeak1PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak1PreampLabel.Name = "ReadPeak1PreampLabel"
        '
        'Peak1AmpLabel
        '
        Me.Peak1AmpLabel.Location = New System.Drawing.Point(304, 47)
        Me.Peak1AmpLabel.Text = "--"
        Me.Peak1AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak1AmpLabel.Name = "Peak1AmpLabel"
        '
        'Limit1Label
        '
        Me.Limit1Label.Location = New System.Drawing.Point(356, 47)
        Me.Limit1Label.Text = "--"
        Me.Limit1Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit1Label.Name = "Limit1Label"
        '
        'Over1Label
        '
        Me.Over1Label.Location = New System.Drawing.Point(404, 47)
        Me.Over1Label.Text = "--"
        Me.Over1Label.Size = New System.Drawing.Size(46, 15)
        Me.Over1Label.Name = "Over1Label"
        '
        'Warning1Label
        '
        Me.Warning1Label.Location = New System.Drawing.Point(452, 47)
        Me.Warning1Label.Text = "--"
        Me.Warning1Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning1Label.Name = "Warning1Label"
        '
        'Fail1Label
        '
        Me.Fail1Label.Location = New System.Drawing.Point(492, 47)
        Me.Fail1Label.Text = "--"
        Me.Fail1Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail1Label.Name = "Fail1Label"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 66)
        Me.Label56.Text = "2"
        Me.Label56.Name = "Label56"
        '
        'Peak2FreqLabel
        '
        Me.Peak2FreqLabel.Location = New System.Drawing.Point(32, 66)
        Me.Peak2FreqLabel.Text = "--"
        Me.Peak2FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak2FreqLabel.Name = "Peak2FreqLabel"
        '
        'ReadPeak2AmpLabel
        '
        Me.ReadPeak2AmpLabel.Location = New System.Drawing.Point(106, 66)
        Me.ReadPeak2AmpLabel.Text = "--"
        Me.ReadPeak2AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak2AmpLabel.Name = "ReadPeak2AmpLabel"
        '
        'ReadPeak2ProbeLabel
        '
        Me.ReadPeak2ProbeLabel.Location = New System.Drawing.Point(158, 66)
        Me.ReadPeak2ProbeLabel.Text = "--"
        Me.ReadPeak2ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak2ProbeLabel.Name = "ReadPeak2ProbeLabel"
        '
        'ReadPeak2CableLabel
        '
        Me.ReadPeak2CableLabel.Location = New System.Drawing.Point(206, 66)
        Me.ReadPeak2CableLabel.Text = "--"
        Me.ReadPeak2CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak2CableLabel.Name = "ReadPeak2CableLabel"
        '
        'ReadPeak2PreampLabel
        '
        Me.ReadPeak2PreampLabel.Location = New System.Drawing.Point(254, 66)
        Me.ReadPeak2PreampLabel.Text = "--"
        Me.ReadPeak2PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak2PreampLabel.Name = "ReadPeak2PreampLabel"
        '
        'Peak2AmpLabel
        '
        Me.Peak2AmpLabel.Location = New System.Drawing.Point(304, 66)
        Me.Peak2AmpLabel.Text = "--"
        Me.Peak2AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak2AmpLabel.Name = "Peak2AmpLabel"
        '
        'Limit2Label
        '
        Me.Limit2Label.Location = New System.Drawing.Point(356, 66)
        Me.Limit2Label.Text = "--"
        Me.Limit2Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit2Label.Name = "Limit2Label"
        '
        'Over2Label
        '
        Me.Over2Label.Location = New System.Drawing.Point(404, 66)
        Me.Over2Label.Text = "--"
        Me.Over2Label.Size = New System.Drawing.Size(46, 15)
        Me.Over2Label.Name = "Over2Label"
        '
        'Warning2Label
        '
        Me.Warning2Label.Location = New System.Drawing.Point(452, 66)
        Me.Warning2Label.Text = "--"
        Me.Warning2Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning2Label.Name = "Warning2Label"
        '
        'Fail2Label
        '
        Me.Fail2Label.Location = New System.Drawing.Point(492, 66)
        Me.Fail2Label.Text = "--"
        Me.Fail2Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail2Label.Name = "Fail2Label"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 85)
        Me.Label57.Text = "3"
        Me.Label57.Name = "Label57"
        '
        'Peak3FreqLabel
        '
        Me.Peak3FreqLabel.Location = New System.Drawing.Point(32, 85)
        Me.Peak3FreqLabel.Text = "--"
        Me.Peak3FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak3FreqLabel.Name = "Peak3FreqLabel"
        '
        'ReadPeak3AmpLabel
        '
        Me.ReadPeak3AmpLabel.Location = New System.Drawing.Point(106, 85)
        Me.ReadPeak3AmpLabel.Text = "--"
        Me.ReadPeak3AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak3AmpLabel.Name = "ReadPeak3AmpLabel"
        '
        'ReadPeak3ProbeLabel
        '
        Me.ReadPeak3ProbeLabel.Location = New System.Drawing.Point(158, 85)
        Me.ReadPeak3ProbeLabel.Text = "--"
        Me.ReadPeak3ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak3ProbeLabel.Name = "ReadPeak3ProbeLabel"
        '
        'ReadPeak3CableLabel
        '
        Me.ReadPeak3CableLabel.Location = New System.Drawing.Point(206, 85)
        Me.ReadPeak3CableLabel.Text = "--"
        Me.ReadPeak3CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak3CableLabel.Name = "ReadPeak3CableLabel"
        '
        'ReadPeak3PreampLabel
        '
        Me.ReadPeak3PreampLabel.Location = New System.Drawing.Point(254, 85)
        Me.ReadPeak3PreampLabel.Text = "--"
        Me.ReadPeak3PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak3PreampLabel.Name = "ReadPeak3PreampLabel"
        '
        'Peak3AmpLabel
        '
        Me.Peak3AmpLabel.Location = New System.Drawing.Point(304, 85)
        Me.Peak3AmpLabel.Text = "--"
        Me.Peak3AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak3AmpLabel.Name = "Peak3AmpLabel"
        '
        'Limit3Label
        '
        Me.Limit3Label.Location = New System.Drawing.Point(356, 85)
        Me.Limit3Label.Text = "--"
        Me.Limit3Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit3Label.Name = "Limit3Label"
        '
        'Over3Label
        '
        Me.Over3Label.Location = New System.Drawing.Point(404, 85)
        Me.Over3Label.Text = "--"
        Me.Over3Label.Size = New System.Drawing.Size(46, 15)
        Me.Over3Label.Name = "Over3Label"
        '
        'Warning3Label
        '
        Me.Warning3Label.Location = New System.Drawing.Point(452, 85)
        Me.Warning3Label.Text = "--"
        Me.Warning3Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning3Label.Name = "Warning3Label"
        '
        'Fail3Label
        '
        Me.Fail3Label.Location = New System.Drawing.Point(492, 85)
        Me.Fail3Label.Text = "--"
        Me.Fail3Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail3Label.Name = "Fail3Label"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 104)
        Me.Label58.Text = "4"
        Me.Label58.Name = "Label58"
        '
        'Peak4FreqLabel
        '
        Me.Peak4FreqLabel.Location = New System.Drawing.Point(32, 104)
        Me.Peak4FreqLabel.Text = "--"
        Me.Peak4FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak4FreqLabel.Name = "Peak4FreqLabel"
        '
        'ReadPeak4AmpLabel
        '
        Me.ReadPeak4AmpLabel.Location = New System.Drawing.Point(106, 104)
        Me.ReadPeak4AmpLabel.Text = "--"
        Me.ReadPeak4AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak4AmpLabel.Name = "ReadPeak4AmpLabel"
        '
        'ReadPeak4ProbeLabel
        '
        Me.ReadPeak4ProbeLabel.Location = New System.Drawing.Point(158, 104)
        Me.ReadPeak4ProbeLabel.Text = "--"
        Me.ReadPeak4ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak4ProbeLabel.Name = "ReadPeak4ProbeLabel"
        '
        'ReadPeak4CableLabel
        '
        Me.ReadPeak4CableLabel.Location = New System.Drawing.Point(206, 104)
        Me.ReadPeak4CableLabel.Text = "--"
        Me.ReadPeak4CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak4CableLabel.Name = "ReadPeak4CableLabel"
        '
        'ReadPeak4PreampLabel
        '
        Me.ReadPeak4PreampLabel.Location = New System.Drawing.Point(254, 104)
        Me.ReadPeak4PreampLabel.Text = "--"
        Me.ReadPeak4PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak4PreampLabel.Name = "ReadPeak4PreampLabel"
        '
        'Peak4AmpLabel
        '
        Me.Peak4AmpLabel.Location = New System.Drawing.Point(304, 104)
        Me.Peak4AmpLabel.Text = "--"
        Me.Peak4AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak4AmpLabel.Name = "Peak4AmpLabel"
        '
        'Limit4Label
        '
        Me.Limit4Label.Location = New System.Drawing.Point(356, 104)
        Me.Limit4Label.Text = "--"
        Me.Limit4Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit4Label.Name = "Limit4Label"
        '
        'Over4Label
        '
        Me.Over4Label.Location = New System.Drawing.Point(404, 104)
        Me.Over4Label.Text = "--"
        Me.Over4Label.Size = New System.Drawing.Size(46, 15)
        Me.Over4Label.Name = "Over4Label"
        '
        'Warning4Label
        '
        Me.Warning4Label.Location = New System.Drawing.Point(452, 104)
        Me.Warning4Label.Text = "--"
        Me.Warning4Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning4Label.Name = "Warning4Label"
        '
        'Fail4Label
        '
        Me.Fail4Label.Location = New System.Drawing.Point(492, 104)
        Me.Fail4Label.Text = "--"
        Me.Fail4Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail4Label.Name = "Fail4Label"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 123)
        Me.Label59.Text = "5"
        Me.Label59.Name = "Label59"
        '
        'Peak5FreqLabel
        '
        Me.Peak5FreqLabel.Location = New System.Drawing.Point(32, 123)
        Me.Peak5FreqLabel.Text = "--"
        Me.Peak5FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak5FreqLabel.Name = "Peak5FreqLabel"
        '
        'ReadPeak5AmpLabel
        '
        Me.ReadPeak5AmpLabel.Location = New System.Drawing.Point(106, 123)
        Me.ReadPeak5AmpLabel.Text = "--"
        Me.ReadPeak5AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak5AmpLabel.Name = "ReadPeak5AmpLabel"
        '
        'ReadPeak5ProbeLabel
        '
        Me.ReadPeak5ProbeLabel.Location = New System.Drawing.Point(158, 123)
        Me.ReadPeak5ProbeLabel.Text = "--"
        Me.ReadPeak5ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak5ProbeLabel.Name = "ReadPeak5ProbeLabel"
        '
        'ReadPeak5CableLabel
        '
        Me.ReadPeak5CableLabel.Location = New System.Drawing.Point(206, 123)
        Me.ReadPeak5CableLabel.Text = "--"
        Me.ReadPeak5CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak5CableLabel.Name = "ReadPeak5CableLabel"
        '
        'ReadPeak5PreampLabel
        '
        Me.ReadPeak5PreampLabel.Location = New System.Drawing.Point(254, 123)
        Me.ReadPeak5PreampLabel.Text = "--"
        Me.ReadPeak5PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak5PreampLabel.Name = "ReadPeak5PreampLabel"
        '
        'Peak5AmpLabel
        '
        Me.Peak5AmpLabel.Location = New System.Drawing.Point(304, 123)
        Me.Peak5AmpLabel.Text = "--"
        Me.Peak5AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak5AmpLabel.Name = "Peak5AmpLabel"
        '
        'Limit5Label
        '
        Me.Limit5Label.Location = New System.Drawing.Point(356, 123)
        Me.Limit5Label.Text = "--"
        Me.Limit5Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit5Label.Name = "Limit5Label"
        '
        'Over5Label
        '
        Me.Over5Label.Location = New System.Drawing.Point(404, 123)
        Me.Over5Label.Text = "--"
        Me.Over5Label.Size = New System.Drawing.Size(46, 15)
        Me.Over5Label.Name = "Over5Label"
        '
        'Warning5Label
        '
        Me.Warning5Label.Location = New System.Drawing.Point(452, 123)
        Me.Warning5Label.Text = "--"
        Me.Warning5Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning5Label.Name = "Warning5Label"
        '
        'Fail5Label
        '
        Me.Fail5Label.Location = New System.Drawing.Point(492, 123)
        Me.Fail5Label.Text = "--"
        Me.Fail5Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail5Label.Name = "Fail5Label"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 142)
        Me.Label60.Text = "6"
        Me.Label60.Name = "Label60"
        '
        'Peak6FreqLabel
        '
        Me.Peak6FreqLabel.Location = New System.Drawing.Point(32, 142)
        Me.Peak6FreqLabel.Text = "--"
        Me.Peak6FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak6FreqLabel.Name = "Peak6FreqLabel"
        '
        'ReadPeak6AmpLabel
        '
        Me.ReadPeak6AmpLabel.Location = New System.Drawing.Point(106, 142)
        Me.ReadPeak6AmpLabel.Text = "--"
        Me.ReadPeak6AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak6AmpLabel.Name = "ReadPeak6AmpLabel"
        '
        'ReadPeak6ProbeLabel
        '
        Me.ReadPeak6ProbeLabel.Location = New System.Drawing.Point(158, 142)
        Me.ReadPeak6ProbeLabel.Text = "--"
        Me.ReadPeak6ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak6ProbeLabel.Name = "ReadPeak6ProbeLabel"
        '
        'ReadPeak6CableLabel
        '
        Me.ReadPeak6CableLabel.Location = New System.Drawing.Point(206, 142)
        Me.ReadPeak6CableLabel.Text = "--"
        Me.ReadPeak6CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak6CableLabel.Name = "ReadPeak6CableLabel"
        '
        'ReadPeak6PreampLabel
        '
        Me.ReadPeak6PreampLabel.Location = New System.Drawing.Point(254, 142)
        Me.ReadPeak6PreampLabel.Text = "--"
        Me.ReadPeak6PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak6PreampLabel.Name = "ReadPeak6PreampLabel"
        '
        'Peak6AmpLabel
        '
        Me.Peak6AmpLabel.Location = New System.Drawing.Point(304, 142)
        Me.Peak6AmpLabel.Text = "--"
        Me.Peak6AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak6AmpLabel.Name = "Peak6AmpLabel"
        '
        'Limit6Label
        '
        Me.Limit6Label.Location = New System.Drawing.Point(356, 142)
        Me.Limit6Label.Text = "--"
        Me.Limit6Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit6Label.Name = "Limit6Label"
        '
        'Over6Label
        '
        Me.Over6Label.Location = New System.Drawing.Point(404, 142)
        Me.Over6Label.Text = "--"
        Me.Over6Label.Size = New System.Drawing.Size(46, 15)
        Me.Over6Label.Name = "Over6Label"
        '
        'Warning6Label
        '
        Me.Warning6Label.Location = New System.Drawing.Point(452, 142)
        Me.Warning6Label.Text = "--"
        Me.Warning6Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning6Label.Name = "Warning6Label"
        '
        'Fail6Label
        '
        Me.Fail6Label.Location = New System.Drawing.Point(492, 142)
        Me.Fail6Label.Text = "--"
        Me.Fail6Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail6Label.Name = "Fail6Label"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 161)
        Me.Label61.Text = "7"
        Me.Label61.Name = "Label61"
        '
        'Peak7FreqLabel
        '
        Me.Peak7FreqLabel.Location = New System.Drawing.Point(32, 161)
        Me.Peak7FreqLabel.Text = "--"
        Me.Peak7FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak7FreqLabel.Name = "Peak7FreqLabel"
        '
        'ReadPeak7AmpLabel
        '
        Me.ReadPeak7AmpLabel.Location = New System.Drawing.Point(106, 161)
        Me.ReadPeak7AmpLabel.Text = "--"
        Me.ReadPeak7AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak7AmpLabel.Name = "ReadPeak7AmpLabel"
        '
        'ReadPeak7ProbeLabel
        '
        Me.ReadPeak7ProbeLabel.Location = New System.Drawing.Point(158, 161)
        Me.ReadPeak7ProbeLabel.Text = "--"
        Me.ReadPeak7ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak7ProbeLabel.Name = "ReadPeak7ProbeLabel"
        '
        'ReadPeak7CableLabel
        '
        Me.ReadPeak7CableLabel.Location = New System.Drawing.Point(206, 161)
        Me.ReadPeak7CableLabel.Text = "--"
        Me.ReadPeak7CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak7CableLabel.Name = "ReadPeak7CableLabel"
        '
        'ReadPeak7PreampLabel
        '
        Me.ReadPeak7PreampLabel.Location = New System.Drawing.Point(254, 161)
        Me.ReadPeak7PreampLabel.Text = "--"
        Me.ReadPeak7PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak7PreampLabel.Name = "ReadPeak7PreampLabel"
        '
        'Peak7AmpLabel
        '
        Me.Peak7AmpLabel.Location = New System.Drawing.Point(304, 161)
        Me.Peak7AmpLabel.Text = "--"
        Me.Peak7AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak7AmpLabel.Name = "Peak7AmpLabel"
        '
        'Limit7Label
        '
        Me.Limit7Label.Location = New System.Drawing.Point(356, 161)
        Me.Limit7Label.Text = "--"
        Me.Limit7Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit7Label.Name = "Limit7Label"
        '
        'Over7Label
        '
        Me.Over7Label.Location = New System.Drawing.Point(404, 161)
        Me.Over7Label.Text = "--"
        Me.Over7Label.Size = New System.Drawing.Size(46, 15)
        Me.Over7Label.Name = "Over7Label"
        '
        'Warning7Label
        '
        Me.Warning7Label.Location = New System.Drawing.Point(452, 161)
        Me.Warning7Label.Text = "--"
        Me.Warning7Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning7Label.Name = "Warning7Label"
        '
        'Fail7Label
        '
        Me.Fail7Label.Location = New System.Drawing.Point(492, 161)
        Me.Fail7Label.Text = "--"
        Me.Fail7Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail7Label.Name = "Fail7Label"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 180)
        Me.Label62.Text = "8"
        Me.Label62.Name = "Label62"
        '
        'Peak8FreqLabel
        '
        Me.Peak8FreqLabel.Location = New System.Drawing.Point(32, 180)
        Me.Peak8FreqLabel.Text = "--"
        Me.Peak8FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak8FreqLabel.Name = "Peak8FreqLabel"
        '
        'ReadPeak8AmpLabel
        '
        Me.ReadPeak8AmpLabel.Location = New System.Drawing.Point(106, 180)
        Me.ReadPeak8AmpLabel.Text = "--"
        Me.ReadPeak8AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak8AmpLabel.Name = "ReadPeak8AmpLabel"
        '
        'ReadPeak8ProbeLabel
        '
        Me.ReadPeak8ProbeLabel.Location = New System.Drawing.Point(158, 180)
        Me.ReadPeak8ProbeLabel.Text = "--"
        Me.ReadPeak8ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak8ProbeLabel.Name = "ReadPeak8ProbeLabel"
        '
        'ReadPeak8CableLabel
        '
        Me.ReadPeak8CableLabel.Location = New System.Drawing.Point(206, 180)
        Me.ReadPeak8CableLabel.Text = "--"
        Me.ReadPeak8CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak8CableLabel.Name = "ReadPeak8CableLabel"
        '
        'ReadPeak8PreampLabel
        '
        Me.ReadPeak8PreampLabel.Location = New System.Drawing.Point(254, 180)
        Me.ReadPeak8PreampLabel.Text = "--"
        Me.ReadPeak8PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak8PreampLabel.Name = "ReadPeak8PreampLabel"
        '
        'Peak8AmpLabel
        '
        Me.Peak8AmpLabel.Location = New System.Drawing.Point(304, 180)
        Me.Peak8AmpLabel.Text = "--"
        Me.Peak8AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak8AmpLabel.Name = "Peak8AmpLabel"
        '
        'Limit8Label
        '
        Me.Limit8Label.Location = New System.Drawing.Point(356, 180)
        Me.Limit8Label.Text = "--"
        Me.Limit8Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit8Label.Name = "Limit8Label"
        '
        'Over8Label
        '
        Me.Over8Label.Location = New System.Drawing.Point(404, 180)
        Me.Over8Label.Text = "--"
        Me.Over8Label.Size = New System.Drawing.Size(46, 15)
        Me.Over8Label.Name = "Over8Label"
        '
        'Warning8Label
        '
        Me.Warning8Label.Location = New System.Drawing.Point(452, 180)
        Me.Warning8Label.Text = "--"
        Me.Warning8Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning8Label.Name = "Warning8Label"
        '
        'Fail8Label
        '
        Me.Fail8Label.Location = New System.Drawing.Point(492, 180)
        Me.Fail8Label.Text = "--"
        Me.Fail8Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail8Label.Name = "Fail8Label"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 199)
        Me.Label63.Text = "9"
        Me.Label63.Name = "Label63"
        '
        'Peak9FreqLabel
        '
        Me.Peak9FreqLabel.Location = New System.Drawing.Point(32, 199)
        Me.Peak9FreqLabel.Text = "--"
        Me.Peak9FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak9FreqLabel.Name = "Peak9FreqLabel"
        '
        'ReadPeak9AmpLabel
        '
        Me.ReadPeak9AmpLabel.Location = New System.Drawing.Point(106, 199)
        Me.ReadPeak9AmpLabel.Text = "--"
        Me.ReadPeak9AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak9AmpLabel.Name = "ReadPeak9AmpLabel"
        '
        'ReadPeak9ProbeLabel
        '
        Me.ReadPeak9ProbeLabel.Location = New System.Drawing.Point(158, 199)
        Me.ReadPeak9ProbeLabel.Text = "--"
        Me.ReadPeak9ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak9ProbeLabel.Name = "ReadPeak9ProbeLabel"
        '
        'ReadPeak9CableLabel
        '
        Me.ReadPeak9CableLabel.Location = New System.Drawing.Point(206, 199)
        Me.ReadPeak9CableLabel.Text = "--"
        Me.ReadPeak9CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak9CableLabel.Name = "ReadPeak9CableLabel"
        '
        'ReadPeak9PreampLabel
        '
        Me.ReadPeak9PreampLabel.Location = New System.Drawing.Point(254, 199)
        Me.ReadPeak9PreampLabel.Text = "--"
        Me.ReadPeak9PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak9PreampLabel.Name = "ReadPeak9PreampLabel"
        '
        'Peak9AmpLabel
        '
        Me.Peak9AmpLabel.Location = New System.Drawing.Point(304, 199)
        Me.Peak9AmpLabel.Text = "--"
        Me.Peak9AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak9AmpLabel.Name = "Peak9AmpLabel"
        '
        'Limit9Label
        '
        Me.Limit9Label.Location = New System.Drawing.Point(356, 199)
        Me.Limit9Label.Text = "--"
        Me.Limit9Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit9Label.Name = "Limit9Label"
        '
        'Over9Label
        '
        Me.Over9Label.Location = New System.Drawing.Point(404, 199)
        Me.Over9Label.Text = "--"
        Me.Over9Label.Size = New System.Drawing.Size(46, 15)
        Me.Over9Label.Name = "Over9Label"
        '
        'Warning9Label
        '
        Me.Warning9Label.Location = New System.Drawing.Point(452, 199)
        Me.Warning9Label.Text = "--"
        Me.Warning9Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning9Label.Name = "Warning9Label"
        '
        'Fail9Label
        '
        Me.Fail9Label.Location = New System.Drawing.Point(492, 199)
        Me.Fail9Label.Text = "--"
        Me.Fail9Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail9Label.Name = "Fail9Label"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 218)
        Me.Label64.Text = "10"
        Me.Label64.Name = "Label64"
        '
        'Peak10FreqLabel
        '
        Me.Peak10FreqLabel.Location = New System.Drawing.Point(32, 218)
        Me.Peak10FreqLabel.Text = "--"
        Me.Peak10FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak10FreqLabel.Name = "Peak10FreqLabel"
        '
        'ReadPeak10AmpLabel
        '
        Me.ReadPeak10AmpLabel.Location = New System.Drawing.Point(106, 218)
        Me.ReadPeak10AmpLabel.Text = "--"
        Me.ReadPeak10AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak10AmpLabel.Name = "ReadPeak10AmpLabel"
        '
        'ReadPeak10ProbeLabel
        '
        Me.ReadPeak10ProbeLabel.Location = New System.Drawing.Point(158, 218)
        Me.ReadPeak10ProbeLabel.Text = "--"
        Me.ReadPeak10ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak10ProbeLabel.Name = "ReadPeak10ProbeLabel"
        '
        'ReadPeak10CableLabel
        '
        Me.ReadPeak10CableLabel.Location = New System.Drawing.Point(206, 218)
        Me.ReadPeak10CableLabel.Text = "--"
        Me.ReadPeak10CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak10CableLabel.Name = "ReadPeak10CableLabel"
        '
        'ReadPeak10PreampLabel
        '
        Me.ReadPeak10PreampLabel.Location = New System.Drawing.Point(254, 218)
        Me.ReadPeak10PreampLabel.Text = "--"
        Me.ReadPeak10PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak10PreampLabel.Name = "ReadPeak10PreampLabel"
        '
        'Peak10AmpLabel
        '
        Me.Peak10AmpLabel.Location = New System.Drawing.Point(304, 218)
        Me.Peak10AmpLabel.Text = "--"
        Me.Peak10AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak10AmpLabel.Name = "Peak10AmpLabel"
        '
        'Limit10Label
        '
        Me.Limit10Label.Location = New System.Drawing.Point(356, 218)
        Me.Limit10Label.Text = "--"
        Me.Limit10Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit10Label.Name = "Limit10Label"
        '
        'Over10Label
        '
        Me.Over10Label.Location = New System.Drawing.Point(404, 218)
        Me.Over10Label.Text = "--"
        Me.Over10Label.Size = New System.Drawing.Size(46, 15)
        Me.Over10Label.Name = "Over10Label"
        '
        'Warning10Label
        '
        Me.Warning10Label.Location = New System.Drawing.Point(452, 218)
        Me.Warning10Label.Text = "--"
        Me.Warning10Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning10Label.Name = "Warning10Label"
        '
        'Fail10Label
        '
        Me.Fail10Label.Location = New System.Drawing.Point(492, 218)
        Me.Fail10Label.Text = "--"
        Me.Fail10Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail10Label.Name = "Fail10Label"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 237)
        Me.Label65.Text = "11"
        Me.Label65.Name = "Label65"
        '
        'Peak11FreqLabel
        '
        Me.Peak11FreqLabel.Location = New System.Drawing.Point(32, 237)
        Me.Peak11FreqLabel.Text = "--"
        Me.Peak11FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak11FreqLabel.Name = "Peak11FreqLabel"
        '
        'ReadPeak11AmpLabel
        '
        Me.ReadPeak11AmpLabel.Location = New System.Drawing.Point(106, 237)
        Me.ReadPeak11AmpLabel.Text = "--"
        Me.ReadPeak11AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak11AmpLabel.Name = "ReadPeak11AmpLabel"
        '
        'ReadPeak11ProbeLabel
        '
        Me.ReadPeak11ProbeLabel.Location = New System.Drawing.Point(158, 237)
        Me.ReadPeak11ProbeLabel.Text = "--"
        Me.ReadPeak11ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak11ProbeLabel.Name = "ReadPeak11ProbeLabel"
        '
        'ReadPeak11CableLabel
        '
        Me.ReadPeak11CableLabel.Location = New System.Drawing.Point(206, 237)
        Me.ReadPeak11CableLabel.Text = "--"
        Me.ReadPeak11CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak11CableLabel.Name = "ReadPeak11CableLabel"
        '
        'ReadPeak11PreampLabel
        '
        Me.ReadPeak11PreampLabel.Location = New System.Drawing.Point(254, 237)
        Me.ReadPeak11PreampLabel.Text = "--"
        Me.ReadPeak11PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak11PreampLabel.Name = "ReadPeak11PreampLabel"
        '
        'Peak11AmpLabel
        '
        Me.Peak11AmpLabel.Location = New System.Drawing.Point(304, 237)
        Me.Peak11AmpLabel.Text = "--"
        Me.Peak11AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak11AmpLabel.Name = "Peak11AmpLabel"
        '
        'Limit11Label
        '
        Me.Limit11Label.Location = New System.Drawing.Point(356, 237)
        Me.Limit11Label.Text = "--"
        Me.Limit11Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit11Label.Name = "Limit11Label"
        '
        'Over11Label
        '
        Me.Over11Label.Location = New System.Drawing.Point(404, 237)
        Me.Over11Label.Text = "--"
        Me.Over11Label.Size = New System.Drawing.Size(46, 15)
        Me.Over11Label.Name = "Over11Label"
        '
        'Warning11Label
        '
        Me.Warning11Label.Location = New System.Drawing.Point(452, 237)
        Me.Warning11Label.Text = "--"
        Me.Warning11Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning11Label.Name = "Warning11Label"
        '
        'Fail11Label
        '
        Me.Fail11Label.Location = New System.Drawing.Point(492, 237)
        Me.Fail11Label.Text = "--"
        Me.Fail11Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail11Label.Name = "Fail11Label"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 256)
        Me.Label66.Text = "12"
        Me.Label66.Name = "Label66"
        '
        'Peak12FreqLabel
        '
        Me.Peak12FreqLabel.Location = New System.Drawing.Point(32, 256)
        Me.Peak12FreqLabel.Text = "--"
        Me.Peak12FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak12FreqLabel.Name = "Peak12FreqLabel"
        '
        'ReadPeak12AmpLabel
        '
        Me.ReadPeak12AmpLabel.Location = New System.Drawing.Point(106, 256)
        Me.ReadPeak12AmpLabel.Text = "--"
        Me.ReadPeak12AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak12AmpLabel.Name = "ReadPeak12AmpLabel"
        '
        'ReadPeak12ProbeLabel
        '
        Me.ReadPeak12ProbeLabel.Location = New System.Drawing.Point(158, 256)
        Me.ReadPeak12ProbeLabel.Text = "--"
        Me.ReadPeak12ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak12ProbeLabel.Name = "ReadPeak12ProbeLabel"
        '
        'ReadPeak12CableLabel
        '
        Me.ReadPeak12CableLabel.Location = New System.Drawing.Point(206, 256)
        Me.ReadPeak12CableLabel.Text = "--"
        Me.ReadPeak12CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak12CableLabel.Name = "ReadPeak12CableLabel"
        '
        'ReadPeak12PreampLabel
        '
        Me.ReadPeak12PreampLabel.Location = New System.Drawing.Point(254, 256)
        Me.ReadPeak12PreampLabel.Text = "--"
        Me.ReadPeak12PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak12PreampLabel.Name = "ReadPeak12PreampLabel"
        '
        'Peak12AmpLabel
        '
        Me.Peak12AmpLabel.Location = New System.Drawing.Point(304, 256)
        Me.Peak12AmpLabel.Text = "--"
        Me.Peak12AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak12AmpLabel.Name = "Peak12AmpLabel"
        '
        'Limit12Label
        '
        Me.Limit12Label.Location = New System.Drawing.Point(356, 256)
        Me.Limit12Label.Text = "--"
        Me.Limit12Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit12Label.Name = "Limit12Label"
        '
        'Over12Label
        '
        Me.Over12Label.Location = New System.Drawing.Point(404, 256)
        Me.Over12Label.Text = "--"
        Me.Over12Label.Size = New System.Drawing.Size(46, 15)
        Me.Over12Label.Name = "Over12Label"
        '
        'Warning12Label
        '
        Me.Warning12Label.Location = New System.Drawing.Point(452, 256)
        Me.Warning12Label.Text = "--"
        Me.Warning12Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning12Label.Name = "Warning12Label"
        '
        'Fail12Label
        '
        Me.Fail12Label.Location = New System.Drawing.Point(492, 256)
        Me.Fail12Label.Text = "--"
        Me.Fail12Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail12Label.Name = "Fail12Label"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(6, 275)
        Me.Label67.Text = "13"
        Me.Label67.Name = "Label67"
        '
        'Peak13FreqLabel
        '
        Me.Peak13FreqLabel.Location = New System.Drawing.Point(32, 275)
        Me.Peak13FreqLabel.Text = "--"
        Me.Peak13FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak13FreqLabel.Name = "Peak13FreqLabel"
        '
        'ReadPeak13AmpLabel
        '
        Me.ReadPeak13AmpLabel.Location = New System.Drawing.Point(106, 275)
        Me.ReadPeak13AmpLabel.Text = "--"
        Me.ReadPeak13AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak13AmpLabel.Name = "ReadPeak13AmpLabel"
        '
        'ReadPeak13ProbeLabel
        '
        Me.ReadPeak13ProbeLabel.Location = New System.Drawing.Point(158, 275)
        Me.ReadPeak13ProbeLabel.Text = "--"
        Me.ReadPeak13ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak13ProbeLabel.Name = "ReadPeak13ProbeLabel"
        '
        'ReadPeak13CableLabel
        '
        Me.ReadPeak13CableLabel.Location = New System.Drawing.Point(206, 275)
        Me.ReadPeak13CableLabel.Text = "--"
        Me.ReadPeak13CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak13CableLabel.Name = "ReadPeak13CableLabel"
        '
        'ReadPeak13PreampLabel
        '
        Me.ReadPeak13PreampLabel.Location = New System.Drawing.Point(254, 275)
        Me.ReadPeak13PreampLabel.Text = "--"
        Me.ReadPeak13PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak13PreampLabel.Name = "ReadPeak13PreampLabel"
        '
        'Peak13AmpLabel
        '
        Me.Peak13AmpLabel.Location = New System.Drawing.Point(304, 275)
        Me.Peak13AmpLabel.Text = "--"
        Me.Peak13AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak13AmpLabel.Name = "Peak13AmpLabel"
        '
        'Limit13Label
        '
        Me.Limit13Label.Location = New System.Drawing.Point(356, 275)
        Me.Limit13Label.Text = "--"
        Me.Limit13Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit13Label.Name = "Limit13Label"
        '
        'Over13Label
        '
        Me.Over13Label.Location = New System.Drawing.Point(404, 275)
        Me.Over13Label.Text = "--"
        Me.Over13Label.Size = New System.Drawing.Size(46, 15)
        Me.Over13Label.Name = "Over13Label"
        '
        'Warning13Label
        '
        Me.Warning13Label.Location = New System.Drawing.Point(452, 275)
        Me.Warning13Label.Text = "--"
        Me.Warning13Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning13Label.Name = "Warning13Label"
        '
        'Fail13Label
        '
        Me.Fail13Label.Location = New System.Drawing.Point(492, 275)
        Me.Fail13Label.Text = "--"
        Me.Fail13Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail13Label.Name = "Fail13Label"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 294)
        Me.Label68.Text = "14"
        Me.Label68.Name = "Label68"
        '
        'Peak14FreqLabel
        '
        Me.Peak14FreqLabel.Location = New System.Drawing.Point(32, 294)
        Me.Peak14FreqLabel.Text = "--"
        Me.Peak14FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak14FreqLabel.Name = "Peak14FreqLabel"
        '
        'ReadPeak14AmpLabel
        '
        Me.ReadPeak14AmpLabel.Location = New System.Drawing.Point(106, 294)
        Me.ReadPeak14AmpLabel.Text = "--"
        Me.ReadPeak14AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak14AmpLabel.Name = "ReadPeak14AmpLabel"
        '
        'ReadPeak14ProbeLabel
        '
        Me.ReadPeak14ProbeLabel.Location = New System.Drawing.Point(158, 294)
        Me.ReadPeak14ProbeLabel.Text = "--"
        Me.ReadPeak14ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak14ProbeLabel.Name = "ReadPeak14ProbeLabel"
        '
        'ReadPeak14CableLabel
        '
        Me.ReadPeak14CableLabel.Location = New System.Drawing.Point(206, 294)
        Me.ReadPeak14CableLabel.Text = "--"
        Me.ReadPeak14CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak14CableLabel.Name = "ReadPeak14CableLabel"
        '
        'ReadPeak14PreampLabel
        '
        Me.ReadPeak14PreampLabel.Location = New System.Drawing.Point(254, 294)
        Me.ReadPeak14PreampLabel.Text = "--"
        Me.ReadPeak14PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak14PreampLabel.Name = "ReadPeak14PreampLabel"
        '
        'Peak14AmpLabel
        '
        Me.Peak14AmpLabel.Location = New System.Drawing.Point(304, 294)
        Me.Peak14AmpLabel.Text = "--"
        Me.Peak14AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak14AmpLabel.Name = "Peak14AmpLabel"
        '
        'Limit14Label
        '
        Me.Limit14Label.Location = New System.Drawing.Point(356, 294)
        Me.Limit14Label.Text = "--"
        Me.Limit14Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit14Label.Name = "Limit14Label"
        '
        'Over14Label
        '
        Me.Over14Label.Location = New System.Drawing.Point(404, 294)
        Me.Over14Label.Text = "--"
        Me.Over14Label.Size = New System.Drawing.Size(46, 15)
        Me.Over14Label.Name = "Over14Label"
        '
        'Warning14Label
        '
        Me.Warning14Label.Location = New System.Drawing.Point(452, 294)
        Me.Warning14Label.Text = "--"
        Me.Warning14Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning14Label.Name = "Warning14Label"
        '
        'Fail14Label
        '
        Me.Fail14Label.Location = New System.Drawing.Point(492, 294)
        Me.Fail14Label.Text = "--"
        Me.Fail14Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail14Label.Name = "Fail14Label"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 313)
        Me.Label69.Text = "15"
        Me.Label69.Name = "Label69"
        '
        'Peak15FreqLabel
        '
        Me.Peak15FreqLabel.Location = New System.Drawing.Point(32, 313)
        Me.Peak15FreqLabel.Text = "--"
        Me.Peak15FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak15FreqLabel.Name = "Peak15FreqLabel"
        '
        'ReadPeak15AmpLabel
        '
        Me.ReadPeak15AmpLabel.Location = New System.Drawing.Point(106, 313)
        Me.ReadPeak15AmpLabel.Text = "--"
        Me.ReadPeak15AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak15AmpLabel.Name = "ReadPeak15AmpLabel"
        '
        'ReadPeak15ProbeLabel
        '
        Me.ReadPeak15ProbeLabel.Location = New System.Drawing.Point(158, 313)
        Me.ReadPeak15ProbeLabel.Text = "--"
        Me.ReadPeak15ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak15ProbeLabel.Name = "ReadPeak15ProbeLabel"
        '
        'ReadPeak15CableLabel
        '
        Me.ReadPeak15CableLabel.Location = New System.Drawing.Point(206, 313)
        Me.ReadPeak15CableLabel.Text = "--"
        Me.ReadPeak15CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak15CableLabel.Name = "ReadPeak15CableLabel"
        '
        'ReadPeak15PreampLabel
        '
        Me.ReadPeak15PreampLabel.Location = New System.Drawing.Point(254, 313)
        Me.ReadPeak15PreampLabel.Text = "--"
        Me.ReadPeak15PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak15PreampLabel.Name = "ReadPeak15PreampLabel"
        '
        'Peak15AmpLabel
        '
        Me.Peak15AmpLabel.Location = New System.Drawing.Point(304, 313)
        Me.Peak15AmpLabel.Text = "--"
        Me.Peak15AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak15AmpLabel.Name = "Peak15AmpLabel"
        '
        'Limit15Label
        '
        Me.Limit15Label.Location = New System.Drawing.Point(356, 313)
        Me.Limit15Label.Text = "--"
        Me.Limit15Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit15Label.Name = "Limit15Label"
        '
        'Over15Label
        '
        Me.Over15Label.Location = New System.Drawing.Point(404, 313)
        Me.Over15Label.Text = "--"
        Me.Over15Label.Size = New System.Drawing.Size(46, 15)
        Me.Over15Label.Name = "Over15Label"
        '
        'Warning15Label
        '
        Me.Warning15Label.Location = New System.Drawing.Point(452, 313)
        Me.Warning15Label.Text = "--"
        Me.Warning15Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning15Label.Name = "Warning15Label"
        '
        'Fail15Label
        '
        Me.Fail15Label.Location = New System.Drawing.Point(492, 313)
        Me.Fail15Label.Text = "--"
        Me.Fail15Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail15Label.Name = "Fail15Label"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 332)
        Me.Label70.Text = "16"
        Me.Label70.Name = "Label70"
        '
        'Peak16FreqLabel
        '
        Me.Peak16FreqLabel.Location = New System.Drawing.Point(32, 332)
        Me.Peak16FreqLabel.Text = "--"
        Me.Peak16FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak16FreqLabel.Name = "Peak16FreqLabel"
        '
        'ReadPeak16AmpLabel
        '
        Me.ReadPeak16AmpLabel.Location = New System.Drawing.Point(106, 332)
        Me.ReadPeak16AmpLabel.Text = "--"
        Me.ReadPeak16AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak16AmpLabel.Name = "ReadPeak16AmpLabel"
        '
        'ReadPeak16ProbeLabel
        '
        Me.ReadPeak16ProbeLabel.Location = New System.Drawing.Point(158, 332)
        Me.ReadPeak16ProbeLabel.Text = "--"
        Me.ReadPeak16ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak16ProbeLabel.Name = "ReadPeak16ProbeLabel"
        '
        'ReadPeak16CableLabel
        '
        Me.ReadPeak16CableLabel.Location = New System.Drawing.Point(206, 332)
        Me.ReadPeak16CableLabel.Text = "--"
        Me.ReadPeak16CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak16CableLabel.Name = "ReadPeak16CableLabel"
        '
        'ReadPeak16PreampLabel
        '
        Me.ReadPeak16PreampLabel.Location = New System.Drawing.Point(254, 332)
        Me.ReadPeak16PreampLabel.Text = "--"
        Me.ReadPeak16PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak16PreampLabel.Name = "ReadPeak16PreampLabel"
        '
        'Peak16AmpLabel
        '
        Me.Peak16AmpLabel.Location = New System.Drawing.Point(304, 332)
        Me.Peak16AmpLabel.Text = "--"
        Me.Peak16AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak16AmpLabel.Name = "Peak16AmpLabel"
        '
        'Limit16Label
        '
        Me.Limit16Label.Location = New System.Drawing.Point(356, 332)
        Me.Limit16Label.Text = "--"
        Me.Limit16Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit16Label.Name = "Limit16Label"
        '
        'Over16Label
        '
        Me.Over16Label.Location = New System.Drawing.Point(404, 332)
        Me.Over16Label.Text = "--"
        Me.Over16Label.Size = New System.Drawing.Size(46, 15)
        Me.Over16Label.Name = "Over16Label"
        '
        'Warning16Label
        '
        Me.Warning16Label.Location = New System.Drawing.Point(452, 332)
        Me.Warning16Label.Text = "--"
        Me.Warning16Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning16Label.Name = "Warning16Label"
        '
        'Fail16Label
        '
        Me.Fail16Label.Location = New System.Drawing.Point(492, 332)
        Me.Fail16Label.Text = "--"
        Me.Fail16Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail16Label.Name = "Fail16Label"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 351)
        Me.Label71.Text = "17"
        Me.Label71.Name = "Label71"
        '
        'Peak17FreqLabel
        '
        Me.Peak17FreqLabel.Location = New System.Drawing.Point(32, 351)
        Me.Peak17FreqLabel.Text = "--"
        Me.Peak17FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak17FreqLabel.Name = "Peak17FreqLabel"
        '
        'ReadPeak17AmpLabel
        '
        Me.ReadPeak17AmpLabel.Location = New System.Drawing.Point(106, 351)
        Me.ReadPeak17AmpLabel.Text = "--"
        Me.ReadPeak17AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak17AmpLabel.Name = "ReadPeak17AmpLabel"
        '
        'ReadPeak17ProbeLabel
        '
        Me.ReadPeak17ProbeLabel.Location = New System.Drawing.Point(158, 351)
        Me.ReadPeak17ProbeLabel.Text = "--"
        Me.ReadPeak17ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak17ProbeLabel.Name = "ReadPeak17ProbeLabel"
        '
        'ReadPeak17CableLabel
        '
        Me.ReadPeak17CableLabel.Location = New System.Drawing.Point(206, 351)
        Me.ReadPeak17CableLabel.Text = "--"
        Me.ReadPeak17CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak17CableLabel.Name = "ReadPeak17CableLabel"
        '
        'ReadPeak17PreampLabel
        '
        Me.ReadPeak17PreampLabel.Location = New System.Drawing.Point(254, 351)
        Me.ReadPeak17PreampLabel.Text = "--"
        Me.ReadPeak17PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak17PreampLabel.Name = "ReadPeak17PreampLabel"
        '
        'Peak17AmpLabel
        '
        Me.Peak17AmpLabel.Location = New System.Drawing.Point(304, 351)
        Me.Peak17AmpLabel.Text = "--"
        Me.Peak17AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak17AmpLabel.Name = "Peak17AmpLabel"
        '
        'Limit17Label
        '
        Me.Limit17Label.Location = New System.Drawing.Point(356, 351)
        Me.Limit17Label.Text = "--"
        Me.Limit17Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit17Label.Name = "Limit17Label"
        '
        'Over17Label
        '
        Me.Over17Label.Location = New System.Drawing.Point(404, 351)
        Me.Over17Label.Text = "--"
        Me.Over17Label.Size = New System.Drawing.Size(46, 15)
        Me.Over17Label.Name = "Over17Label"
        '
        'Warning17Label
        '
        Me.Warning17Label.Location = New System.Drawing.Point(452, 351)
        Me.Warning17Label.Text = "--"
        Me.Warning17Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning17Label.Name = "Warning17Label"
        '
        'Fail17Label
        '
        Me.Fail17Label.Location = New System.Drawing.Point(492, 351)
        Me.Fail17Label.Text = "--"
        Me.Fail17Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail17Label.Name = "Fail17Label"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(6, 370)
        Me.Label72.Text = "18"
        Me.Label72.Name = "Label72"
        '
        'Peak18FreqLabel
        '
        Me.Peak18FreqLabel.Location = New System.Drawing.Point(32, 370)
        Me.Peak18FreqLabel.Text = "--"
        Me.Peak18FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak18FreqLabel.Name = "Peak18FreqLabel"
        '
        'ReadPeak18AmpLabel
        '
        Me.ReadPeak18AmpLabel.Location = New System.Drawing.Point(106, 370)
        Me.ReadPeak18AmpLabel.Text = "--"
        Me.ReadPeak18AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak18AmpLabel.Name = "ReadPeak18AmpLabel"
        '
        'ReadPeak18ProbeLabel
        '
        Me.ReadPeak18ProbeLabel.Location = New System.Drawing.Point(158, 370)
        Me.ReadPeak18ProbeLabel.Text = "--"
        Me.ReadPeak18ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak18ProbeLabel.Name = "ReadPeak18ProbeLabel"
        '
        'ReadPeak18CableLabel
        '
        Me.ReadPeak18CableLabel.Location = New System.Drawing.Point(206, 370)
        Me.ReadPeak18CableLabel.Text = "--"
        Me.ReadPeak18CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak18CableLabel.Name = "ReadPeak18CableLabel"
        '
        'ReadPeak18PreampLabel
        '
        Me.ReadPeak18PreampLabel.Location = New System.Drawing.Point(254, 370)
        Me.ReadPeak18PreampLabel.Text = "--"
        Me.ReadPeak18PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak18PreampLabel.Name = "ReadPeak18PreampLabel"
        '
        'Peak18AmpLabel
        '
        Me.Peak18AmpLabel.Location = New System.Drawing.Point(304, 370)
        Me.Peak18AmpLabel.Text = "--"
        Me.Peak18AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak18AmpLabel.Name = "Peak18AmpLabel"
        '
        'Limit18Label
        '
        Me.Limit18Label.Location = New System.Drawing.Point(356, 370)
        Me.Limit18Label.Text = "--"
        Me.Limit18Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit18Label.Name = "Limit18Label"
        '
        'Over18Label
        '
        Me.Over18Label.Location = New System.Drawing.Point(404, 370)
        Me.Over18Label.Text = "--"
        Me.Over18Label.Size = New System.Drawing.Size(46, 15)
        Me.Over18Label.Name = "Over18Label"
        '
        'Warning18Label
        '
        Me.Warning18Label.Location = New System.Drawing.Point(452, 370)
        Me.Warning18Label.Text = "--"
        Me.Warning18Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning18Label.Name = "Warning18Label"
        '
        'Fail18Label
        '
        Me.Fail18Label.Location = New System.Drawing.Point(492, 370)
        Me.Fail18Label.Text = "--"
        Me.Fail18Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail18Label.Name = "Fail18Label"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(6, 389)
        Me.Label73.Text = "19"
        Me.Label73.Name = "Label73"
        '
        'Peak19FreqLabel
        '
        Me.Peak19FreqLabel.Location = New System.Drawing.Point(32, 389)
        Me.Peak19FreqLabel.Text = "--"
        Me.Peak19FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak19FreqLabel.Name = "Peak19FreqLabel"
        '
        'ReadPeak19AmpLabel
        '
        Me.ReadPeak19AmpLabel.Location = New System.Drawing.Point(106, 389)
        Me.ReadPeak19AmpLabel.Text = "--"
        Me.ReadPeak19AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak19AmpLabel.Name = "ReadPeak19AmpLabel"
        '
        'ReadPeak19ProbeLabel
        '
        Me.ReadPeak19ProbeLabel.Location = New System.Drawing.Point(158, 389)
        Me.ReadPeak19ProbeLabel.Text = "--"
        Me.ReadPeak19ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak19ProbeLabel.Name = "ReadPeak19ProbeLabel"
        '
        'ReadPeak19CableLabel
        '
        Me.ReadPeak19CableLabel.Location = New System.Drawing.Point(206, 389)
        Me.ReadPeak19CableLabel.Text = "--"
        Me.ReadPeak19CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak19CableLabel.Name = "ReadPeak19CableLabel"
        '
        'ReadPeak19PreampLabel
        '
        Me.ReadPeak19PreampLabel.Location = New System.Drawing.Point(254, 389)
        Me.ReadPeak19PreampLabel.Text = "--"
        Me.ReadPeak19PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak19PreampLabel.Name = "ReadPeak19PreampLabel"
        '
        'Peak19AmpLabel
        '
        Me.Peak19AmpLabel.Location = New System.Drawing.Point(304, 389)
        Me.Peak19AmpLabel.Text = "--"
        Me.Peak19AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak19AmpLabel.Name = "Peak19AmpLabel"
        '
        'Limit19Label
        '
        Me.Limit19Label.Location = New System.Drawing.Point(356, 389)
        Me.Limit19Label.Text = "--"
        Me.Limit19Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit19Label.Name = "Limit19Label"
        '
        'Over19Label
        '
        Me.Over19Label.Location = New System.Drawing.Point(404, 389)
        Me.Over19Label.Text = "--"
        Me.Over19Label.Size = New System.Drawing.Size(46, 15)
        Me.Over19Label.Name = "Over19Label"
        '
        'Warning19Label
        '
        Me.Warning19Label.Location = New System.Drawing.Point(452, 389)
        Me.Warning19Label.Text = "--"
        Me.Warning19Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning19Label.Name = "Warning19Label"
        '
        'Fail19Label
        '
        Me.Fail19Label.Location = New System.Drawing.Point(492, 389)
        Me.Fail19Label.Text = "--"
        Me.Fail19Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail19Label.Name = "Fail19Label"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 408)
        Me.Label74.Text = "20"
        Me.Label74.Name = "Label74"
        '
        'Peak20FreqLabel
        '
        Me.Peak20FreqLabel.Location = New System.Drawing.Point(32, 408)
        Me.Peak20FreqLabel.Text = "--"
        Me.Peak20FreqLabel.Size = New System.Drawing.Size(70, 15)
        Me.Peak20FreqLabel.Name = "Peak20FreqLabel"
        '
        'ReadPeak20AmpLabel
        '
        Me.ReadPeak20AmpLabel.Location = New System.Drawing.Point(106, 408)
        Me.ReadPeak20AmpLabel.Text = "--"
        Me.ReadPeak20AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak20AmpLabel.Name = "ReadPeak20AmpLabel"
        '
        'ReadPeak20ProbeLabel
        '
        Me.ReadPeak20ProbeLabel.Location = New System.Drawing.Point(158, 408)
        Me.ReadPeak20ProbeLabel.Text = "--"
        Me.ReadPeak20ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak20ProbeLabel.Name = "ReadPeak20ProbeLabel"
        '
        'ReadPeak20CableLabel
        '
        Me.ReadPeak20CableLabel.Location = New System.Drawing.Point(206, 408)
        Me.ReadPeak20CableLabel.Text = "--"
        Me.ReadPeak20CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak20CableLabel.Name = "ReadPeak20CableLabel"
        '
        'ReadPeak20PreampLabel
        '
        Me.ReadPeak20PreampLabel.Location = New System.Drawing.Point(254, 408)
        Me.ReadPeak20PreampLabel.Text = "--"
        Me.ReadPeak20PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.ReadPeak20PreampLabel.Name = "ReadPeak20PreampLabel"
        '
        'Peak20AmpLabel
        '
        Me.Peak20AmpLabel.Location = New System.Drawing.Point(304, 408)
        Me.Peak20AmpLabel.Text = "--"
        Me.Peak20AmpLabel.Size = New System.Drawing.Size(46, 15)
        Me.Peak20AmpLabel.Name = "Peak20AmpLabel"
        '
        'Limit20Label
        '
        Me.Limit20Label.Location = New System.Drawing.Point(356, 408)
        Me.Limit20Label.Text = "--"
        Me.Limit20Label.Size = New System.Drawing.Size(46, 15)
        Me.Limit20Label.Name = "Limit20Label"
        '
        'Over20Label
        '
        Me.Over20Label.Location = New System.Drawing.Point(404, 408)
        Me.Over20Label.Text = "--"
        Me.Over20Label.Size = New System.Drawing.Size(46, 15)
        Me.Over20Label.Name = "Over20Label"
        '
        'Warning20Label
        '
        Me.Warning20Label.Location = New System.Drawing.Point(452, 408)
        Me.Warning20Label.Text = "--"
        Me.Warning20Label.Size = New System.Drawing.Size(46, 15)
        Me.Warning20Label.Name = "Warning20Label"
        '
        'Fail20Label
        '
        Me.Fail20Label.Location = New System.Drawing.Point(492, 408)
        Me.Fail20Label.Text = "--"
        Me.Fail20Label.Size = New System.Drawing.Size(46, 15)
        Me.Fail20Label.Name = "Fail20Label"
        '
        'PeakTableSortGroupBox
        '
        Me.PeakTableSortGroupBox.Controls.Add(Me.SortFreqRadioButton)
        Me.PeakTableSortGroupBox.Controls.Add(Me.SortAmpRadioButton)
        Me.PeakTableSortGroupBox.Location = New System.Drawing.Point(6, 418)
        Me.PeakTableSortGroupBox.Size = New System.Drawing.Size(300, 44)
        Me.PeakTableSortGroupBox.TabIndex = 0
        Me.PeakTableSortGroupBox.Text = "Sort"
        Me.PeakTableSortGroupBox.Name = "PeakTableSortGroupBox"
        '
        'SortFreqRadioButton
        '
        Me.SortFreqRadioButton.Location = New System.Drawing.Point(6, 20)
        Me.SortFreqRadioButton.Size = New System.Drawing.Size(100, 17)
        Me.SortFreqRadioButton.TabIndex = 0
        Me.SortFreqRadioButton.Text = "Frequency"
        Me.SortFreqRadioButton.Checked = True
        Me.SortFreqRadioButton.Name = "SortFreqRadioButton"
        '
        'SortAmpRadioButton
        '
        Me.SortAmpRadioButton.Location = New System.Drawing.Point(110, 20)
        Me.SortAmpRadioButton.Size = New System.Drawing.Size(100, 17)
        Me.SortAmpRadioButton.TabIndex = 1
        Me.SortAmpRadioButton.Text = "Amplitude"
        Me.SortAmpRadioButton.Name = "SortAmpRadioButton"
        '
        'EditPeakTableGroupBox
        '
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label75)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label76)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label77)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label78)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label79)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label80)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label81)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label82)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label357)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label358)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label359)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label360)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq1TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak1ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak1CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak1PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail1Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label361)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq2TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak2ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak2CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak2PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail2Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label362)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq3TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak3ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak3CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak3PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail3Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label363)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq4TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak4ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak4CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak4PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail4Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label364)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq5TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak5ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak5CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak5PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail5Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label365)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq6TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak6ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak6CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak6PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail6Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label366)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq7TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak7ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak7CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak7PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail7Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label367)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq8TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak8ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak8CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak8PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail8Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label368)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq9TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak9ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak9CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak9PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail9Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label369)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq10TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak10ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak10CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak10PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail10Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label370)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq11TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak11ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak11CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak11PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail11Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label371)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq12TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak12ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak12CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak12PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail12Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label372)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq13TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak13ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak13CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak13PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail13Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label373)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq14TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak14ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak14CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak14PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail14Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label374)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq15TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak15ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak15CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak15PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail15Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label375)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq16TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak16ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak16CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak16PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail16Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label376)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq17TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak17ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak17CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak17PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail17Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label377)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq18TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak18ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak18CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak18PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail18Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label378)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq19TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak19ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak19CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak19PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail19Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.Label379)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFreq20TextBox)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadAmp20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak20ProbeLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak20CableLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadPeak20PreampLabel)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditReadLevel20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditLimit20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditOver20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditWarning20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditFail20Label)
        Me.EditPeakTableGroupBox.Controls.Add(Me.EditPeakSearchGroupBox)
        Me.EditPeakTableGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.EditPeakTableGroupBox.Size = New System.Drawing.Size(596, 470)
        Me.EditPeakTableGroupBox.TabIndex = 3
        Me.EditPeakTableGroupBox.Text = "Edit peak table"
        Me.EditPeakTableGroupBox.Visible = False
        Me.EditPeakTableGroupBox.Name = "EditPeakTableGroupBox"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(6, 21)
        Me.Label75.Text = "No"
        Me.Label75.Name = "Label75"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(32, 21)
        Me.Label76.Text = "Freq (MHz)"
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(106, 21)
        Me.Label77.Text = "Read"
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(158, 21)
        Me.Label78.Text = "Probe"
        Me.Label78.Name = "Label78"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(206, 21)
        Me.Label79.Text = "Cable"
        Me.Label79.Name = "Label79"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(254, 21)
        Me.Label80.Text = "Preamp"
        Me.Label80.Name = "Label80"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(304, 21)
        Me.Label81.Text = "Level"
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(356, 21)
        Me.Label82.Text = "Limit"
        Me.Label82.Name = "Label82"
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(404, 21)
        Me.Label357.Text = "Over"
        Me.Label357.Name = "Label357"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(452, 21)
        Me.Label358.Text = "Warn"
        Me.Label358.Name = "Label358"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(492, 21)
        Me.Label359.Text = "Fail"
        Me.Label359.Name = "Label359"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(6, 47)
        Me.Label360.Text = "1"
        Me.Label360.Name = "Label360"
        '
        'EditFreq1TextBox
        '
        Me.EditFreq1TextBox.Location = New System.Drawing.Point(32, 44)
        Me.EditFreq1TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq1TextBox.TabIndex = 0
        Me.EditFreq1TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq1TextBox.Name = "EditFreq1TextBox"
        '
        'EditReadAmp1Label
        '
        Me.EditReadAmp1Label.Location = New System.Drawing.Point(106, 47)
        Me.EditReadAmp1Label.Text = "--"
        Me.EditReadAmp1Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp1Label.Name = "EditReadAmp1Label"
        '
        'EditReadPeak1ProbeLabel
        '
        Me.EditReadPeak1ProbeLabel.Location = New System.Drawing.Point(158, 47)
        Me.EditReadPeak1ProbeLabel.Text = "--"
        Me.EditReadPeak1ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak1ProbeLabel.Name = "EditReadPeak1ProbeLabel"
        '
        'EditReadPeak1CableLabel
        '
        Me.EditReadPeak1CableLabel.Location = New System.Drawing.Point(206, 47)
        Me.EditReadPeak1CableLabel.Text = "--"
        Me.EditReadPeak1CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak1CableLabel.Name = "EditReadPeak1CableLabel"
        '
        'EditReadPeak1PreampLabel
        '
        Me.EditReadPeak1PreampLabel.Location = New System.Drawing.Point(254, 47)
        Me.EditReadPeak1PreampLabel.Text = "--"
        Me.EditReadPeak1PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak1PreampLabel.Name = "EditReadPeak1PreampLabel"
        '
        'EditReadLevel1Label
        '
        Me.EditReadLevel1Label.Location = New System.Drawing.Point(304, 47)
        Me.EditReadLevel1Label.Text = "--"
        Me.EditReadLevel1Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel1Label.Name = "EditReadLevel1Label"
        '
        'EditLimit1Label
        '
        Me.EditLimit1Label.Location = New System.Drawing.Point(356, 47)
        Me.EditLimit1Label.Text = "--"
        Me.EditLimit1Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit1Label.Name = "EditLimit1Label"
        '
        'EditOver1Label
        '
        Me.EditOver1Label.Location = New System.Drawing.Point(404, 47)
        Me.EditOver1Label.Text = "--"
        Me.EditOver1Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver1Label.Name = "EditOver1Label"
        '
        'EditWarning1Label
        '
        Me.EditWarning1Label.Location = New System.Drawing.Point(452, 47)
        Me.EditWarning1Label.Text = "--"
        Me.EditWarning1Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning1Label.Name = "EditWarning1Label"
        '
        'EditFail1Label
        '
        Me.EditFail1Label.Location = New System.Drawing.Point(492, 47)
        Me.EditFail1Label.Text = "--"
        Me.EditFail1Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail1Label.Name = "EditFail1Label"
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(6, 66)
        Me.Label361.Text = "2"
        Me.Label361.Name = "Label361"
        '
        'EditFreq2TextBox
        '
        Me.EditFreq2TextBox.Location = New System.Drawing.Point(32, 63)
        Me.EditFreq2TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq2TextBox.TabIndex = 1
        Me.EditFreq2TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq2TextBox.Name = "EditFreq2TextBox"
        '
        'EditReadAmp2Label
        '
        Me.EditReadAmp2Label.Location = New System.Drawing.Point(106, 66)
        Me.EditReadAmp2Label.Text = "--"
        Me.EditReadAmp2Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp2Label.Name = "EditReadAmp2Label"
        '
        'EditReadPeak2ProbeLabel
        '
        Me.EditReadPeak2ProbeLabel.Location = New System.Drawing.Point(158, 66)
        Me.EditReadPeak2ProbeLabel.Text = "--"
        Me.EditReadPeak2ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak2ProbeLabel.Name = "EditReadPeak2ProbeLabel"
        '
        'EditReadPeak2CableLabel
        '
        Me.EditReadPeak2CableLabel.Location = New System.Drawing.Point(206, 66)
        Me.EditReadPeak2CableLabel.Text = "--"
        Me.EditReadPeak2CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak2CableLabel.Name = "EditReadPeak2CableLabel"
        '
        'EditReadPeak2PreampLabel
        '
        Me.EditReadPeak2PreampLabel.Location = New System.Drawing.Point(254, 66)
        Me.EditReadPeak2PreampLabel.Text = "--"
        Me.EditReadPeak2PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak2PreampLabel.Name = "EditReadPeak2PreampLabel"
        '
        'EditReadLevel2Label
        '
        Me.EditReadLevel2Label.Location = New System.Drawing.Point(304, 66)
        Me.EditReadLevel2Label.Text = "--"
        Me.EditReadLevel2Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel2Label.Name = "EditReadLevel2Label"
        '
        'EditLimit2Label
        '
        Me.EditLimit2Label.Location = New System.Drawing.Point(356, 66)
        Me.EditLimit2Label.Text = "--"
        Me.EditLimit2Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit2Label.Name = "EditLimit2Label"
        '
        'EditOver2Label
        '
        Me.EditOver2Label.Location = New System.Drawing.Point(404, 66)
        Me.EditOver2Label.Text = "--"
        Me.EditOver2Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver2Label.Name = "EditOver2Label"
        '
        'EditWarning2Label
        '
        Me.EditWarning2Label.Location = New System.Drawing.Point(452, 66)
        Me.EditWarning2Label.Text = "--"
        Me.EditWarning2Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning2Label.Name = "EditWarning2Label"
        '
        'EditFail2Label
        '
        Me.EditFail2Label.Location = New System.Drawing.Point(492, 66)
        Me.EditFail2Label.Text = "--"
        Me.EditFail2Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail2Label.Name = "EditFail2Label"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(6, 85)
        Me.Label362.Text = "3"
        Me.Label362.Name = "Label362"
        '
        'EditFreq3TextBox
        '
        Me.EditFreq3TextBox.Location = New System.Drawing.Point(32, 82)
        Me.EditFreq3TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq3TextBox.TabIndex = 2
        Me.EditFreq3TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq3TextBox.Name = "EditFreq3TextBox"
        '
        'EditReadAmp3Label
        '
        Me.EditReadAmp3Label.Location = New System.Drawing.Point(106, 85)
        Me.EditReadAmp3Label.Text = "--"
        Me.EditReadAmp3Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp3Label.Name = "EditReadAmp3Label"
        '
        'EditReadPeak3ProbeLabel
        '
        Me.EditReadPeak3ProbeLabel.Location = New System.Drawing.Point(158, 85)
        Me.EditReadPeak3ProbeLabel.Text = "--"
        Me.EditReadPeak3ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak3ProbeLabel.Name = "EditReadPeak3ProbeLabel"
        '
        'EditReadPeak3CableLabel
        '
        Me.EditReadPeak3CableLabel.Location = New System.Drawing.Point(206, 85)
        Me.EditReadPeak3CableLabel.Text = "--"
        Me.EditReadPeak3CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak3CableLabel.Name = "EditReadPeak3CableLabel"
        '
        'EditReadPeak3PreampLabel
        '
        Me.EditReadPeak3PreampLabel.Location = New System.Drawing.Point(254, 85)
        Me.EditReadPeak3PreampLabel.Text = "--"
        Me.EditReadPeak3PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak3PreampLabel.Name = "EditReadPeak3PreampLabel"
        '
        'EditReadLevel3Label
        '
        Me.EditReadLevel3Label.Location = New System.Drawing.Point(304, 85)
        Me.EditReadLevel3Label.Text = "--"
        Me.EditReadLevel3Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel3Label.Name = "EditReadLevel3Label"
        '
        'EditLimit3Label
        '
        Me.EditLimit3Label.Location = New System.Drawing.Point(356, 85)
        Me.EditLimit3Label.Text = "--"
        Me.EditLimit3Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit3Label.Name = "EditLimit3Label"
        '
        'EditOver3Label
        '
        Me.EditOver3Label.Location = New System.Drawing.Point(404, 85)
        Me.EditOver3Label.Text = "--"
        Me.EditOver3Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver3Label.Name = "EditOver3Label"
        '
        'EditWarning3Label
        '
        Me.EditWarning3Label.Location = New System.Drawing.Point(452, 85)
        Me.EditWarning3Label.Text = "--"
        Me.EditWarning3Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning3Label.Name = "EditWarning3Label"
        '
        'EditFail3Label
        '
        Me.EditFail3Label.Location = New System.Drawing.Point(492, 85)
        Me.EditFail3Label.Text = "--"
        Me.EditFail3Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail3Label.Name = "EditFail3Label"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(6, 104)
        Me.Label363.Text = "4"
        Me.Label363.Name = "Label363"
        '
        'EditFreq4TextBox
        '
        Me.EditFreq4TextBox.Location = New System.Drawing.Point(32, 101)
        Me.EditFreq4TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq4TextBox.TabIndex = 3
        Me.EditFreq4TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq4TextBox.Name = "EditFreq4TextBox"
        '
        'EditReadAmp4Label
        '
        Me.EditReadAmp4Label.Location = New System.Drawing.Point(106, 104)
        Me.EditReadAmp4Label.Text = "--"
        Me.EditReadAmp4Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp4Label.Name = "EditReadAmp4Label"
        '
        'EditReadPeak4ProbeLabel
        '
        Me.EditReadPeak4ProbeLabel.Location = New System.Drawing.Point(158, 104)
        Me.EditReadPeak4ProbeLabel.Text = "--"
        Me.EditReadPeak4ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak4ProbeLabel.Name = "EditReadPeak4ProbeLabel"
        '
        'EditReadPeak4CableLabel
        '
        Me.EditReadPeak4CableLabel.Location = New System.Drawing.Point(206, 104)
        Me.EditReadPeak4CableLabel.Text = "--"
        Me.EditReadPeak4CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak4CableLabel.Name = "EditReadPeak4CableLabel"
        '
        'EditReadPeak4PreampLabel
        '
        Me.EditReadPeak4PreampLabel.Location = New System.Drawing.Point(254, 104)
        Me.EditReadPeak4PreampLabel.Text = "--"
        Me.EditReadPeak4PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak4PreampLabel.Name = "EditReadPeak4PreampLabel"
        '
        'EditReadLevel4Label
        '
        Me.EditReadLevel4Label.Location = New System.Drawing.Point(304, 104)
        Me.EditReadLevel4Label.Text = "--"
        Me.EditReadLevel4Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel4Label.Name = "EditReadLevel4Label"
        '
        'EditLimit4Label
        '
        Me.EditLimit4Label.Location = New System.Drawing.Point(356, 104)
        Me.EditLimit4Label.Text = "--"
        Me.EditLimit4Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit4Label.Name = "EditLimit4Label"
        '
        'EditOver4Label
        '
        Me.EditOver4Label.Location = New System.Drawing.Point(404, 104)
        Me.EditOver4Label.Text = "--"
        Me.EditOver4Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver4Label.Name = "EditOver4Label"
        '
        'EditWarning4Label
        '
        Me.EditWarning4Label.Location = New System.Drawing.Point(452, 104)
        Me.EditWarning4Label.Text = "--"
        Me.EditWarning4Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning4Label.Name = "EditWarning4Label"
        '
        'EditFail4Label
        '
        Me.EditFail4Label.Location = New System.Drawing.Point(492, 104)
        Me.EditFail4Label.Text = "--"
        Me.EditFail4Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail4Label.Name = "EditFail4Label"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(6, 123)
        Me.Label364.Text = "5"
        Me.Label364.Name = "Label364"
        '
        'EditFreq5TextBox
        '
        Me.EditFreq5TextBox.Location = New System.Drawing.Point(32, 120)
        Me.EditFreq5TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq5TextBox.TabIndex = 4
        Me.EditFreq5TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq5TextBox.Name = "EditFreq5TextBox"
        '
        'EditReadAmp5Label
        '
        Me.EditReadAmp5Label.Location = New System.Drawing.Point(106, 123)
        Me.EditReadAmp5Label.Text = "--"
        Me.EditReadAmp5Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp5Label.Name = "EditReadAmp5Label"
        '
        'EditReadPeak5ProbeLabel
        '
        Me.EditReadPeak5ProbeLabel.Location = New System.Drawing.Point(158, 123)
        Me.EditReadPeak5ProbeLabel.Text = "--"
        Me.EditReadPeak5ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak5ProbeLabel.Name = "EditReadPeak5ProbeLabel"
        '
        'EditReadPeak5CableLabel
        '
        Me.EditReadPeak5CableLabel.Location = New System.Drawing.Point(206, 123)
        Me.EditReadPeak5CableLabel.Text = "--"
        Me.EditReadPeak5CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak5CableLabel.Name = "EditReadPeak5CableLabel"
        '
        'EditReadPeak5PreampLabel
        '
        Me.EditReadPeak5PreampLabel.Location = New System.Drawing.Point(254, 123)
        Me.EditReadPeak5PreampLabel.Text = "--"
        Me.EditReadPeak5PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak5PreampLabel.Name = "EditReadPeak5PreampLabel"
        '
        'EditReadLevel5Label
        '
        Me.EditReadLevel5Label.Location = New System.Drawing.Point(304, 123)
        Me.EditReadLevel5Label.Text = "--"
        Me.EditReadLevel5Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel5Label.Name = "EditReadLevel5Label"
        '
        'EditLimit5Label
        '
        Me.EditLimit5Label.Location = New System.Drawing.Point(356, 123)
        Me.EditLimit5Label.Text = "--"
        Me.EditLimit5Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit5Label.Name = "EditLimit5Label"
        '
        'EditOver5Label
        '
        Me.EditOver5Label.Location = New System.Drawing.Point(404, 123)
        Me.EditOver5Label.Text = "--"
        Me.EditOver5Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver5Label.Name = "EditOver5Label"
        '
        'EditWarning5Label
        '
        Me.EditWarning5Label.Location = New System.Drawing.Point(452, 123)
        Me.EditWarning5Label.Text = "--"
        Me.EditWarning5Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning5Label.Name = "EditWarning5Label"
        '
        'EditFail5Label
        '
        Me.EditFail5Label.Location = New System.Drawing.Point(492, 123)
        Me.EditFail5Label.Text = "--"
        Me.EditFail5Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail5Label.Name = "EditFail5Label"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(6, 142)
        Me.Label365.Text = "6"
        Me.Label365.Name = "Label365"
        '
        'EditFreq6TextBox
        '
        Me.EditFreq6TextBox.Location = New System.Drawing.Point(32, 139)
        Me.EditFreq6TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq6TextBox.TabIndex = 5
        Me.EditFreq6TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq6TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq6TextBox.Name = "EditFreq6TextBox"
        '
        'EditReadAmp6Label
        '
        Me.EditReadAmp6Label.Location = New System.Drawing.Point(106, 142)
        Me.EditReadAmp6Label.Text = "--"
        Me.EditReadAmp6Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp6Label.Name = "EditReadAmp6Label"
        '
        'EditReadPeak6ProbeLabel
        '
        Me.EditReadPeak6ProbeLabel.Location = New System.Drawing.Point(158, 142)
        Me.EditReadPeak6ProbeLabel.Text = "--"
        Me.EditReadPeak6ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak6ProbeLabel.Name = "EditReadPeak6ProbeLabel"
        '
        'EditReadPeak6CableLabel
        '
        Me.EditReadPeak6CableLabel.Location = New System.Drawing.Point(206, 142)
        Me.EditReadPeak6CableLabel.Text = "--"
        Me.EditReadPeak6CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak6CableLabel.Name = "EditReadPeak6CableLabel"
        '
        'EditReadPeak6PreampLabel
        '
        Me.EditReadPeak6PreampLabel.Location = New System.Drawing.Point(254, 142)
        Me.EditReadPeak6PreampLabel.Text = "--"
        Me.EditReadPeak6PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak6PreampLabel.Name = "EditReadPeak6PreampLabel"
        '
        'EditReadLevel6Label
        '
        Me.EditReadLevel6Label.Location = New System.Drawing.Point(304, 142)
        Me.EditReadLevel6Label.Text = "--"
        Me.EditReadLevel6Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel6Label.Name = "EditReadLevel6Label"
        '
        'EditLimit6Label
        '
        Me.EditLimit6Label.Location = New System.Drawing.Point(356, 142)
        Me.EditLimit6Label.Text = "--"
        Me.EditLimit6Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit6Label.Name = "EditLimit6Label"
        '
        'EditOver6Label
        '
        Me.EditOver6Label.Location = New System.Drawing.Point(404, 142)
        Me.EditOver6Label.Text = "--"
        Me.EditOver6Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver6Label.Name = "EditOver6Label"
        '
        'EditWarning6Label
        '
        Me.EditWarning6Label.Location = New System.Drawing.Point(452, 142)
        Me.EditWarning6Label.Text = "--"
        Me.EditWarning6Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning6Label.Name = "EditWarning6Label"
        '
        'EditFail6Label
        '
        Me.EditFail6Label.Location = New System.Drawing.Point(492, 142)
        Me.EditFail6Label.Text = "--"
        Me.EditFail6Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail6Label.Name = "EditFail6Label"
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(6, 161)
        Me.Label366.Text = "7"
        Me.Label366.Name = "Label366"
        '
        'EditFreq7TextBox
        '
        Me.EditFreq7TextBox.Location = New System.Drawing.Point(32, 158)
        Me.EditFreq7TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq7TextBox.TabIndex = 6
        Me.EditFreq7TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq7TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq7TextBox.Name = "EditFreq7TextBox"
        '
        'EditReadAmp7Label
        '
        Me.EditReadAmp7Label.Location = New System.Drawing.Point(106, 161)
        Me.EditReadAmp7Label.Text = "--"
        Me.EditReadAmp7Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp7Label.Name = "EditReadAmp7Label"
        '
        'EditReadPeak7ProbeLabel
        '
        Me.EditReadPeak7ProbeLabel.Location = New System.Drawing.Point(158, 161)
        Me.EditReadPeak7ProbeLabel.Text = "--"
        Me.EditReadPeak7ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak7ProbeLabel.Name = "EditReadPeak7ProbeLabel"
        '
        'EditReadPeak7CableLabel
        '
        Me.EditReadPeak7CableLabel.Location = New System.Drawing.Point(206, 161)
        Me.EditReadPeak7CableLabel.Text = "--"
        Me.EditReadPeak7CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak7CableLabel.Name = "EditReadPeak7CableLabel"
        '
        'EditReadPeak7PreampLabel
        '
        Me.EditReadPeak7PreampLabel.Location = New System.Drawing.Point(254, 161)
        Me.EditReadPeak7PreampLabel.Text = "--"
        Me.EditReadPeak7PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak7PreampLabel.Name = "EditReadPeak7PreampLabel"
        '
        'EditReadLevel7Label
        '
        Me.EditReadLevel7Label.Location = New System.Drawing.Point(304, 161)
        Me.EditReadLevel7Label.Text = "--"
        Me.EditReadLevel7Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel7Label.Name = "EditReadLevel7Label"
        '
        'EditLimit7Label
        '
        Me.EditLimit7Label.Location = New System.Drawing.Point(356, 161)
        Me.EditLimit7Label.Text = "--"
        Me.EditLimit7Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit7Label.Name = "EditLimit7Label"
        '
        'EditOver7Label
        '
        Me.EditOver7Label.Location = New System.Drawing.Point(404, 161)
        Me.EditOver7Label.Text = "--"
        Me.EditOver7Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver7Label.Name = "EditOver7Label"
        '
        'EditWarning7Label
        '
        Me.EditWarning7Label.Location = New System.Drawing.Point(452, 161)
        Me.EditWarning7Label.Text = "--"
        Me.EditWarning7Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning7Label.Name = "EditWarning7Label"
        '
        'EditFail7Label
        '
        Me.EditFail7Label.Location = New System.Drawing.Point(492, 161)
        Me.EditFail7Label.Text = "--"
        Me.EditFail7Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail7Label.Name = "EditFail7Label"
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(6, 180)
        Me.Label367.Text = "8"
        Me.Label367.Name = "Label367"
        '
        'EditFreq8TextBox
        '
        Me.EditFreq8TextBox.Location = New System.Drawing.Point(32, 177)
        Me.EditFreq8TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq8TextBox.TabIndex = 7
        Me.EditFreq8TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq8TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq8TextBox.Name = "EditFreq8TextBox"
        '
        'EditReadAmp8Label
        '
        Me.EditReadAmp8Label.Location = New System.Drawing.Point(106, 180)
        Me.EditReadAmp8Label.Text = "--"
        Me.EditReadAmp8Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp8Label.Name = "EditReadAmp8Label"
        '
        'EditReadPeak8ProbeLabel
        '
        Me.EditReadPeak8ProbeLabel.Location = New System.Drawing.Point(158, 180)
        Me.EditReadPeak8ProbeLabel.Text = "--"
        Me.EditReadPeak8ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak8ProbeLabel.Name = "EditReadPeak8ProbeLabel"
        '
        'EditReadPeak8CableLabel
        '
        Me.EditReadPeak8CableLabel.Location = New System.Drawing.Point(206, 180)
        Me.EditReadPeak8CableLabel.Text = "--"
        Me.EditReadPeak8CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak8CableLabel.Name = "EditReadPeak8CableLabel"
        '
        'EditReadPeak8PreampLabel
        '
        Me.EditReadPeak8PreampLabel.Location = New System.Drawing.Point(254, 180)
        Me.EditReadPeak8PreampLabel.Text = "--"
        Me.EditReadPeak8PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak8PreampLabel.Name = "EditReadPeak8PreampLabel"
        '
        'EditReadLevel8Label
        '
        Me.EditReadLevel8Label.Location = New System.Drawing.Point(304, 180)
        Me.EditReadLevel8Label.Text = "--"
        Me.EditReadLevel8Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel8Label.Name = "EditReadLevel8Label"
        '
        'EditLimit8Label
        '
        Me.EditLimit8Label.Location = New System.Drawing.Point(356, 180)
        Me.EditLimit8Label.Text = "--"
        Me.EditLimit8Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit8Label.Name = "EditLimit8Label"
        '
        'EditOver8Label
        '
        Me.EditOver8Label.Location = New System.Drawing.Point(404, 180)
        Me.EditOver8Label.Text = "--"
        Me.EditOver8Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver8Label.Name = "EditOver8Label"
        '
        'EditWarning8Label
        '
        Me.EditWarning8Label.Location = New System.Drawing.Point(452, 180)
        Me.EditWarning8Label.Text = "--"
        Me.EditWarning8Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning8Label.Name = "EditWarning8Label"
        '
        'EditFail8Label
        '
        Me.EditFail8Label.Location = New System.Drawing.Point(492, 180)
        Me.EditFail8Label.Text = "--"
        Me.EditFail8Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail8Label.Name = "EditFail8Label"
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(6, 199)
        Me.Label368.Text = "9"
        Me.Label368.Name = "Label368"
        '
        'EditFreq9TextBox
        '
        Me.EditFreq9TextBox.Location = New System.Drawing.Point(32, 196)
        Me.EditFreq9TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq9TextBox.TabIndex = 8
        Me.EditFreq9TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq9TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq9TextBox.Name = "EditFreq9TextBox"
        '
        'EditReadAmp9Label
        '
        Me.EditReadAmp9Label.Location = New System.Drawing.Point(106, 199)
        Me.EditReadAmp9Label.Text = "--"
        Me.EditReadAmp9Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp9Label.Name = "EditReadAmp9Label"
        '
        'EditReadPeak9ProbeLabel
        '
        Me.EditReadPeak9ProbeLabel.Location = New System.Drawing.Point(158, 199)
        Me.EditReadPeak9ProbeLabel.Text = "--"
        Me.EditReadPeak9ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak9ProbeLabel.Name = "EditReadPeak9ProbeLabel"
        '
        'EditReadPeak9CableLabel
        '
        Me.EditReadPeak9CableLabel.Location = New System.Drawing.Point(206, 199)
        Me.EditReadPeak9CableLabel.Text = "--"
        Me.EditReadPeak9CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak9CableLabel.Name = "EditReadPeak9CableLabel"
        '
        'EditReadPeak9PreampLabel
        '
        Me.EditReadPeak9PreampLabel.Location = New System.Drawing.Point(254, 199)
        Me.EditReadPeak9PreampLabel.Text = "--"
        Me.EditReadPeak9PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak9PreampLabel.Name = "EditReadPeak9PreampLabel"
        '
        'EditReadLevel9Label
        '
        Me.EditReadLevel9Label.Location = New System.Drawing.Point(304, 199)
        Me.EditReadLevel9Label.Text = "--"
        Me.EditReadLevel9Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel9Label.Name = "EditReadLevel9Label"
        '
        'EditLimit9Label
        '
        Me.EditLimit9Label.Location = New System.Drawing.Point(356, 199)
        Me.EditLimit9Label.Text = "--"
        Me.EditLimit9Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit9Label.Name = "EditLimit9Label"
        '
        'EditOver9Label
        '
        Me.EditOver9Label.Location = New System.Drawing.Point(404, 199)
        Me.EditOver9Label.Text = "--"
        Me.EditOver9Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver9Label.Name = "EditOver9Label"
        '
        'EditWarning9Label
        '
        Me.EditWarning9Label.Location = New System.Drawing.Point(452, 199)
        Me.EditWarning9Label.Text = "--"
        Me.EditWarning9Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning9Label.Name = "EditWarning9Label"
        '
        'EditFail9Label
        '
        Me.EditFail9Label.Location = New System.Drawing.Point(492, 199)
        Me.EditFail9Label.Text = "--"
        Me.EditFail9Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail9Label.Name = "EditFail9Label"
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(6, 218)
        Me.Label369.Text = "10"
        Me.Label369.Name = "Label369"
        '
        'EditFreq10TextBox
        '
        Me.EditFreq10TextBox.Location = New System.Drawing.Point(32, 215)
        Me.EditFreq10TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq10TextBox.TabIndex = 9
        Me.EditFreq10TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq10TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq10TextBox.Name = "EditFreq10TextBox"
        '
        'EditReadAmp10Label
        '
        Me.EditReadAmp10Label.Location = New System.Drawing.Point(106, 218)
        Me.EditReadAmp10Label.Text = "--"
        Me.EditReadAmp10Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp10Label.Name = "EditReadAmp10Label"
        '
        'EditReadPeak10ProbeLabel
        '
        Me.EditReadPeak10ProbeLabel.Location = New System.Drawing.Point(158, 218)
        Me.EditReadPeak10ProbeLabel.Text = "--"
        Me.EditReadPeak10ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak10ProbeLabel.Name = "EditReadPeak10ProbeLabel"
        '
        'EditReadPeak10CableLabel
        '
        Me.EditReadPeak10CableLabel.Location = New System.Drawing.Point(206, 218)
        Me.EditReadPeak10CableLabel.Text = "--"
        Me.EditReadPeak10CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak10CableLabel.Name = "EditReadPeak10CableLabel"
        '
        'EditReadPeak10PreampLabel
        '
        Me.EditReadPeak10PreampLabel.Location = New System.Drawing.Point(254, 218)
        Me.EditReadPeak10PreampLabel.Text = "--"
        Me.EditReadPeak10PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak10PreampLabel.Name = "EditReadPeak10PreampLabel"
        '
        'EditReadLevel10Label
        '
        Me.EditReadLevel10Label.Location = New System.Drawing.Point(304, 218)
        Me.EditReadLevel10Label.Text = "--"
        Me.EditReadLevel10Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel10Label.Name = "EditReadLevel10Label"
        '
        'EditLimit10Label
        '
        Me.EditLimit10Label.Location = New System.Drawing.Point(356, 218)
        Me.EditLimit10Label.Text = "--"
        Me.EditLimit10Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit10Label.Name = "EditLimit10Label"
        '
        'EditOver10Label
        '
        Me.EditOver10Label.Location = New System.Drawing.Point(404, 218)
        Me.EditOver10Label.Text = "--"
        Me.EditOver10Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver10Label.Name = "EditOver10Label"
        '
        'EditWarning10Label
        '
        Me.EditWarning10Label.Location = New System.Drawing.Point(452, 218)
        Me.EditWarning10Label.Text = "--"
        Me.EditWarning10Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning10Label.Name = "EditWarning10Label"
        '
        'EditFail10Label
        '
        Me.EditFail10Label.Location = New System.Drawing.Point(492, 218)
        Me.EditFail10Label.Text = "--"
        Me.EditFail10Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail10Label.Name = "EditFail10Label"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(6, 237)
        Me.Label370.Text = "11"
        Me.Label370.Name = "Label370"
        '
        'EditFreq11TextBox
        '
        Me.EditFreq11TextBox.Location = New System.Drawing.Point(32, 234)
        Me.EditFreq11TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq11TextBox.TabIndex = 10
        Me.EditFreq11TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq11TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq11", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq11TextBox.Name = "EditFreq11TextBox"
        '
        'EditReadAmp11Label
        '
        Me.EditReadAmp11Label.Location = New System.Drawing.Point(106, 237)
        Me.EditReadAmp11Label.Text = "--"
        Me.EditReadAmp11Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp11Label.Name = "EditReadAmp11Label"
        '
        'EditReadPeak11ProbeLabel
        '
        Me.EditReadPeak11ProbeLabel.Location = New System.Drawing.Point(158, 237)
        Me.EditReadPeak11ProbeLabel.Text = "--"
        Me.EditReadPeak11ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak11ProbeLabel.Name = "EditReadPeak11ProbeLabel"
        '
        'EditReadPeak11CableLabel
        '
        Me.EditReadPeak11CableLabel.Location = New System.Drawing.Point(206, 237)
        Me.EditReadPeak11CableLabel.Text = "--"
        Me.EditReadPeak11CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak11CableLabel.Name = "EditReadPeak11CableLabel"
        '
        'EditReadPeak11PreampLabel
        '
        Me.EditReadPeak11PreampLabel.Location = New System.Drawing.Point(254, 237)
        Me.EditReadPeak11PreampLabel.Text = "--"
        Me.EditReadPeak11PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak11PreampLabel.Name = "EditReadPeak11PreampLabel"
        '
        'EditReadLevel11Label
        '
        Me.EditReadLevel11Label.Location = New System.Drawing.Point(304, 237)
        Me.EditReadLevel11Label.Text = "--"
        Me.EditReadLevel11Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel11Label.Name = "EditReadLevel11Label"
        '
        'EditLimit11Label
        '
        Me.EditLimit11Label.Location = New System.Drawing.Point(356, 237)
        Me.EditLimit11Label.Text = "--"
        Me.EditLimit11Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit11Label.Name = "EditLimit11Label"
        '
        'EditOver11Label
        '
        Me.EditOver11Label.Location = New System.Drawing.Point(404, 237)
        Me.EditOver11Label.Text = "--"
        Me.EditOver11Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver11Label.Name = "EditOver11Label"
        '
        'EditWarning11Label
        '
        Me.EditWarning11Label.Location = New System.Drawing.Point(452, 237)
        Me.EditWarning11Label.Text = "--"
        Me.EditWarning11Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning11Label.Name = "EditWarning11Label"
        '
        'EditFail11Label
        '
        Me.EditFail11Label.Location = New System.Drawing.Point(492, 237)
        Me.EditFail11Label.Text = "--"
        Me.EditFail11Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail11Label.Name = "EditFail11Label"
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(6, 256)
        Me.Label371.Text = "12"
        Me.Label371.Name = "Label371"
        '
        'EditFreq12TextBox
        '
        Me.EditFreq12TextBox.Location = New System.Drawing.Point(32, 253)
        Me.EditFreq12TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq12TextBox.TabIndex = 11
        Me.EditFreq12TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq12TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq12TextBox.Name = "EditFreq12TextBox"
        '
        'EditReadAmp12Label
        '
        Me.EditReadAmp12Label.Location = New System.Drawing.Point(106, 256)
        Me.EditReadAmp12Label.Text = "--"
        Me.EditReadAmp12Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp12Label.Name = "EditReadAmp12Label"
        '
        'EditReadPeak12ProbeLabel
        '
        Me.EditReadPeak12ProbeLabel.Location = New System.Drawing.Point(158, 256)
        Me.EditReadPeak12ProbeLabel.Text = "--"
        Me.EditReadPeak12ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak12ProbeLabel.Name = "EditReadPeak12ProbeLabel"
        '
        'EditReadPeak12CableLabel
        '
        Me.EditReadPeak12CableLabel.Location = New System.Drawing.Point(206, 256)
        Me.EditReadPeak12CableLabel.Text = "--"
        Me.EditReadPeak12CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak12CableLabel.Name = "EditReadPeak12CableLabel"
        '
        'EditReadPeak12PreampLabel
        '
        Me.EditReadPeak12PreampLabel.Location = New System.Drawing.Point(254, 256)
        Me.EditReadPeak12PreampLabel.Text = "--"
        Me.EditReadPeak12PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak12PreampLabel.Name = "EditReadPeak12PreampLabel"
        '
        'EditReadLevel12Label
        '
        Me.EditReadLevel12Label.Location = New System.Drawing.Point(304, 256)
        Me.EditReadLevel12Label.Text = "--"
        Me.EditReadLevel12Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel12Label.Name = "EditReadLevel12Label"
        '
        'EditLimit12Label
        '
        Me.EditLimit12Label.Location = New System.Drawing.Point(356, 256)
        Me.EditLimit12Label.Text = "--"
        Me.EditLimit12Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit12Label.Name = "EditLimit12Label"
        '
        'EditOver12Label
        '
        Me.EditOver12Label.Location = New System.Drawing.Point(404, 256)
        Me.EditOver12Label.Text = "--"
        Me.EditOver12Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver12Label.Name = "EditOver12Label"
        '
        'EditWarning12Label
        '
        Me.EditWarning12Label.Location = New System.Drawing.Point(452, 256)
        Me.EditWarning12Label.Text = "--"
        Me.EditWarning12Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning12Label.Name = "EditWarning12Label"
        '
        'EditFail12Label
        '
        Me.EditFail12Label.Location = New System.Drawing.Point(492, 256)
        Me.EditFail12Label.Text = "--"
        Me.EditFail12Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail12Label.Name = "EditFail12Label"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(6, 275)
        Me.Label372.Text = "13"
        Me.Label372.Name = "Label372"
        '
        'EditFreq13TextBox
        '
        Me.EditFreq13TextBox.Location = New System.Drawing.Point(32, 272)
        Me.EditFreq13TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq13TextBox.TabIndex = 12
        Me.EditFreq13TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq13TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq13", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq13TextBox.Name = "EditFreq13TextBox"
        '
        'EditReadAmp13Label
        '
        Me.EditReadAmp13Label.Location = New System.Drawing.Point(106, 275)
        Me.EditReadAmp13Label.Text = "--"
        Me.EditReadAmp13Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp13Label.Name = "EditReadAmp13Label"
        '
        'EditReadPeak13ProbeLabel
        '
        Me.EditReadPeak13ProbeLabel.Location = New System.Drawing.Point(158, 275)
        Me.EditReadPeak13ProbeLabel.Text = "--"
        Me.EditReadPeak13ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak13ProbeLabel.Name = "EditReadPeak13ProbeLabel"
        '
        'EditReadPeak13CableLabel
        '
        Me.EditReadPeak13CableLabel.Location = New System.Drawing.Point(206, 275)
        Me.EditReadPeak13CableLabel.Text = "--"
        Me.EditReadPeak13CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak13CableLabel.Name = "EditReadPeak13CableLabel"
        '
        'EditReadPeak13PreampLabel
        '
        Me.EditReadPeak13PreampLabel.Location = New System.Drawing.Point(254, 275)
        Me.EditReadPeak13PreampLabel.Text = "--"
        Me.EditReadPeak13PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak13PreampLabel.Name = "EditReadPeak13PreampLabel"
        '
        'EditReadLevel13Label
        '
        Me.EditReadLevel13Label.Location = New System.Drawing.Point(304, 275)
        Me.EditReadLevel13Label.Text = "--"
        Me.EditReadLevel13Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel13Label.Name = "EditReadLevel13Label"
        '
        'EditLimit13Label
        '
        Me.EditLimit13Label.Location = New System.Drawing.Point(356, 275)
        Me.EditLimit13Label.Text = "--"
        Me.EditLimit13Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit13Label.Name = "EditLimit13Label"
        '
        'EditOver13Label
        '
        Me.EditOver13Label.Location = New System.Drawing.Point(404, 275)
        Me.EditOver13Label.Text = "--"
        Me.EditOver13Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver13Label.Name = "EditOver13Label"
        '
        'EditWarning13Label
        '
        Me.EditWarning13Label.Location = New System.Drawing.Point(452, 275)
        Me.EditWarning13Label.Text = "--"
        Me.EditWarning13Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning13Label.Name = "EditWarning13Label"
        '
        'EditFail13Label
        '
        Me.EditFail13Label.Location = New System.Drawing.Point(492, 275)
        Me.EditFail13Label.Text = "--"
        Me.EditFail13Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail13Label.Name = "EditFail13Label"
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(6, 294)
        Me.Label373.Text = "14"
        Me.Label373.Name = "Label373"
        '
        'EditFreq14TextBox
        '
        Me.EditFreq14TextBox.Location = New System.Drawing.Point(32, 291)
        Me.EditFreq14TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq14TextBox.TabIndex = 13
        Me.EditFreq14TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq14TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq14", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq14TextBox.Name = "EditFreq14TextBox"
        '
        'EditReadAmp14Label
        '
        Me.EditReadAmp14Label.Location = New System.Drawing.Point(106, 294)
        Me.EditReadAmp14Label.Text = "--"
        Me.EditReadAmp14Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp14Label.Name = "EditReadAmp14Label"
        '
        'EditReadPeak14ProbeLabel
        '
        Me.EditReadPeak14ProbeLabel.Location = New System.Drawing.Point(158, 294)
        Me.EditReadPeak14ProbeLabel.Text = "--"
        Me.EditReadPeak14ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak14ProbeLabel.Name = "EditReadPeak14ProbeLabel"
        '
        'EditReadPeak14CableLabel
        '
        Me.EditReadPeak14CableLabel.Location = New System.Drawing.Point(206, 294)
        Me.EditReadPeak14CableLabel.Text = "--"
        Me.EditReadPeak14CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak14CableLabel.Name = "EditReadPeak14CableLabel"
        '
        'EditReadPeak14PreampLabel
        '
        Me.EditReadPeak14PreampLabel.Location = New System.Drawing.Point(254, 294)
        Me.EditReadPeak14PreampLabel.Text = "--"
        Me.EditReadPeak14PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak14PreampLabel.Name = "EditReadPeak14PreampLabel"
        '
        'EditReadLevel14Label
        '
        Me.EditReadLevel14Label.Location = New System.Drawing.Point(304, 294)
        Me.EditReadLevel14Label.Text = "--"
        Me.EditReadLevel14Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel14Label.Name = "EditReadLevel14Label"
        '
        'EditLimit14Label
        '
        Me.EditLimit14Label.Location = New System.Drawing.Point(356, 294)
        Me.EditLimit14Label.Text = "--"
        Me.EditLimit14Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit14Label.Name = "EditLimit14Label"
        '
        'EditOver14Label
        '
        Me.EditOver14Label.Location = New System.Drawing.Point(404, 294)
        Me.EditOver14Label.Text = "--"
        Me.EditOver14Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver14Label.Name = "EditOver14Label"
        '
        'EditWarning14Label
        '
        Me.EditWarning14Label.Location = New System.Drawing.Point(452, 294)
        Me.EditWarning14Label.Text = "--"
        Me.EditWarning14Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning14Label.Name = "EditWarning14Label"
        '
        'EditFail14Label
        '
        Me.EditFail14Label.Location = New System.Drawing.Point(492, 294)
        Me.EditFail14Label.Text = "--"
        Me.EditFail14Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail14Label.Name = "EditFail14Label"
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(6, 313)
        Me.Label374.Text = "15"
        Me.Label374.Name = "Label374"
        '
        'EditFreq15TextBox
        '
        Me.EditFreq15TextBox.Location = New System.Drawing.Point(32, 310)
        Me.EditFreq15TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq15TextBox.TabIndex = 14
        Me.EditFreq15TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq15TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq15", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq15TextBox.Name = "EditFreq15TextBox"
        '
        'EditReadAmp15Label
        '
        Me.EditReadAmp15Label.Location = New System.Drawing.Point(106, 313)
        Me.EditReadAmp15Label.Text = "--"
        Me.EditReadAmp15Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp15Label.Name = "EditReadAmp15Label"
        '
        'EditReadPeak15ProbeLabel
        '
        Me.EditReadPeak15ProbeLabel.Location = New System.Drawing.Point(158, 313)
        Me.EditReadPeak15ProbeLabel.Text = "--"
        Me.EditReadPeak15ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak15ProbeLabel.Name = "EditReadPeak15ProbeLabel"
        '
        'EditReadPeak15CableLabel
        '
        Me.EditReadPeak15CableLabel.Location = New System.Drawing.Point(206, 313)
        Me.EditReadPeak15CableLabel.Text = "--"
        Me.EditReadPeak15CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak15CableLabel.Name = "EditReadPeak15CableLabel"
        '
        'EditReadPeak15PreampLabel
        '
        Me.EditReadPeak15PreampLabel.Location = New System.Drawing.Point(254, 313)
        Me.EditReadPeak15PreampLabel.Text = "--"
        Me.EditReadPeak15PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak15PreampLabel.Name = "EditReadPeak15PreampLabel"
        '
        'EditReadLevel15Label
        '
        Me.EditReadLevel15Label.Location = New System.Drawing.Point(304, 313)
        Me.EditReadLevel15Label.Text = "--"
        Me.EditReadLevel15Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel15Label.Name = "EditReadLevel15Label"
        '
        'EditLimit15Label
        '
        Me.EditLimit15Label.Location = New System.Drawing.Point(356, 313)
        Me.EditLimit15Label.Text = "--"
        Me.EditLimit15Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit15Label.Name = "EditLimit15Label"
        '
        'EditOver15Label
        '
        Me.EditOver15Label.Location = New System.Drawing.Point(404, 313)
        Me.EditOver15Label.Text = "--"
        Me.EditOver15Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver15Label.Name = "EditOver15Label"
        '
        'EditWarning15Label
        '
        Me.EditWarning15Label.Location = New System.Drawing.Point(452, 313)
        Me.EditWarning15Label.Text = "--"
        Me.EditWarning15Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning15Label.Name = "EditWarning15Label"
        '
        'EditFail15Label
        '
        Me.EditFail15Label.Location = New System.Drawing.Point(492, 313)
        Me.EditFail15Label.Text = "--"
        Me.EditFail15Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail15Label.Name = "EditFail15Label"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(6, 332)
        Me.Label375.Text = "16"
        Me.Label375.Name = "Label375"
        '
        'EditFreq16TextBox
        '
        Me.EditFreq16TextBox.Location = New System.Drawing.Point(32, 329)
        Me.EditFreq16TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq16TextBox.TabIndex = 15
        Me.EditFreq16TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq16TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq16", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq16TextBox.Name = "EditFreq16TextBox"
        '
        'EditReadAmp16Label
        '
        Me.EditReadAmp16Label.Location = New System.Drawing.Point(106, 332)
        Me.EditReadAmp16Label.Text = "--"
        Me.EditReadAmp16Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp16Label.Name = "EditReadAmp16Label"
        '
        'EditReadPeak16ProbeLabel
        '
        Me.EditReadPeak16ProbeLabel.Location = New System.Drawing.Point(158, 332)
        Me.EditReadPeak16ProbeLabel.Text = "--"
        Me.EditReadPeak16ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak16ProbeLabel.Name = "EditReadPeak16ProbeLabel"
        '
        'EditReadPeak16CableLabel
        '
        Me.EditReadPeak16CableLabel.Location = New System.Drawing.Point(206, 332)
        Me.EditReadPeak16CableLabel.Text = "--"
        Me.EditReadPeak16CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak16CableLabel.Name = "EditReadPeak16CableLabel"
        '
        'EditReadPeak16PreampLabel
        '
        Me.EditReadPeak16PreampLabel.Location = New System.Drawing.Point(254, 332)
        Me.EditReadPeak16PreampLabel.Text = "--"
        Me.EditReadPeak16PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak16PreampLabel.Name = "EditReadPeak16PreampLabel"
        '
        'EditReadLevel16Label
        '
        Me.EditReadLevel16Label.Location = New System.Drawing.Point(304, 332)
        Me.EditReadLevel16Label.Text = "--"
        Me.EditReadLevel16Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel16Label.Name = "EditReadLevel16Label"
        '
        'EditLimit16Label
        '
        Me.EditLimit16Label.Location = New System.Drawing.Point(356, 332)
        Me.EditLimit16Label.Text = "--"
        Me.EditLimit16Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit16Label.Name = "EditLimit16Label"
        '
        'EditOver16Label
        '
        Me.EditOver16Label.Location = New System.Drawing.Point(404, 332)
        Me.EditOver16Label.Text = "--"
        Me.EditOver16Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver16Label.Name = "EditOver16Label"
        '
        'EditWarning16Label
        '
        Me.EditWarning16Label.Location = New System.Drawing.Point(452, 332)
        Me.EditWarning16Label.Text = "--"
        Me.EditWarning16Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning16Label.Name = "EditWarning16Label"
        '
        'EditFail16Label
        '
        Me.EditFail16Label.Location = New System.Drawing.Point(492, 332)
        Me.EditFail16Label.Text = "--"
        Me.EditFail16Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail16Label.Name = "EditFail16Label"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(6, 351)
        Me.Label376.Text = "17"
        Me.Label376.Name = "Label376"
        '
        'EditFreq17TextBox
        '
        Me.EditFreq17TextBox.Location = New System.Drawing.Point(32, 348)
        Me.EditFreq17TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq17TextBox.TabIndex = 16
        Me.EditFreq17TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq17TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq17", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq17TextBox.Name = "EditFreq17TextBox"
        '
        'EditReadAmp17Label
        '
        Me.EditReadAmp17Label.Location = New System.Drawing.Point(106, 351)
        Me.EditReadAmp17Label.Text = "--"
        Me.EditReadAmp17Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp17Label.Name = "EditReadAmp17Label"
        '
        'EditReadPeak17ProbeLabel
        '
        Me.EditReadPeak17ProbeLabel.Location = New System.Drawing.Point(158, 351)
        Me.EditReadPeak17ProbeLabel.Text = "--"
        Me.EditReadPeak17ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak17ProbeLabel.Name = "EditReadPeak17ProbeLabel"
        '
        'EditReadPeak17CableLabel
        '
        Me.EditReadPeak17CableLabel.Location = New System.Drawing.Point(206, 351)
        Me.EditReadPeak17CableLabel.Text = "--"
        Me.EditReadPeak17CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak17CableLabel.Name = "EditReadPeak17CableLabel"
        '
        'EditReadPeak17PreampLabel
        '
        Me.EditReadPeak17PreampLabel.Location = New System.Drawing.Point(254, 351)
        Me.EditReadPeak17PreampLabel.Text = "--"
        Me.EditReadPeak17PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak17PreampLabel.Name = "EditReadPeak17PreampLabel"
        '
        'EditReadLevel17Label
        '
        Me.EditReadLevel17Label.Location = New System.Drawing.Point(304, 351)
        Me.EditReadLevel17Label.Text = "--"
        Me.EditReadLevel17Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel17Label.Name = "EditReadLevel17Label"
        '
        'EditLimit17Label
        '
        Me.EditLimit17Label.Location = New System.Drawing.Point(356, 351)
        Me.EditLimit17Label.Text = "--"
        Me.EditLimit17Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit17Label.Name = "EditLimit17Label"
        '
        'EditOver17Label
        '
        Me.EditOver17Label.Location = New System.Drawing.Point(404, 351)
        Me.EditOver17Label.Text = "--"
        Me.EditOver17Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver17Label.Name = "EditOver17Label"
        '
        'EditWarning17Label
        '
        Me.EditWarning17Label.Location = New System.Drawing.Point(452, 351)
        Me.EditWarning17Label.Text = "--"
        Me.EditWarning17Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning17Label.Name = "EditWarning17Label"
        '
        'EditFail17Label
        '
        Me.EditFail17Label.Location = New System.Drawing.Point(492, 351)
        Me.EditFail17Label.Text = "--"
        Me.EditFail17Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail17Label.Name = "EditFail17Label"
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(6, 370)
        Me.Label377.Text = "18"
        Me.Label377.Name = "Label377"
        '
        'EditFreq18TextBox
        '
        Me.EditFreq18TextBox.Location = New System.Drawing.Point(32, 367)
        Me.EditFreq18TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq18TextBox.TabIndex = 17
        Me.EditFreq18TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq18TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq18", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq18TextBox.Name = "EditFreq18TextBox"
        '
        'EditReadAmp18Label
        '
        Me.EditReadAmp18Label.Location = New System.Drawing.Point(106, 370)
        Me.EditReadAmp18Label.Text = "--"
        Me.EditReadAmp18Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp18Label.Name = "EditReadAmp18Label"
        '
        'EditReadPeak18ProbeLabel
        '
        Me.EditReadPeak18ProbeLabel.Location = New System.Drawing.Point(158, 370)
        Me.EditReadPeak18ProbeLabel.Text = "--"
        Me.EditReadPeak18ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak18ProbeLabel.Name = "EditReadPeak18ProbeLabel"
        '
        'EditReadPeak18CableLabel
        '
        Me.EditReadPeak18CableLabel.Location = New System.Drawing.Point(206, 370)
        Me.EditReadPeak18CableLabel.Text = "--"
        Me.EditReadPeak18CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak18CableLabel.Name = "EditReadPeak18CableLabel"
        '
        'EditReadPeak18PreampLabel
        '
        Me.EditReadPeak18PreampLabel.Location = New System.Drawing.Point(254, 370)
        Me.EditReadPeak18PreampLabel.Text = "--"
        Me.EditReadPeak18PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak18PreampLabel.Name = "EditReadPeak18PreampLabel"
        '
        'EditReadLevel18Label
        '
        Me.EditReadLevel18Label.Location = New System.Drawing.Point(304, 370)
        Me.EditReadLevel18Label.Text = "--"
        Me.EditReadLevel18Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel18Label.Name = "EditReadLevel18Label"
        '
        'EditLimit18Label
        '
        Me.EditLimit18Label.Location = New System.Drawing.Point(356, 370)
        Me.EditLimit18Label.Text = "--"
        Me.EditLimit18Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit18Label.Name = "EditLimit18Label"
        '
        'EditOver18Label
        '
        Me.EditOver18Label.Location = New System.Drawing.Point(404, 370)
        Me.EditOver18Label.Text = "--"
        Me.EditOver18Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver18Label.Name = "EditOver18Label"
        '
        'EditWarning18Label
        '
        Me.EditWarning18Label.Location = New System.Drawing.Point(452, 370)
        Me.EditWarning18Label.Text = "--"
        Me.EditWarning18Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning18Label.Name = "EditWarning18Label"
        '
        'EditFail18Label
        '
        Me.EditFail18Label.Location = New System.Drawing.Point(492, 370)
        Me.EditFail18Label.Text = "--"
        Me.EditFail18Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail18Label.Name = "EditFail18Label"
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(6, 389)
        Me.Label378.Text = "19"
        Me.Label378.Name = "Label378"
        '
        'EditFreq19TextBox
        '
        Me.EditFreq19TextBox.Location = New System.Drawing.Point(32, 386)
        Me.EditFreq19TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq19TextBox.TabIndex = 18
        Me.EditFreq19TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq19TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq19", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq19TextBox.Name = "EditFreq19TextBox"
        '
        'EditReadAmp19Label
        '
        Me.EditReadAmp19Label.Location = New System.Drawing.Point(106, 389)
        Me.EditReadAmp19Label.Text = "--"
        Me.EditReadAmp19Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp19Label.Name = "EditReadAmp19Label"
        '
        'EditReadPeak19ProbeLabel
        '
        Me.EditReadPeak19ProbeLabel.Location = New System.Drawing.Point(158, 389)
        Me.EditReadPeak19ProbeLabel.Text = "--"
        Me.EditReadPeak19ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak19ProbeLabel.Name = "EditReadPeak19ProbeLabel"
        '
        'EditReadPeak19CableLabel
        '
        Me.EditReadPeak19CableLabel.Location = New System.Drawing.Point(206, 389)
        Me.EditReadPeak19CableLabel.Text = "--"
        Me.EditReadPeak19CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak19CableLabel.Name = "EditReadPeak19CableLabel"
        '
        'EditReadPeak19PreampLabel
        '
        Me.EditReadPeak19PreampLabel.Location = New System.Drawing.Point(254, 389)
        Me.EditReadPeak19PreampLabel.Text = "--"
        Me.EditReadPeak19PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak19PreampLabel.Name = "EditReadPeak19PreampLabel"
        '
        'EditReadLevel19Label
        '
        Me.EditReadLevel19Label.Location = New System.Drawing.Point(304, 389)
        Me.EditReadLevel19Label.Text = "--"
        Me.EditReadLevel19Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel19Label.Name = "EditReadLevel19Label"
        '
        'EditLimit19Label
        '
        Me.EditLimit19Label.Location = New System.Drawing.Point(356, 389)
        Me.EditLimit19Label.Text = "--"
        Me.EditLimit19Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit19Label.Name = "EditLimit19Label"
        '
        'EditOver19Label
        '
        Me.EditOver19Label.Location = New System.Drawing.Point(404, 389)
        Me.EditOver19Label.Text = "--"
        Me.EditOver19Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver19Label.Name = "EditOver19Label"
        '
        'EditWarning19Label
        '
        Me.EditWarning19Label.Location = New System.Drawing.Point(452, 389)
        Me.EditWarning19Label.Text = "--"
        Me.EditWarning19Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning19Label.Name = "EditWarning19Label"
        '
        'EditFail19Label
        '
        Me.EditFail19Label.Location = New System.Drawing.Point(492, 389)
        Me.EditFail19Label.Text = "--"
        Me.EditFail19Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail19Label.Name = "EditFail19Label"
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(6, 408)
        Me.Label379.Text = "20"
        Me.Label379.Name = "Label379"
        '
        'EditFreq20TextBox
        '
        Me.EditFreq20TextBox.Location = New System.Drawing.Point(32, 405)
        Me.EditFreq20TextBox.Size = New System.Drawing.Size(70, 21)
        Me.EditFreq20TextBox.TabIndex = 19
        Me.EditFreq20TextBox.Size = New System.Drawing.Size(70, 18)
        Me.EditFreq20TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "editfreq20", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EditFreq20TextBox.Name = "EditFreq20TextBox"
        '
        'EditReadAmp20Label
        '
        Me.EditReadAmp20Label.Location = New System.Drawing.Point(106, 408)
        Me.EditReadAmp20Label.Text = "--"
        Me.EditReadAmp20Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadAmp20Label.Name = "EditReadAmp20Label"
        '
        'EditReadPeak20ProbeLabel
        '
        Me.EditReadPeak20ProbeLabel.Location = New System.Drawing.Point(158, 408)
        Me.EditReadPeak20ProbeLabel.Text = "--"
        Me.EditReadPeak20ProbeLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak20ProbeLabel.Name = "EditReadPeak20ProbeLabel"
        '
        'EditReadPeak20CableLabel
        '
        Me.EditReadPeak20CableLabel.Location = New System.Drawing.Point(206, 408)
        Me.EditReadPeak20CableLabel.Text = "--"
        Me.EditReadPeak20CableLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak20CableLabel.Name = "EditReadPeak20CableLabel"
        '
        'EditReadPeak20PreampLabel
        '
        Me.EditReadPeak20PreampLabel.Location = New System.Drawing.Point(254, 408)
        Me.EditReadPeak20PreampLabel.Text = "--"
        Me.EditReadPeak20PreampLabel.Size = New System.Drawing.Size(46, 15)
        Me.EditReadPeak20PreampLabel.Name = "EditReadPeak20PreampLabel"
        '
        'EditReadLevel20Label
        '
        Me.EditReadLevel20Label.Location = New System.Drawing.Point(304, 408)
        Me.EditReadLevel20Label.Text = "--"
        Me.EditReadLevel20Label.Size = New System.Drawing.Size(46, 15)
        Me.EditReadLevel20Label.Name = "EditReadLevel20Label"
        '
        'EditLimit20Label
        '
        Me.EditLimit20Label.Location = New System.Drawing.Point(356, 408)
        Me.EditLimit20Label.Text = "--"
        Me.EditLimit20Label.Size = New System.Drawing.Size(46, 15)
        Me.EditLimit20Label.Name = "EditLimit20Label"
        '
        'EditOver20Label
        '
        Me.EditOver20Label.Location = New System.Drawing.Point(404, 408)
        Me.EditOver20Label.Text = "--"
        Me.EditOver20Label.Size = New System.Drawing.Size(46, 15)
        Me.EditOver20Label.Name = "EditOver20Label"
        '
        'EditWarning20Label
        '
        Me.EditWarning20Label.Location = New System.Drawing.Point(452, 408)
        Me.EditWarning20Label.Text = "--"
        Me.EditWarning20Label.Size = New System.Drawing.Size(46, 15)
        Me.EditWarning20Label.Name = "EditWarning20Label"
        '
        'EditFail20Label
        '
        Me.EditFail20Label.Location = New System.Drawing.Point(492, 408)
        Me.EditFail20Label.Text = "--"
        Me.EditFail20Label.Size = New System.Drawing.Size(46, 15)
        Me.EditFail20Label.Name = "EditFail20Label"
        '
        'EditPeakSearchGroupBox
        '
        Me.EditPeakSearchGroupBox.Controls.Add(Me.AddPeakButton)
        Me.EditPeakSearchGroupBox.Controls.Add(Me.ButtonClean)
        Me.EditPeakSearchGroupBox.Location = New System.Drawing.Point(6, 418)
        Me.EditPeakSearchGroupBox.Size = New System.Drawing.Size(300, 44)
        Me.EditPeakSearchGroupBox.TabIndex = 0
        Me.EditPeakSearchGroupBox.Text = "Peaks"
        Me.EditPeakSearchGroupBox.Name = "EditPeakSearchGroupBox"
        '
        'AddPeakButton
        '
        Me.AddPeakButton.Location = New System.Drawing.Point(6, 18)
        Me.AddPeakButton.Size = New System.Drawing.Size(76, 23)
        Me.AddPeakButton.TabIndex = 0
        Me.AddPeakButton.Text = "Add"
        Me.AddPeakButton.Name = "AddPeakButton"
        '
        'ButtonClean
        '
        Me.ButtonClean.Location = New System.Drawing.Point(90, 18)
        Me.ButtonClean.Size = New System.Drawing.Size(76, 23)
        Me.ButtonClean.TabIndex = 1
        Me.ButtonClean.Text = "Clean"
        Me.ButtonClean.Name = "ButtonClean"
        '
        'ProbeFactorGroupBox
        '
        Me.ProbeFactorGroupBox.Controls.Add(Me.ProbeFactorTableGroupBox)
        Me.ProbeFactorGroupBox.Controls.Add(Me.OpenProbeFactorButton)
        Me.ProbeFactorGroupBox.Controls.Add(Me.SaveProbeFactorButton)
        Me.ProbeFactorGroupBox.Location = New System.Drawing.Point(3, 478)
        Me.ProbeFactorGroupBox.Size = New System.Drawing.Size(596, 330)
        Me.ProbeFactorGroupBox.TabIndex = 4
        Me.ProbeFactorGroupBox.Text = "Probe factor"
        Me.ProbeFactorGroupBox.Visible = False
        Me.ProbeFactorGroupBox.Name = "ProbeFactorGroupBox"
        '
        'ProbeFactorTableGroupBox
        '
        Me.ProbeFactorTableGroupBox.Controls.Add(Me.ProbeFactorDataGridView)
        Me.ProbeFactorTableGroupBox.Location = New System.Drawing.Point(6, 18)
        Me.ProbeFactorTableGroupBox.Size = New System.Drawing.Size(584, 270)
        Me.ProbeFactorTableGroupBox.TabIndex = 0
        Me.ProbeFactorTableGroupBox.Text = "Table (MHz, dB)"
        Me.ProbeFactorTableGroupBox.Name = "ProbeFactorTableGroupBox"
        '
        'ProbeFactorDataGridView
        '
        Me.ProbeFactorDataGridView.Location = New System.Drawing.Point(6, 18)
        Me.ProbeFactorDataGridView.Size = New System.Drawing.Size(572, 244)
        Me.ProbeFactorDataGridView.TabIndex = 0
        Me.ProbeFactorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.ProbeFactorDataGridView.Name = "ProbeFactorDataGridView"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Frequency (MHz)"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Value (dB)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'OpenProbeFactorButton
        '
        Me.OpenProbeFactorButton.Location = New System.Drawing.Point(6, 294)
        Me.OpenProbeFactorButton.Size = New System.Drawing.Size(90, 25)
        Me.OpenProbeFactorButton.TabIndex = 0
        Me.OpenProbeFactorButton.Text = "Open..."
        Me.OpenProbeFactorButton.Name = "OpenProbeFactorButton"
        '
        'SaveProbeFactorButton
        '
        Me.SaveProbeFactorButton.Location = New System.Drawing.Point(102, 294)
        Me.SaveProbeFactorButton.Size = New System.Drawing.Size(90, 25)
        Me.SaveProbeFactorButton.TabIndex = 1
        Me.SaveProbeFactorButton.Text = "Save..."
        Me.SaveProbeFactorButton.Name = "SaveProbeFactorButton"
        '
        'CableLossGroupBox
        '
        Me.CableLossGroupBox.Controls.Add(Me.CableLossTableGroupBox)
        Me.CableLossGroupBox.Controls.Add(Me.OpenCableLossButton)
        Me.CableLossGroupBox.Controls.Add(Me.SaveCableLossButton)
        Me.CableLossGroupBox.Location = New System.Drawing.Point(3, 478)
        Me.CableLossGroupBox.Size = New System.Drawing.Size(596, 330)
        Me.CableLossGroupBox.TabIndex = 5
        Me.CableLossGroupBox.Text = "Cable loss"
        Me.CableLossGroupBox.Visible = False
        Me.CableLossGroupBox.Name = "CableLossGroupBox"
        '
        'CableLossTableGroupBox
        '
        Me.CableLossTableGroupBox.Controls.Add(Me.CableLossDataGridView)
        Me.CableLossTableGroupBox.Location = New System.Drawing.Point(6, 18)
        Me.CableLossTableGroupBox.Size = New System.Drawing.Size(584, 270)
        Me.CableLossTableGroupBox.TabIndex = 0
        Me.CableLossTableGroupBox.Text = "Table (MHz, dB)"
        Me.CableLossTableGroupBox.Name = "CableLossTableGroupBox"
        '
        'CableLossDataGridView
        '
        Me.CableLossDataGridView.Location = New System.Drawing.Point(6, 18)
        Me.CableLossDataGridView.Size = New System.Drawing.Size(572, 244)
        Me.CableLossDataGridView.TabIndex = 0
        Me.CableLossDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FrequencyColumn, Me.AmplitudeColumn})
        Me.CableLossDataGridView.Name = "CableLossDataGridView"
        '
        'FrequencyColumn
        '
        Me.FrequencyColumn.HeaderText = "Frequency (MHz)"
        Me.FrequencyColumn.Name = "FrequencyColumn"
        '
        'AmplitudeColumn
        '
        Me.AmplitudeColumn.HeaderText = "Value (dB)"
        Me.AmplitudeColumn.Name = "AmplitudeColumn"
        '
        'OpenCableLossButton
        '
        Me.OpenCableLossButton.Location = New System.Drawing.Point(6, 294)
        Me.OpenCableLossButton.Size = New System.Drawing.Size(90, 25)
        Me.OpenCableLossButton.TabIndex = 0
        Me.OpenCableLossButton.Text = "Open..."
        Me.OpenCableLossButton.Name = "OpenCableLossButton"
        '
        'SaveCableLossButton
        '
        Me.SaveCableLossButton.Location = New System.Drawing.Point(102, 294)
        Me.SaveCableLossButton.Size = New System.Drawing.Size(90, 25)
        Me.SaveCableLossButton.TabIndex = 1
        Me.SaveCableLossButton.Text = "Save..."
        Me.SaveCableLossButton.Name = "SaveCableLossButton"
        '
        'PreampFactorGroupBox
        '
        Me.PreampFactorGroupBox.Controls.Add(Me.PreampFactorTableGroupBox)
        Me.PreampFactorGroupBox.Controls.Add(Me.OpenPreampFactorButton)
        Me.PreampFactorGroupBox.Controls.Add(Me.SavePreampFactorButton)
        Me.PreampFactorGroupBox.Location = New System.Drawing.Point(3, 478)
        Me.PreampFactorGroupBox.Size = New System.Drawing.Size(596, 330)
        Me.PreampFactorGroupBox.TabIndex = 6
        Me.PreampFactorGroupBox.Text = "Preamp gain"
        Me.PreampFactorGroupBox.Visible = False
        Me.PreampFactorGroupBox.Name = "PreampFactorGroupBox"
        '
        'PreampFactorTableGroupBox
        '
        Me.PreampFactorTableGroupBox.Controls.Add(Me.PreampFactorDataGridView)
        Me.PreampFactorTableGroupBox.Location = New System.Drawing.Point(6, 18)
        Me.PreampFactorTableGroupBox.Size = New System.Drawing.Size(584, 270)
        Me.PreampFactorTableGroupBox.TabIndex = 0
        Me.PreampFactorTableGroupBox.Text = "Table (MHz, dB)"
        Me.PreampFactorTableGroupBox.Name = "PreampFactorTableGroupBox"
        '
        'PreampFactorDataGridView
        '
        Me.PreampFactorDataGridView.Location = New System.Drawing.Point(6, 18)
        Me.PreampFactorDataGridView.Size = New System.Drawing.Size(572, 244)
        Me.PreampFactorDataGridView.TabIndex = 0
        Me.PreampFactorDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.PreampFactorDataGridView.Name = "PreampFactorDataGridView"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Frequency (MHz)"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Value (dB)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'OpenPreampFactorButton
        '
        Me.OpenPreampFactorButton.Location = New System.Drawing.Point(6, 294)
        Me.OpenPreampFactorButton.Size = New System.Drawing.Size(90, 25)
        Me.OpenPreampFactorButton.TabIndex = 0
        Me.OpenPreampFactorButton.Text = "Open..."
        Me.OpenPreampFactorButton.Name = "OpenPreampFactorButton"
        '
        'SavePreampFactorButton
        '
        Me.SavePreampFactorButton.Location = New System.Drawing.Point(102, 294)
        Me.SavePreampFactorButton.Size = New System.Drawing.Size(90, 25)
        Me.SavePreampFactorButton.TabIndex = 1
        Me.SavePreampFactorButton.Text = "Save..."
        Me.SavePreampFactorButton.Name = "SavePreampFactorButton"
        '
        'Timer1
        '
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        '
        'Timer4
        '
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "PNG|*.png|BMP|*.bmp|CSV|*.csv"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.Filter = "RTF|*.rtf"
        '
        'SaveViewTraceFileDialog
        '
        Me.SaveViewTraceFileDialog.Filter = "Trace|*.trc"
        '
        'OpenViewTraceFileDialog
        '
        Me.OpenViewTraceFileDialog.Filter = "Trace|*.trc"
        '
        'OpenProbeFactorFileDialog
        '
        Me.OpenProbeFactorFileDialog.Filter = "CSV|*.csv"
        '
        'SaveFileDialogProbeFactor
        '
        Me.SaveFileDialogProbeFactor.Filter = "CSV|*.csv"
        '
        'OpenCableLossFileDialog
        '
        Me.OpenCableLossFileDialog.Filter = "CSV|*.csv"
        '
        'SaveCableLossFileDialog
        '
        Me.SaveCableLossFileDialog.Filter = "CSV|*.csv"
        '
        'OpenPreampFactorFileDialog
        '
        Me.OpenPreampFactorFileDialog.Filter = "CSV|*.csv"
        '
        'SavePreampFactorFileDialog
        '
        Me.SavePreampFactorFileDialog.Filter = "CSV|*.csv"
        '
        'FolderBrowserDialog1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        '
        'ReadTraceForm
        '
        Me.ClientSize = New System.Drawing.Size(1260, 860)
        Me.Name = "ReadTraceForm"
        Me.Text = "EMI Pretest"
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ReadTraceToolStrip)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub





    Friend WithEvents TracePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents COMComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RefValueLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents StartFreqLabel As System.Windows.Forms.Label
    Friend WithEvents CenterFreqLabel As System.Windows.Forms.Label
    Friend WithEvents StopFreqLabel As System.Windows.Forms.Label
    Friend WithEvents RBWLabel As System.Windows.Forms.Label
    Friend WithEvents VBWLabel As System.Windows.Forms.Label
    Friend WithEvents SweepLabel As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SpanFreqLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TCPIPComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GPIBComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents USBComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TCPIPRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GPIBRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents USBRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ComPortRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SettingGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ReadTraceToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SettingToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StartToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StopToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AttLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SeteingOKButton As System.Windows.Forms.Button
    Friend WithEvents DevicenameGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DeviceNameLabel As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DetectionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ThresholdNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ThresholdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PeakGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
End Class
