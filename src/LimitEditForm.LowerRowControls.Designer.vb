Partial Class LimitEditForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents AmpRange36TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange35TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange36TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange35TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Del38Button As System.Windows.Forms.Button
    Friend WithEvents Del37Button As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents AmpRange38TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange37TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange38TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange37TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Del40Button As System.Windows.Forms.Button
    Friend WithEvents Del39Button As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents AmpRange40TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange39TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange40TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange39TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Del42Button As System.Windows.Forms.Button
    Friend WithEvents Del41Button As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents AmpRange42TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange41TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange42TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange41TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Del44Button As System.Windows.Forms.Button
    Friend WithEvents Del43Button As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents AmpRange44TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmpRange43TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange44TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FreqRange43TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Del46Button As System.Windows.Forms.Button
    Friend WithEvents Del45Button As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
End Class
