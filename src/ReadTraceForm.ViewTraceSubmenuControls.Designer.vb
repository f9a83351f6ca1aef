Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ViewTrace1ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace1ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace1ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SweepProgressBar As System.Windows.Forms.ProgressBar

    Friend WithEvents CapturingGroupBox As System.Windows.Forms.GroupBox


    Friend WithEvents Timer4 As System.Windows.Forms.Timer

    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label

    Friend WithEvents BandAComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BandDComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BandBComboBox As System.Windows.Forms.ComboBox

End Class
