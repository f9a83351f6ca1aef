Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 設計工具所需的變數。
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ' #Region "變數宣告"
    Const MAIN_SHIFT_X As Integer = 10
    Private SweepBandIndex As Integer = 0
    Const FREQ_MAXVALUE As Double = 3000
    Const FREQ_MINVALUE As Double = 0.009
    ''' <summary>
    ''' VB array sizes give the upper index, not the count. So (600) gives 601 entries, 0
    ''' through 600, and (100, 600) gives 101 by 601.
    ''' </summary>
    Dim Peak_Table_Freq(600) As Double
    Dim Peak_Table_Amp(600) As Double
    Dim LogPeak_Table_Freq(60000) As Double
    Dim LogPeak_Table_Amp(60000) As Double
    Dim TraPixelValue(600) As Integer
    Dim real_freq_log(600) As Double
    Dim Draw_Point_Array_Cubic_TEMP(600) As Double
    Dim Draw_Point_Array_Cubic(600) As Double
    Dim TraDataValue(100, 600) As Double
    Dim TraMaxDataValue(100, 600) As Double
    Dim LastTraDataValue(100, 600) As Double
    Dim LastTraDataFreqValue(100) As Double
    Dim LimDataValue(600) As Integer
    Dim LimAdditionalDataValue(600) As Integer
    Dim FreqStartSetValue As Double = FREQ_MINVALUE
    Dim FreqStopSetValue As Double = FREQ_MAXVALUE * 10
    Dim LimitLineValue(100) As LIMITVALUE
    Dim DrawLimitLineValue(100) As LIMITVALUE
    Dim DrawLimitLineCounter As Integer = 0
    Dim LimitLineRBW(100) As String
    Dim LimitLineCounter As Integer = 0
    Dim LimitLineAdditionalValue(100) As LIMITVALUE
    Dim LimitLineAdditionalCounter As Integer = 0
    Dim StartFormFlag As Boolean = False
    Dim Log_TraIndex(600) As Integer
    Dim ProbeFactorTraValue(100, 600) As Double
    Dim CableLossTraValue(100, 600) As Double
    Dim PreampFactorTraValue(100, 600) As Double
    ''' <summary>
    ''' The first dimension is the view trace slot, 0 to 9, the same count as ViewTraCount and the
    ''' two menu flag arrays.
    ''' </summary>
    Dim ViewTraFreqValue(9, 100, 600) As Double
    Dim ViewTraAmpValue(9, 100, 600) As Double
    Dim ViewTraCount(9) As Integer
    Dim ViewTraceToolStripMenuItemFlag(9) As Boolean
    Dim ViewTraceToolStripMenuItemCheckedFlag(9) As Boolean
    Dim SingleSweep As Boolean = False
    ''' <summary>
    ''' These six ascending edges mark five bands between neighbouring values. The outer edges
    ''' follow FREQ_MINVALUE and FREQ_MAXVALUE, so changing those constants moves them.
    ''' </summary>
    Dim Band_Range() As Double = {FREQ_MINVALUE, _
                                0.15, _
                                30, _
                                300, _
                                1000, _
                                FREQ_MAXVALUE}
    Dim BaudRate() As Double = {300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 115200}
    Dim preTraDataValue(100, 600) As Double
    Dim settingLogoDefaultFlag As Boolean = True
    Dim settingLogoPath As String = ""

    Dim pos As System.Windows.Forms.MouseEventArgs = Nothing
    Dim PeakMoveFlag(20) As Boolean
    Dim CheckDataGridViewDataFlag As Boolean = False
    Dim Interval_pos As System.Windows.Forms.MouseEventArgs = Nothing
    Dim IntervalPink_pos As System.Windows.Forms.MouseEventArgs = Nothing
    Dim ScaleChangeFlag As Boolean = False
    Dim DocumentLeftLogo As System.Drawing.Bitmap = My.Resources.EMIDocumentLogo
    Dim DocumentRightLogo As System.Drawing.Bitmap = My.Resources.EMIDocumentLogo

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 清除任何使用中的資源。
    ''' </summary>
    ''' <param name="disposing">如果應該處置 Managed 資源則為 true，否則為 false。</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if disposing components throws.
        Try
            ' components stays Nothing when the designer added no components, so it is checked
            ' before use.
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws the limit lines after the Limit Line dialog closes.
    ''' </summary>
    Public Sub ReDrawLimit()
        ' A limit read from a file is read again, as the dialog may have changed or removed it.
        If MainLabelLine.Tag IsNot Nothing Then
            LimitLineCounter = ReadLimitFile(MainLabelLine.Tag, LimitLineValue)
        End If
        If AdditionalLabelLine.Tag IsNot Nothing Then
            LimitLineAdditionalCounter = ReadLimitFile(AdditionalLabelLine.Tag, LimitLineAdditionalValue)
        End If
        DrawTraceImage()
        PeakTableShow()
    End Sub

    ''' <summary>
    ''' Puts each edit-table marker on the trace at its frequency and fills its row; an empty box
    ''' hides its marker.
    ''' </summary>
    Private Sub ReDrawMarker()
        For index = 1 To PEAK_COUNTER
            Dim FreqText As String = Me.Controls.Find("EditFreq" & index & "TextBox", True)(0).Text
            Dim Marker As Control = Me.Controls.Find("Peak" & index & "PictureBox", True)(0)
            Dim RowLabels() As String = {"EditReadAmp" & index & "Label", "EditReadPeak" & index & "ProbeLabel", "EditReadPeak" & index & "CableLabel", "EditReadPeak" & index & "PreampLabel", _
                                         "EditReadLevel" & index & "Label", "EditLimit" & index & "Label", "EditOver" & index & "Label", "EditWarning" & index & "Label", "EditFail" & index & "Label"}
            If StartToolStripButton.Checked And FreqText <> "" AndAlso Val(FreqText) >= FREQ_MINVALUE Then
                ShowPeakRow(RowLabels, Val(FreqText))
                Marker.Location = New Point(Math.Min(600, FreqToPixel(Val(FreqText))), TraPixelValue(Math.Min(600, FreqToPixel(Val(FreqText)))))
                Marker.Visible = True
            Else
                ShowPeakRow(RowLabels, Double.NaN)
                Marker.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' A clicked frequency is moved to the trace point drawn in its pixel, so that its row reads
    ''' the level shown there.
    ''' </summary>
    Private Sub EditPeakFreqFix(ByVal index As Integer)
        Dim FreqBox As Control = Me.Controls.Find("EditFreq" & index & "TextBox", True)(0)
        If Val(FreqBox.Text) >= FREQ_MINVALUE Then
            FreqBox.Text = Peak_Table_Freq(Math.Min(600, FreqToPixel(Val(FreqBox.Text)))).ToString("0.000")
        End If
    End Sub

    ''' <summary>
    ''' One point of a limit line, as the limit .csv files hold it: frequency in MHz, level in dBuV.
    ''' </summary>
    Structure LIMITVALUE
        Dim Freq As Double
        Dim Amp As Double
    End Structure

End Class
