<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemoteForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ScreenPictureBox = New System.Windows.Forms.PictureBox
        Me.StateLabel = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ScreenPictureBox
        '
        Me.ScreenPictureBox.BackColor = System.Drawing.Color.Black
        Me.ScreenPictureBox.Location = New System.Drawing.Point(0, 24)
        Me.ScreenPictureBox.Name = "ScreenPictureBox"
        Me.ScreenPictureBox.Size = New System.Drawing.Size(800, 600)
        Me.ScreenPictureBox.TabIndex = 0
        Me.ScreenPictureBox.TabStop = False
        '
        'StateLabel
        '
        Me.StateLabel.AutoSize = True
        Me.StateLabel.Location = New System.Drawing.Point(6, 6)
        Me.StateLabel.Name = "StateLabel"
        Me.StateLabel.TabIndex = 1
        Me.StateLabel.Text = "Connecting..."
        '
        'RemoteForm
        '
        Me.ClientSize = New System.Drawing.Size(800, 624)
        Me.Controls.Add(Me.StateLabel)
        Me.Controls.Add(Me.ScreenPictureBox)
        Me.Name = "RemoteForm"
        Me.Text = "Remote"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ScreenPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
