' Lists the limit CSV files in the folder named by ReadTraceForm's EMI folder box, showing each
' file name beside the text of its "Description:" line, and lets the user open, create or delete
' them. Open and New both show LimitEditForm modally and differ only in the LimitSelectFlag value
' set beforehand. After a delete, ReShowFilename rebuilds the grid and the selection moves to the
' row above. Closing the form asks MainForm and ReadTraceForm to refresh.
Imports System.IO

Public Class LimitSetForm
    ''' <summary>
    ''' Set to 0 by Open and 1 by New, always before LimitEditForm is shown, so the value is in
    ''' place while that dialog runs.
    ''' </summary>
    Public LimitSelectFlag As Integer

    Private Sub NewLimit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReShowFilename()
    End Sub

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        LimitSelectFlag = 0
        LimitEditForm.ShowDialog()
    End Sub

    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        LimitSelectFlag = 1
        LimitEditForm.ShowDialog()
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        Dim filedirestr As String = ReadTraceForm.EMIFolderTextBox.Text
        Dim lastselectrow As Integer
        ' The row above the deleted one, e.g. deleting row 3 reselects row 2 after the refresh.
        lastselectrow = LimitDataGridView.CurrentCell.RowIndex - 1
        ' Column 0 holds only the file name, so the full path is rebuilt from the folder box plus
        ' a separator.
        If My.Computer.FileSystem.FileExists(filedirestr + IO.Path.DirectorySeparatorChar + LimitDataGridView(0, LimitDataGridView.CurrentCell.RowIndex).Value.ToString) Then
            My.Computer.FileSystem.DeleteFile(filedirestr + IO.Path.DirectorySeparatorChar + LimitDataGridView(0, LimitDataGridView.CurrentCell.RowIndex).Value.ToString)
        Else
            MessageBox.Show("File not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ReShowFilename()
        If LimitDataGridView.RowCount > 0 Then
            ' Requiring a value above 0 means deleting row 1 (giving 0) leaves the default
            ' selection after the refresh.
            If lastselectrow < LimitDataGridView.RowCount AndAlso lastselectrow > 0 Then
                LimitDataGridView.CurrentCell = LimitDataGridView(0, lastselectrow)
            End If
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Function ReShowFilename()
        Dim sFile As String
        Dim aFilename As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        ' Only top-level *.csv files are listed; subfolders are not searched.
        aFilename = My.Computer.FileSystem.GetFiles(ReadTraceForm.EMIFolderTextBox.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.csv")

        Dim readcsvStream As StreamReader
        Dim readcsvline() As Char
        Dim desstring As String = ""
        Try
            LimitDataGridView.Rows.Clear()
            For Each sFile In aFilename
                If My.Computer.FileSystem.FileExists(sFile) Then
                    ' A file without a description line shows none.
                    desstring = ""
                    readcsvStream = My.Computer.FileSystem.OpenTextFileReader(sFile, System.Text.Encoding.ASCII)
                    ' The whole file is scanned, so if several lines hold "Description:", the last
                    ' one wins.
                    While readcsvStream.Peek >= 0
                        readcsvline = CType(readcsvStream.ReadLine(), Char())
                        If InStr(New String(readcsvline), "Description:") > 0 Then
                            desstring = Replace(New String(readcsvline), "Description:", "")
                            ' Commas are dropped too, e.g. "Description:,Class B," becomes "Class
                            ' B".
                            desstring = Replace(desstring, ",", "")
                        End If
                    End While
                    ' The folder prefix is stripped so column 0 shows just the file name that
                    ' RemoveButton_Click and SelectShowFilename match on.
                    LimitDataGridView.Rows.Add(Replace(sFile, ReadTraceForm.EMIFolderTextBox.Text + IO.Path.DirectorySeparatorChar, ""), desstring)
                    readcsvStream.Close()
                End If
            Next
            ' With no files there is no row to act on, so Remove and Open are disabled.
            If (LimitDataGridView.Rows.Count = 0) Then
                RemoveButton.Enabled = False
                OpenButton.Enabled = False

            Else
                RemoveButton.Enabled = True
                OpenButton.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Function SelectShowFilename(ByVal namestring As String)
        Dim li As Integer
        For li = 0 To LimitDataGridView.Rows.Count - 1
            ' Selects the first row whose column 0 equals the name; if none matches, the current
            ' selection is left as it was.
            If namestring = LimitDataGridView(0, li).Value Then
                LimitDataGridView.CurrentCell = LimitDataGridView(0, li)
                Exit For
            End If
        Next
    End Function

    Private Sub LimitSetForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.ReShowList()
        ReadTraceForm.ReDrawLimit()
    End Sub
End Class
