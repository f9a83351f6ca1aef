Partial Class LimitEditForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents FreqRange16TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange15TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange14TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange13TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange30TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange29TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange28TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange27TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange26TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange25TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange30TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange29TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange28TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange27TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange26TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange25TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange24TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange23TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange22TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange21TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange20TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange19TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange18TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange17TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange16TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange15TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange14TextBox As System.Windows.Forms.TextBox
End Class
