Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    Friend WithEvents AmpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents PeakSearchButton As System.Windows.Forms.Button
    Friend WithEvents MinSearchButton As System.Windows.Forms.Button
    Friend WithEvents NextPeakLeftButton As System.Windows.Forms.Button
    Friend WithEvents NextPeakRightButton As System.Windows.Forms.Button
    Friend WithEvents NextPeakButton As System.Windows.Forms.Button
    Friend WithEvents PeakTrackCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents PeakExcursionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PeakThresholdUnitLabel As System.Windows.Forms.Label
    Friend WithEvents PeakThresholdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PeakThresholdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Mkr3CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr3SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Mkr3DeltaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr3NorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr3DeltaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Mkr3TacComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Mkr3NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Mkr2CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr2SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Mkr2DeltaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr2NorTextBox As System.Windows.Forms.TextBox
End Class
