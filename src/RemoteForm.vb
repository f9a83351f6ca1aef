Imports System.Threading

Public Class RemoteForm

    Private ImageReader As New ImageRead930Class()
    Private ReadThread As Thread

    Private Sub RemoteForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageReader.ipString = My.Settings.Ipaddr1 & "." & My.Settings.Ipaddr2 & "." & My.Settings.Ipaddr3 & "." & My.Settings.Ipaddr4
        ImageReader.registerUpdateDelegate(AddressOf ImageUpdate)
        ImageReader.registerStateDelegate(AddressOf StateUpdate)
        ImageReader.connectFlag = True
        ReadThread = New Thread(AddressOf ImageReader.readBMP)
        ReadThread.IsBackground = True
        ReadThread.Start()

        Timer1.Interval = Val(SettingEmailForm.IntervalNumericUpDown.Value) * 1000 * 60
        Timer1.Enabled = True
    End Sub

    ' The reading thread then only waits; it is a background thread and ends with the program.
    Private Sub RemoteForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ImageReader.connectFlag = False
    End Sub

    ' Called on the reading thread with the bitmap it overwrites on the next frame, so a copy is shown.
    Private Sub ImageUpdate(ByVal image As Bitmap)
        Dim screen As New Bitmap(image)
        BeginInvoke(New MethodInvoker(Sub() ScreenPictureBox.Image = screen))
    End Sub

    Private Sub StateUpdate(ByVal connected As Boolean)
        BeginInvoke(New MethodInvoker(Sub() StateLabel.Text = If(connected, "Connected: ", "Not connected: ") & ImageReader.ipString))
    End Sub

    ''' <summary>
    ''' Mails the screen shown now, at the interval set in the E-mail dialog, while sending is on.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If SettingEmailForm.SendemailCheckBox.Checked = True AndAlso ScreenPictureBox.Image IsNot Nothing Then
            ScreenPictureBox.Image.Save(CurDir() & IO.Path.DirectorySeparatorChar & "Picture.png", System.Drawing.Imaging.ImageFormat.Png)
            SettingEmailForm.SendEmail()
        End If
    End Sub

End Class
