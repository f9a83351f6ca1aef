Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Trace6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Trace7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Trace8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Trace9ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Trace10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents OpenViewTraceFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveViewTraceFileDialog As System.Windows.Forms.SaveFileDialog

    Friend WithEvents ViewTrace1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ViewTrace1ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace1ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace1ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace2ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace3ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace4ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace5ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace6ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace7ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace1ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace1ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace1ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
End Class
