''' <summary>
''' Records a series of screenshots of ReadTraceForm into an AVI file, alongside the usual About box
''' behaviour of closing on OK and showing the version. StartButton toggles bmpTimer, and each tick
''' copies a fixed screen region of ReadTraceForm into a new bitmap. Recording ends when the user
''' clicks Stop or after 100 frames. CreateFile then writes the captured frames in order and
''' disposes of them.
''' </summary>
Public Class AboutForm

    Private Sub AboutOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutOKButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Start the default internet browser program and view content at a specific URL.
        System.Diagnostics.Process.Start("http://www.vendor.example/en/index.aspx")
    End Sub

    Private Sub AboutForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        VersionLabel.Text = "Version:" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision

    End Sub

    ''' <summary>
    ''' Only indexes below currentBitmap hold frames captured in the current run.
    ''' </summary>
    Private screenBimaps(99) As Bitmap
    Private currentBitmap As Integer = 0

    Private Sub StartButton_Click( ByVal sender As Object,  ByVal e As System.EventArgs) Handles StartButton.Click
        ' The button caption doubles as the recording state.
        If StartButton.Text = "Start" Then
            currentBitmap = 0
            StartButton.Text = "Stop"
            bmpTimer.Enabled = True
        Else
            CreateFile()
            StartButton.Text = "Start"
            bmpTimer.Enabled = False
        End If
    End Sub

    Private Sub bmpTimer_Tick( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles bmpTimer.Tick
        ' The limit of 100 matches the array's indexes 0 to 99.
        If currentBitmap < 100 Then
            Dim bmp As Bitmap
            Dim w As Integer = 670
            Dim h As Integer = 580
            bmp = New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(bmp)
                ' Repainting first makes the capture show the form's current contents.
                ReadTraceForm.Refresh()
                g.CopyFromScreen(ReadTraceForm.Location.X + 3,ReadTraceForm.Location.Y + 91, 0, 0, New Size(675, 580))
            End Using
            screenBimaps(currentBitmap) = bmp
            currentBitmap += 1
        Else
            CreateFile()
            StartButton.Text = "Start"
            bmpTimer.Enabled = False
        End If

    End Sub

    Private Sub CreateFile()
        Dim aviwrt As New AVIclass.AviWriter()
        aviwrt.OpenAVI("C:\Test.Avi", 1)
        ' If currentBitmap is zero, this loop is skipped.
        For i As Integer = 0 To currentBitmap - 1
            aviwrt.AddFrame(screenBimaps(i))
            screenBimaps(i).Dispose()
        Next
        aviwrt.Close()
    End Sub

End Class
