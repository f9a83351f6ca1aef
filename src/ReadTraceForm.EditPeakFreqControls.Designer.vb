Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents EditFreq20TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq19TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq18TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq17TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq16TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq15TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq14TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq13TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq12TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq11TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq10TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq9TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq8TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq7TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq1TextBox As System.Windows.Forms.TextBox
    
    Friend WithEvents Peak17PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak2PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak3PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak4PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak5PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak6PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak7PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak8PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak9PictureBox As System.Windows.Forms.PictureBox
    
End Class
