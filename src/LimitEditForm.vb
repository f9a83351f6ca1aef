' Designer-generated partial form class that declares the controls for editing a limit: a name
' box, a description box, and numbered frequency and amplitude text boxes, some paired with
' numbered delete buttons and labels. It also holds constants for a frequency range of 0 to 3000
' and an amplitude range of -20 to 150, plus a NextFreqValue field that starts at 9999. The
' constructor runs InitializeComponent, which creates these controls. Until it runs, every
' WithEvents field is Nothing.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LimitEditForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls. The designer
    ''' reassigns them, so renaming a field also means updating every Handles clause and designer
    ''' reference to it.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LimitNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The number in each name, not its declaration order, identifies the row. For example,
    ''' FreqRange4TextBox is declared before FreqRange3TextBox.
    ''' </summary>
    Friend WithEvents FreqRange1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange8TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange7TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange12TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange11TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange10TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange9TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange24TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange23TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange22TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange21TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange20TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange19TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange18TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange17TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' Amplitude and frequency boxes that share a number form one row. For example,
    ''' AmpRange46TextBox goes with FreqRange46TextBox.
    ''' </summary>
    Friend WithEvents AmpRange46TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange45TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange46TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange45TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each delete button's number matches the row it sits beside. For example, Del48Button goes
    ''' with the row-48 boxes.
    ''' </summary>
    Friend WithEvents Del48Button As System.Windows.Forms.Button
    Friend WithEvents Del47Button As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents AmpRange48TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange47TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange48TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange47TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Del50Button As System.Windows.Forms.Button
    Friend WithEvents Del49Button As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents AmpRange50TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange49TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange50TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange49TextBox As System.Windows.Forms.TextBox

#Region "Windows Form Designer generated code "

#End Region

#Region "Constants"

    ''' <summary>
    ''' The frequency bounds run from 0.0 up to 3000.0 inclusive of both ends as literal values.
    ''' </summary>
    Private Const FREQ_MAXVALUE As Double = 3000.0
    Private Const FREQ_MINVALUE As Double = 0.0
    ''' <summary>
    ''' The amplitude bounds allow negative values, down to -20.0, and go up to 150.0.
    ''' </summary>
    Private Const AMP_MAXVALUE As Double = 150.0
    Private Const AMP_MINVALUE As Double = -20.0

#End Region

#Region "Variables"

    ''' <summary>
    ''' The starting value of 9999 is above FREQ_MAXVALUE (3000), so it lies outside the declared
    ''' frequency range.
    ''' </summary>
    Private NextFreqValue As Double = 9999

#End Region

    ''' <summary>
    ''' InitializeComponent must come first, because any code that touches the controls before it
    ''' runs finds them still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
