Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    Friend WithEvents RBWComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents StopFreqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents StartFreqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CenterFreqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents UnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents SweepAutoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents SweepManTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SweepManRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents AvgONValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AvgONRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AvgOFFRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents AvgTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Trace1DetComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Tra1MinRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra1MaxRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra1CWRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Tra1BlankRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra1ViewRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Tra2BlankRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra2ViewRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra2MinRadioButton As System.Windows.Forms.RadioButton
End Class
