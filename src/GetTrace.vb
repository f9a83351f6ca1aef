Imports System
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Imports System.ComponentModel


Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' VB array bounds are inclusive upper bounds, so this holds 5 traces of 601 points each
    ''' (indices 0 to 4 by 0 to 600).
    ''' </summary>
    Dim TraPixelValue(4, 600) As Integer
    Dim TraDataValue(4, 600) As Double

    Dim TraReadCounter As Integer = 0

    ''' <summary>
    ''' Seven entries, indices 0 through 6, as for the delta marker arrays.
    ''' </summary>
    Dim MkrXValue(6) As Double
    Dim MkrYValue(6) As Double

    Dim DeltaMkrXValue(6) As Double
    Dim DeltaMkrYValue(6) As Double


    Dim RecordFlag As Boolean = False
    Dim RecordRunChangeFlag As Boolean = False

    Dim TraStat(4, 2) As Integer

    Dim PauseFlag As Boolean = False

    Dim ConnectFlag As Boolean = False

    Dim IDNSelect As Boolean = False

    Dim IntervalPink_pos As System.Windows.Forms.MouseEventArgs = Nothing
    Dim Interval_pos As System.Windows.Forms.MouseEventArgs = Nothing

    Dim TimerRun As Boolean = False

    ' Power unit of the traces in TraDataValue, as a record file names it.
    Dim UnitString As String
    ' Captures a recording takes, and the captures taken so far.
    Dim LengthOfTime As Integer
    Dim LengthOfTimeCount As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed when disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
