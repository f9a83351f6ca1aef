Partial Class LimitEditForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.LimitNameTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.FreqRange1TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange1TextBox = New System.Windows.Forms.TextBox
        Me.Del1Button = New System.Windows.Forms.Button
        Me.FreqRange2TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange2TextBox = New System.Windows.Forms.TextBox
        Me.Del2Button = New System.Windows.Forms.Button
        Me.FreqRange3TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange3TextBox = New System.Windows.Forms.TextBox
        Me.Del3Button = New System.Windows.Forms.Button
        Me.FreqRange4TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange4TextBox = New System.Windows.Forms.TextBox
        Me.Del4Button = New System.Windows.Forms.Button
        Me.FreqRange5TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange5TextBox = New System.Windows.Forms.TextBox
        Me.Del5Button = New System.Windows.Forms.Button
        Me.FreqRange6TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange6TextBox = New System.Windows.Forms.TextBox
        Me.Del6Button = New System.Windows.Forms.Button
        Me.FreqRange7TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange7TextBox = New System.Windows.Forms.TextBox
        Me.Del7Button = New System.Windows.Forms.Button
        Me.FreqRange8TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange8TextBox = New System.Windows.Forms.TextBox
        Me.Del8Button = New System.Windows.Forms.Button
        Me.FreqRange9TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange9TextBox = New System.Windows.Forms.TextBox
        Me.Del9Button = New System.Windows.Forms.Button
        Me.FreqRange10TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange10TextBox = New System.Windows.Forms.TextBox
        Me.Del10Button = New System.Windows.Forms.Button
        Me.FreqRange11TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange11TextBox = New System.Windows.Forms.TextBox
        Me.Del11Button = New System.Windows.Forms.Button
        Me.FreqRange12TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange12TextBox = New System.Windows.Forms.TextBox
        Me.Del12Button = New System.Windows.Forms.Button
        Me.FreqRange13TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange13TextBox = New System.Windows.Forms.TextBox
        Me.Del13Button = New System.Windows.Forms.Button
        Me.FreqRange14TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange14TextBox = New System.Windows.Forms.TextBox
        Me.Del14Button = New System.Windows.Forms.Button
        Me.FreqRange15TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange15TextBox = New System.Windows.Forms.TextBox
        Me.Del15Button = New System.Windows.Forms.Button
        Me.FreqRange16TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange16TextBox = New System.Windows.Forms.TextBox
        Me.Del16Button = New System.Windows.Forms.Button
        Me.FreqRange17TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange17TextBox = New System.Windows.Forms.TextBox
        Me.Del17Button = New System.Windows.Forms.Button
        Me.FreqRange18TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange18TextBox = New System.Windows.Forms.TextBox
        Me.Del18Button = New System.Windows.Forms.Button
        Me.FreqRange19TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange19TextBox = New System.Windows.Forms.TextBox
        Me.Del19Button = New System.Windows.Forms.Button
        Me.FreqRange20TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange20TextBox = New System.Windows.Forms.TextBox
        Me.Del20Button = New System.Windows.Forms.Button
        Me.FreqRange21TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange21TextBox = New System.Windows.Forms.TextBox
        Me.Del21Button = New System.Windows.Forms.Button
        Me.FreqRange22TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange22TextBox = New System.Windows.Forms.TextBox
        Me.Del22Button = New System.Windows.Forms.Button
        Me.FreqRange23TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange23TextBox = New System.Windows.Forms.TextBox
        Me.Del23Button = New System.Windows.Forms.Button
        Me.FreqRange24TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange24TextBox = New System.Windows.Forms.TextBox
        Me.Del24Button = New System.Windows.Forms.Button
        Me.FreqRange25TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange25TextBox = New System.Windows.Forms.TextBox
        Me.Del25Button = New System.Windows.Forms.Button
        Me.FreqRange26TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange26TextBox = New System.Windows.Forms.TextBox
        Me.Del26Button = New System.Windows.Forms.Button
        Me.FreqRange27TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange27TextBox = New System.Windows.Forms.TextBox
        Me.Del27Button = New System.Windows.Forms.Button
        Me.FreqRange28TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange28TextBox = New System.Windows.Forms.TextBox
        Me.Del28Button = New System.Windows.Forms.Button
        Me.FreqRange29TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange29TextBox = New System.Windows.Forms.TextBox
        Me.Del29Button = New System.Windows.Forms.Button
        Me.FreqRange30TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange30TextBox = New System.Windows.Forms.TextBox
        Me.Del30Button = New System.Windows.Forms.Button
        Me.FreqRange31TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange31TextBox = New System.Windows.Forms.TextBox
        Me.Del31Button = New System.Windows.Forms.Button
        Me.FreqRange32TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange32TextBox = New System.Windows.Forms.TextBox
        Me.Del32Button = New System.Windows.Forms.Button
        Me.FreqRange33TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange33TextBox = New System.Windows.Forms.TextBox
        Me.Del33Button = New System.Windows.Forms.Button
        Me.FreqRange34TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange34TextBox = New System.Windows.Forms.TextBox
        Me.Del34Button = New System.Windows.Forms.Button
        Me.FreqRange35TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange35TextBox = New System.Windows.Forms.TextBox
        Me.Del35Button = New System.Windows.Forms.Button
        Me.FreqRange36TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange36TextBox = New System.Windows.Forms.TextBox
        Me.Del36Button = New System.Windows.Forms.Button
        Me.FreqRange37TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange37TextBox = New System.Windows.Forms.TextBox
        Me.Del37Button = New System.Windows.Forms.Button
        Me.FreqRange38TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange38TextBox = New System.Windows.Forms.TextBox
        Me.Del38Button = New System.Windows.Forms.Button
        Me.FreqRange39TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange39TextBox = New System.Windows.Forms.TextBox
        Me.Del39Button = New System.Windows.Forms.Button
        Me.FreqRange40TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange40TextBox = New System.Windows.Forms.TextBox
        Me.Del40Button = New System.Windows.Forms.Button
        Me.FreqRange41TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange41TextBox = New System.Windows.Forms.TextBox
        Me.Del41Button = New System.Windows.Forms.Button
        Me.FreqRange42TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange42TextBox = New System.Windows.Forms.TextBox
        Me.Del42Button = New System.Windows.Forms.Button
        Me.FreqRange43TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange43TextBox = New System.Windows.Forms.TextBox
        Me.Del43Button = New System.Windows.Forms.Button
        Me.FreqRange44TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange44TextBox = New System.Windows.Forms.TextBox
        Me.Del44Button = New System.Windows.Forms.Button
        Me.FreqRange45TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange45TextBox = New System.Windows.Forms.TextBox
        Me.Del45Button = New System.Windows.Forms.Button
        Me.FreqRange46TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange46TextBox = New System.Windows.Forms.TextBox
        Me.Del46Button = New System.Windows.Forms.Button
        Me.FreqRange47TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange47TextBox = New System.Windows.Forms.TextBox
        Me.Del47Button = New System.Windows.Forms.Button
        Me.FreqRange48TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange48TextBox = New System.Windows.Forms.TextBox
        Me.Del48Button = New System.Windows.Forms.Button
        Me.FreqRange49TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange49TextBox = New System.Windows.Forms.TextBox
        Me.Del49Button = New System.Windows.Forms.Button
        Me.FreqRange50TextBox = New System.Windows.Forms.TextBox
        Me.AmpRange50TextBox = New System.Windows.Forms.TextBox
        Me.Del50Button = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Name"
        Me.Label1.Name = "Label1"
        '
        'LimitNameTextBox
        '
        Me.LimitNameTextBox.Location = New System.Drawing.Point(96, 12)
        Me.LimitNameTextBox.Size = New System.Drawing.Size(200, 21)
        Me.LimitNameTextBox.TabIndex = 0
        Me.LimitNameTextBox.Name = "LimitNameTextBox"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Text = "Description"
        Me.Label2.Name = "Label2"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Location = New System.Drawing.Point(96, 38)
        Me.DescriptionTextBox.Size = New System.Drawing.Size(480, 21)
        Me.DescriptionTextBox.TabIndex = 1
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Text = "Frequency (MHz)"
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(116, 73)
        Me.Label4.Text = "Level (dBuV)"
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(342, 73)
        Me.Label5.Text = "Frequency (MHz)"
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(446, 73)
        Me.Label6.Text = "Level (dBuV)"
        Me.Label6.Name = "Label6"
        '
        'FreqRange1TextBox
        '
        Me.FreqRange1TextBox.Location = New System.Drawing.Point(12, 92)
        Me.FreqRange1TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange1TextBox.TabIndex = 2
        Me.FreqRange1TextBox.Name = "FreqRange1TextBox"
        '
        'AmpRange1TextBox
        '
        Me.AmpRange1TextBox.Location = New System.Drawing.Point(116, 92)
        Me.AmpRange1TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange1TextBox.TabIndex = 3
        Me.AmpRange1TextBox.Name = "AmpRange1TextBox"
        '
        'Del1Button
        '
        Me.Del1Button.Location = New System.Drawing.Point(220, 92)
        Me.Del1Button.Size = New System.Drawing.Size(46, 23)
        Me.Del1Button.TabIndex = 4
        Me.Del1Button.Text = "Del"
        Me.Del1Button.Name = "Del1Button"
        '
        'FreqRange2TextBox
        '
        Me.FreqRange2TextBox.Location = New System.Drawing.Point(12, 116)
        Me.FreqRange2TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange2TextBox.TabIndex = 5
        Me.FreqRange2TextBox.Name = "FreqRange2TextBox"
        '
        'AmpRange2TextBox
        '
        Me.AmpRange2TextBox.Location = New System.Drawing.Point(116, 116)
        Me.AmpRange2TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange2TextBox.TabIndex = 6
        Me.AmpRange2TextBox.Name = "AmpRange2TextBox"
        '
        'Del2Button
        '
        Me.Del2Button.Location = New System.Drawing.Point(220, 116)
        Me.Del2Button.Size = New System.Drawing.Size(46, 23)
        Me.Del2Button.TabIndex = 7
        Me.Del2Button.Text = "Del"
        Me.Del2Button.Name = "Del2Button"
        '
        'FreqRange3TextBox
        '
        Me.FreqRange3TextBox.Location = New System.Drawing.Point(12, 140)
        Me.FreqRange3TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange3TextBox.TabIndex = 8
        Me.FreqRange3TextBox.Name = "FreqRange3TextBox"
        '
        'AmpRange3TextBox
        '
        Me.AmpRange3TextBox.Location = New System.Drawing.Point(116, 140)
        Me.AmpRange3TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange3TextBox.TabIndex = 9
        Me.AmpRange3TextBox.Name = "AmpRange3TextBox"
        '
        'Del3Button
        '
        Me.Del3Button.Location = New System.Drawing.Point(220, 140)
        Me.Del3Button.Size = New System.Drawing.Size(46, 23)
        Me.Del3Button.TabIndex = 10
        Me.Del3Button.Text = "Del"
        Me.Del3Button.Name = "Del3Button"
        '
        'FreqRange4TextBox
        '
        Me.FreqRange4TextBox.Location = New System.Drawing.Point(12, 164)
        Me.FreqRange4TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange4TextBox.TabIndex = 11
        Me.FreqRange4TextBox.Name = "FreqRange4TextBox"
        '
        'AmpRange4TextBox
        '
        Me.AmpRange4TextBox.Location = New System.Drawing.Point(116, 164)
        Me.AmpRange4TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange4TextBox.TabIndex = 12
        Me.AmpRange4TextBox.Name = "AmpRange4TextBox"
        '
        'Del4Button
        '
        Me.Del4Button.Location = New System.Drawing.Point(220, 164)
        Me.Del4Button.Size = New System.Drawing.Size(46, 23)
        Me.Del4Button.TabIndex = 13
        Me.Del4Button.Text = "Del"
        Me.Del4Button.Name = "Del4Button"
        '
        'FreqRange5TextBox
        '
        Me.FreqRange5TextBox.Location = New System.Drawing.Point(12, 188)
        Me.FreqRange5TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange5TextBox.TabIndex = 14
        Me.FreqRange5TextBox.Name = "FreqRange5TextBox"
        '
        'AmpRange5TextBox
        '
        Me.AmpRange5TextBox.Location = New System.Drawing.Point(116, 188)
        Me.AmpRange5TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange5TextBox.TabIndex = 15
        Me.AmpRange5TextBox.Name = "AmpRange5TextBox"
        '
        'Del5Button
        '
        Me.Del5Button.Location = New System.Drawing.Point(220, 188)
        Me.Del5Button.Size = New System.Drawing.Size(46, 23)
        Me.Del5Button.TabIndex = 16
        Me.Del5Button.Text = "Del"
        Me.Del5Button.Name = "Del5Button"
        '
        'FreqRange6TextBox
        '
        Me.FreqRange6TextBox.Location = New System.Drawing.Point(12, 212)
        Me.FreqRange6TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange6TextBox.TabIndex = 17
        Me.FreqRange6TextBox.Name = "FreqRange6TextBox"
        '
        'AmpRange6TextBox
        '
        Me.AmpRange6TextBox.Location = New System.Drawing.Point(116, 212)
        Me.AmpRange6TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange6TextBox.TabIndex = 18
        Me.AmpRange6TextBox.Name = "AmpRange6TextBox"
        '
        'Del6Button
        '
        Me.Del6Button.Location = New System.Drawing.Point(220, 212)
        Me.Del6Button.Size = New System.Drawing.Size(46, 23)
        Me.Del6Button.TabIndex = 19
        Me.Del6Button.Text = "Del"
        Me.Del6Button.Name = "Del6Button"
        '
        'FreqRange7TextBox
        '
        Me.FreqRange7TextBox.Location = New System.Drawing.Point(12, 236)
        Me.FreqRange7TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange7TextBox.TabIndex = 20
        Me.FreqRange7TextBox.Name = "FreqRange7TextBox"
        '
        'AmpRange7TextBox
        '
        Me.AmpRange7TextBox.Location = New System.Drawing.Point(116, 236)
        Me.AmpRange7TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange7TextBox.TabIndex = 21
        Me.AmpRange7TextBox.Name = "AmpRange7TextBox"
        '
        'Del7Button
        '
        Me.Del7Button.Location = New System.Drawing.Point(220, 236)
        Me.Del7Button.Size = New System.Drawing.Size(46, 23)
        Me.Del7Button.TabIndex = 22
        Me.Del7Button.Text = "Del"
        Me.Del7Button.Name = "Del7Button"
        '
        'FreqRange8TextBox
        '
        Me.FreqRange8TextBox.Location = New System.Drawing.Point(12, 260)
        Me.FreqRange8TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange8TextBox.TabIndex = 23
        Me.FreqRange8TextBox.Name = "FreqRange8TextBox"
        '
        'AmpRange8TextBox
        '
        Me.AmpRange8TextBox.Location = New System.Drawing.Point(116, 260)
        Me.AmpRange8TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange8TextBox.TabIndex = 24
        Me.AmpRange8TextBox.Name = "AmpRange8TextBox"
        '
        'Del8Button
        '
        Me.Del8Button.Location = New System.Drawing.Point(220, 260)
        Me.Del8Button.Size = New System.Drawing.Size(46, 23)
        Me.Del8Button.TabIndex = 25
        Me.Del8Button.Text = "Del"
        Me.Del8Button.Name = "Del8Button"
        '
        'FreqRange9TextBox
        '
        Me.FreqRange9TextBox.Location = New System.Drawing.Point(12, 284)
        Me.FreqRange9TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange9TextBox.TabIndex = 26
        Me.FreqRange9TextBox.Name = "FreqRange9TextBox"
        '
        'AmpRange9TextBox
        '
        Me.AmpRange9TextBox.Location = New System.Drawing.Point(116, 284)
        Me.AmpRange9TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange9TextBox.TabIndex = 27
        Me.AmpRange9TextBox.Name = "AmpRange9TextBox"
        '
        'Del9Button
        '
        Me.Del9Button.Location = New System.Drawing.Point(220, 284)
        Me.Del9Button.Size = New System.Drawing.Size(46, 23)
        Me.Del9Button.TabIndex = 28
        Me.Del9Button.Text = "Del"
        Me.Del9Button.Name = "Del9Button"
        '
        'FreqRange10TextBox
        '
        Me.FreqRange10TextBox.Location = New System.Drawing.Point(12, 308)
        Me.FreqRange10TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange10TextBox.TabIndex = 29
        Me.FreqRange10TextBox.Name = "FreqRange10TextBox"
        '
        'AmpRange10TextBox
        '
        Me.AmpRange10TextBox.Location = New System.Drawing.Point(116, 308)
        Me.AmpRange10TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange10TextBox.TabIndex = 30
        Me.AmpRange10TextBox.Name = "AmpRange10TextBox"
        '
        'Del10Button
        '
        Me.Del10Button.Location = New System.Drawing.Point(220, 308)
        Me.Del10Button.Size = New System.Drawing.Size(46, 23)
        Me.Del10Button.TabIndex = 31
        Me.Del10Button.Text = "Del"
        Me.Del10Button.Name = "Del10Button"
        '
        'FreqRange11TextBox
        '
        Me.FreqRange11TextBox.Location = New System.Drawing.Point(12, 332)
        Me.FreqRange11TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange11TextBox.TabIndex = 32
        Me.FreqRange11TextBox.Name = "FreqRange11TextBox"
        '
        'AmpRange11TextBox
        '
        Me.AmpRange11TextBox.Location = New System.Drawing.Point(116, 332)
        Me.AmpRange11TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange11TextBox.TabIndex = 33
        Me.AmpRange11TextBox.Name = "AmpRange11TextBox"
        '
        'Del11Button
        '
        Me.Del11Button.Location = New System.Drawing.Point(220, 332)
        Me.Del11Button.Size = New System.Drawing.Size(46, 23)
        Me.Del11Button.TabIndex = 34
        Me.Del11Button.Text = "Del"
        Me.Del11Button.Name = "Del11Button"
        '
        'FreqRange12TextBox
        '
        Me.FreqRange12TextBox.Location = New System.Drawing.Point(12, 356)
        Me.FreqRange12TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange12TextBox.TabIndex = 35
        Me.FreqRange12TextBox.Name = "FreqRange12TextBox"
        '
        'AmpRange12TextBox
        '
        Me.AmpRange12TextBox.Location = New System.Drawing.Point(116, 356)
        Me.AmpRange12TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange12TextBox.TabIndex = 36
        Me.AmpRange12TextBox.Name = "AmpRange12TextBox"
        '
        'Del12Button
        '
        Me.Del12Button.Location = New System.Drawing.Point(220, 356)
        Me.Del12Button.Size = New System.Drawing.Size(46, 23)
        Me.Del12Button.TabIndex = 37
        Me.Del12Button.Text = "Del"
        Me.Del12Button.Name = "Del12Button"
        '
        'FreqRange13TextBox
        '
        Me.FreqRange13TextBox.Location = New System.Drawing.Point(12, 380)
        Me.FreqRange13TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange13TextBox.TabIndex = 38
        Me.FreqRange13TextBox.Name = "FreqRange13TextBox"
        '
        'AmpRange13TextBox
        '
        Me.AmpRange13TextBox.Location = New System.Drawing.Point(116, 380)
        Me.AmpRange13TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange13TextBox.TabIndex = 39
        Me.AmpRange13TextBox.Name = "AmpRange13TextBox"
        '
        'Del13Button
        '
        Me.Del13Button.Location = New System.Drawing.Point(220, 380)
        Me.Del13Button.Size = New System.Drawing.Size(46, 23)
        Me.Del13Button.TabIndex = 40
        Me.Del13Button.Text = "Del"
        Me.Del13Button.Name = "Del13Button"
        '
        'FreqRange14TextBox
        '
        Me.FreqRange14TextBox.Location = New System.Drawing.Point(12, 404)
        Me.FreqRange14TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange14TextBox.TabIndex = 41
        Me.FreqRange14TextBox.Name = "FreqRange14TextBox"
        '
        'AmpRange14TextBox
        '
        Me.AmpRange14TextBox.Location = New System.Drawing.Point(116, 404)
        Me.AmpRange14TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange14TextBox.TabIndex = 42
        Me.AmpRange14TextBox.Name = "AmpRange14TextBox"
        '
        'Del14Button
        '
        Me.Del14Button.Location = New System.Drawing.Point(220, 404)
        Me.Del14Button.Size = New System.Drawing.Size(46, 23)
        Me.Del14Button.TabIndex = 43
        Me.Del14Button.Text = "Del"
        Me.Del14Button.Name = "Del14Button"
        '
        'FreqRange15TextBox
        '
        Me.FreqRange15TextBox.Location = New System.Drawing.Point(12, 428)
        Me.FreqRange15TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange15TextBox.TabIndex = 44
        Me.FreqRange15TextBox.Name = "FreqRange15TextBox"
        '
        'AmpRange15TextBox
        '
        Me.AmpRange15TextBox.Location = New System.Drawing.Point(116, 428)
        Me.AmpRange15TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange15TextBox.TabIndex = 45
        Me.AmpRange15TextBox.Name = "AmpRange15TextBox"
        '
        'Del15Button
        '
        Me.Del15Button.Location = New System.Drawing.Point(220, 428)
        Me.Del15Button.Size = New System.Drawing.Size(46, 23)
        Me.Del15Button.TabIndex = 46
        Me.Del15Button.Text = "Del"
        Me.Del15Button.Name = "Del15Button"
        '
        'FreqRange16TextBox
        '
        Me.FreqRange16TextBox.Location = New System.Drawing.Point(12, 452)
        Me.FreqRange16TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange16TextBox.TabIndex = 47
        Me.FreqRange16TextBox.Name = "FreqRange16TextBox"
        '
        'AmpRange16TextBox
        '
        Me.AmpRange16TextBox.Location = New System.Drawing.Point(116, 452)
        Me.AmpRange16TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange16TextBox.TabIndex = 48
        Me.AmpRange16TextBox.Name = "AmpRange16TextBox"
        '
        'Del16Button
        '
        Me.Del16Button.Location = New System.Drawing.Point(220, 452)
        Me.Del16Button.Size = New System.Drawing.Size(46, 23)
        Me.Del16Button.TabIndex = 49
        Me.Del16Button.Text = "Del"
        Me.Del16Button.Name = "Del16Button"
        '
        'FreqRange17TextBox
        '
        Me.FreqRange17TextBox.Location = New System.Drawing.Point(12, 476)
        Me.FreqRange17TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange17TextBox.TabIndex = 50
        Me.FreqRange17TextBox.Name = "FreqRange17TextBox"
        '
        'AmpRange17TextBox
        '
        Me.AmpRange17TextBox.Location = New System.Drawing.Point(116, 476)
        Me.AmpRange17TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange17TextBox.TabIndex = 51
        Me.AmpRange17TextBox.Name = "AmpRange17TextBox"
        '
        'Del17Button
        '
        Me.Del17Button.Location = New System.Drawing.Point(220, 476)
        Me.Del17Button.Size = New System.Drawing.Size(46, 23)
        Me.Del17Button.TabIndex = 52
        Me.Del17Button.Text = "Del"
        Me.Del17Button.Name = "Del17Button"
        '
        'FreqRange18TextBox
        '
        Me.FreqRange18TextBox.Location = New System.Drawing.Point(12, 500)
        Me.FreqRange18TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange18TextBox.TabIndex = 53
        Me.FreqRange18TextBox.Name = "FreqRange18TextBox"
        '
        'AmpRange18TextBox
        '
        Me.AmpRange18TextBox.Location = New System.Drawing.Point(116, 500)
        Me.AmpRange18TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange18TextBox.TabIndex = 54
        Me.AmpRange18TextBox.Name = "AmpRange18TextBox"
        '
        'Del18Button
        '
        Me.Del18Button.Location = New System.Drawing.Point(220, 500)
        Me.Del18Button.Size = New System.Drawing.Size(46, 23)
        Me.Del18Button.TabIndex = 55
        Me.Del18Button.Text = "Del"
        Me.Del18Button.Name = "Del18Button"
        '
        'FreqRange19TextBox
        '
        Me.FreqRange19TextBox.Location = New System.Drawing.Point(12, 524)
        Me.FreqRange19TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange19TextBox.TabIndex = 56
        Me.FreqRange19TextBox.Name = "FreqRange19TextBox"
        '
        'AmpRange19TextBox
        '
        Me.AmpRange19TextBox.Location = New System.Drawing.Point(116, 524)
        Me.AmpRange19TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange19TextBox.TabIndex = 57
        Me.AmpRange19TextBox.Name = "AmpRange19TextBox"
        '
        'Del19Button
        '
        Me.Del19Button.Location = New System.Drawing.Point(220, 524)
        Me.Del19Button.Size = New System.Drawing.Size(46, 23)
        Me.Del19Button.TabIndex = 58
        Me.Del19Button.Text = "Del"
        Me.Del19Button.Name = "Del19Button"
        '
        'FreqRange20TextBox
        '
        Me.FreqRange20TextBox.Location = New System.Drawing.Point(12, 548)
        Me.FreqRange20TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange20TextBox.TabIndex = 59
        Me.FreqRange20TextBox.Name = "FreqRange20TextBox"
        '
        'AmpRange20TextBox
        '
        Me.AmpRange20TextBox.Location = New System.Drawing.Point(116, 548)
        Me.AmpRange20TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange20TextBox.TabIndex = 60
        Me.AmpRange20TextBox.Name = "AmpRange20TextBox"
        '
        'Del20Button
        '
        Me.Del20Button.Location = New System.Drawing.Point(220, 548)
        Me.Del20Button.Size = New System.Drawing.Size(46, 23)
        Me.Del20Button.TabIndex = 61
        Me.Del20Button.Text = "Del"
        Me.Del20Button.Name = "Del20Button"
        '
        'FreqRange21TextBox
        '
        Me.FreqRange21TextBox.Location = New System.Drawing.Point(12, 572)
        Me.FreqRange21TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange21TextBox.TabIndex = 62
        Me.FreqRange21TextBox.Name = "FreqRange21TextBox"
        '
        'AmpRange21TextBox
        '
        Me.AmpRange21TextBox.Location = New System.Drawing.Point(116, 572)
        Me.AmpRange21TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange21TextBox.TabIndex = 63
        Me.AmpRange21TextBox.Name = "AmpRange21TextBox"
        '
        'Del21Button
        '
        Me.Del21Button.Location = New System.Drawing.Point(220, 572)
        Me.Del21Button.Size = New System.Drawing.Size(46, 23)
        Me.Del21Button.TabIndex = 64
        Me.Del21Button.Text = "Del"
        Me.Del21Button.Name = "Del21Button"
        '
        'FreqRange22TextBox
        '
        Me.FreqRange22TextBox.Location = New System.Drawing.Point(12, 596)
        Me.FreqRange22TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange22TextBox.TabIndex = 65
        Me.FreqRange22TextBox.Name = "FreqRange22TextBox"
        '
        'AmpRange22TextBox
        '
        Me.AmpRange22TextBox.Location = New System.Drawing.Point(116, 596)
        Me.AmpRange22TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange22TextBox.TabIndex = 66
        Me.AmpRange22TextBox.Name = "AmpRange22TextBox"
        '
        'Del22Button
        '
        Me.Del22Button.Location = New System.Drawing.Point(220, 596)
        Me.Del22Button.Size = New System.Drawing.Size(46, 23)
        Me.Del22Button.TabIndex = 67
        Me.Del22Button.Text = "Del"
        Me.Del22Button.Name = "Del22Button"
        '
        'FreqRange23TextBox
        '
        Me.FreqRange23TextBox.Location = New System.Drawing.Point(12, 620)
        Me.FreqRange23TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange23TextBox.TabIndex = 68
        Me.FreqRange23TextBox.Name = "FreqRange23TextBox"
        '
        'AmpRange23TextBox
        '
        Me.AmpRange23TextBox.Location = New System.Drawing.Point(116, 620)
        Me.AmpRange23TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange23TextBox.TabIndex = 69
        Me.AmpRange23TextBox.Name = "AmpRange23TextBox"
        '
        'Del23Button
        '
        Me.Del23Button.Location = New System.Drawing.Point(220, 620)
        Me.Del23Button.Size = New System.Drawing.Size(46, 23)
        Me.Del23Button.TabIndex = 70
        Me.Del23Button.Text = "Del"
        Me.Del23Button.Name = "Del23Button"
        '
        'FreqRange24TextBox
        '
        Me.FreqRange24TextBox.Location = New System.Drawing.Point(12, 644)
        Me.FreqRange24TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange24TextBox.TabIndex = 71
        Me.FreqRange24TextBox.Name = "FreqRange24TextBox"
        '
        'AmpRange24TextBox
        '
        Me.AmpRange24TextBox.Location = New System.Drawing.Point(116, 644)
        Me.AmpRange24TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange24TextBox.TabIndex = 72
        Me.AmpRange24TextBox.Name = "AmpRange24TextBox"
        '
        'Del24Button
        '
        Me.Del24Button.Location = New System.Drawing.Point(220, 644)
        Me.Del24Button.Size = New System.Drawing.Size(46, 23)
        Me.Del24Button.TabIndex = 73
        Me.Del24Button.Text = "Del"
        Me.Del24Button.Name = "Del24Button"
        '
        'FreqRange25TextBox
        '
        Me.FreqRange25TextBox.Location = New System.Drawing.Point(12, 668)
        Me.FreqRange25TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange25TextBox.TabIndex = 74
        Me.FreqRange25TextBox.Name = "FreqRange25TextBox"
        '
        'AmpRange25TextBox
        '
        Me.AmpRange25TextBox.Location = New System.Drawing.Point(116, 668)
        Me.AmpRange25TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange25TextBox.TabIndex = 75
        Me.AmpRange25TextBox.Name = "AmpRange25TextBox"
        '
        'Del25Button
        '
        Me.Del25Button.Location = New System.Drawing.Point(220, 668)
        Me.Del25Button.Size = New System.Drawing.Size(46, 23)
        Me.Del25Button.TabIndex = 76
        Me.Del25Button.Text = "Del"
        Me.Del25Button.Name = "Del25Button"
        '
        'FreqRange26TextBox
        '
        Me.FreqRange26TextBox.Location = New System.Drawing.Point(342, 92)
        Me.FreqRange26TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange26TextBox.TabIndex = 77
        Me.FreqRange26TextBox.Name = "FreqRange26TextBox"
        '
        'AmpRange26TextBox
        '
        Me.AmpRange26TextBox.Location = New System.Drawing.Point(446, 92)
        Me.AmpRange26TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange26TextBox.TabIndex = 78
        Me.AmpRange26TextBox.Name = "AmpRange26TextBox"
        '
        'Del26Button
        '
        Me.Del26Button.Location = New System.Drawing.Point(550, 92)
        Me.Del26Button.Size = New System.Drawing.Size(46, 23)
        Me.Del26Button.TabIndex = 79
        Me.Del26Button.Text = "Del"
        Me.Del26Button.Name = "Del26Button"
        '
        'FreqRange27TextBox
        '
        Me.FreqRange27TextBox.Location = New System.Drawing.Point(342, 116)
        Me.FreqRange27TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange27TextBox.TabIndex = 80
        Me.FreqRange27TextBox.Name = "FreqRange27TextBox"
        '
        'AmpRange27TextBox
        '
        Me.AmpRange27TextBox.Location = New System.Drawing.Point(446, 116)
        Me.AmpRange27TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange27TextBox.TabIndex = 81
        Me.AmpRange27TextBox.Name = "AmpRange27TextBox"
        '
        'Del27Button
        '
        Me.Del27Button.Location = New System.Drawing.Point(550, 116)
        Me.Del27Button.Size = New System.Drawing.Size(46, 23)
        Me.Del27Button.TabIndex = 82
        Me.Del27Button.Text = "Del"
        Me.Del27Button.Name = "Del27Button"
        '
        'FreqRange28TextBox
        '
        Me.FreqRange28TextBox.Location = New System.Drawing.Point(342, 140)
        Me.FreqRange28TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange28TextBox.TabIndex = 83
        Me.FreqRange28TextBox.Name = "FreqRange28TextBox"
        '
        'AmpRange28TextBox
        '
        Me.AmpRange28TextBox.Location = New System.Drawing.Point(446, 140)
        Me.AmpRange28TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange28TextBox.TabIndex = 84
        Me.AmpRange28TextBox.Name = "AmpRange28TextBox"
        '
        'Del28Button
        '
        Me.Del28Button.Location = New System.Drawing.Point(550, 140)
        Me.Del28Button.Size = New System.Drawing.Size(46, 23)
        Me.Del28Button.TabIndex = 85
        Me.Del28Button.Text = "Del"
        Me.Del28Button.Name = "Del28Button"
        '
        'FreqRange29TextBox
        '
        Me.FreqRange29TextBox.Location = New System.Drawing.Point(342, 164)
        Me.FreqRange29TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange29TextBox.TabIndex = 86
        Me.FreqRange29TextBox.Name = "FreqRange29TextBox"
        '
        'AmpRange29TextBox
        '
        Me.AmpRange29TextBox.Location = New System.Drawing.Point(446, 164)
        Me.AmpRange29TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange29TextBox.TabIndex = 87
        Me.AmpRange29TextBox.Name = "AmpRange29TextBox"
        '
        'Del29Button
        '
        Me.Del29Button.Location = New System.Drawing.Point(550, 164)
        Me.Del29Button.Size = New System.Drawing.Size(46, 23)
        Me.Del29Button.TabIndex = 88
        Me.Del29Button.Text = "Del"
        Me.Del29Button.Name = "Del29Button"
        '
        'FreqRange30TextBox
        '
        Me.FreqRange30TextBox.Location = New System.Drawing.Point(342, 188)
        Me.FreqRange30TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange30TextBox.TabIndex = 89
        Me.FreqRange30TextBox.Name = "FreqRange30TextBox"
        '
        'AmpRange30TextBox
        '
        Me.AmpRange30TextBox.Location = New System.Drawing.Point(446, 188)
        Me.AmpRange30TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange30TextBox.TabIndex = 90
        Me.AmpRange30TextBox.Name = "AmpRange30TextBox"
        '
        'Del30Button
        '
        Me.Del30Button.Location = New System.Drawing.Point(550, 188)
        Me.Del30Button.Size = New System.Drawing.Size(46, 23)
        Me.Del30Button.TabIndex = 91
        Me.Del30Button.Text = "Del"
        Me.Del30Button.Name = "Del30Button"
        '
        'FreqRange31TextBox
        '
        Me.FreqRange31TextBox.Location = New System.Drawing.Point(342, 212)
        Me.FreqRange31TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange31TextBox.TabIndex = 92
        Me.FreqRange31TextBox.Name = "FreqRange31TextBox"
        '
        'AmpRange31TextBox
        '
        Me.AmpRange31TextBox.Location = New System.Drawing.Point(446, 212)
        Me.AmpRange31TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange31TextBox.TabIndex = 93
        Me.AmpRange31TextBox.Name = "AmpRange31TextBox"
        '
        'Del31Button
        '
        Me.Del31Button.Location = New System.Drawing.Point(550, 212)
        Me.Del31Button.Size = New System.Drawing.Size(46, 23)
        Me.Del31Button.TabIndex = 94
        Me.Del31Button.Text = "Del"
        Me.Del31Button.Name = "Del31Button"
        '
        'FreqRange32TextBox
        '
        Me.FreqRange32TextBox.Location = New System.Drawing.Point(342, 236)
        Me.FreqRange32TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange32TextBox.TabIndex = 95
        Me.FreqRange32TextBox.Name = "FreqRange32TextBox"
        '
        'AmpRange32TextBox
        '
        Me.AmpRange32TextBox.Location = New System.Drawing.Point(446, 236)
        Me.AmpRange32TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange32TextBox.TabIndex = 96
        Me.AmpRange32TextBox.Name = "AmpRange32TextBox"
        '
        'Del32Button
        '
        Me.Del32Button.Location = New System.Drawing.Point(550, 236)
        Me.Del32Button.Size = New System.Drawing.Size(46, 23)
        Me.Del32Button.TabIndex = 97
        Me.Del32Button.Text = "Del"
        Me.Del32Button.Name = "Del32Button"
        '
        'FreqRange33TextBox
        '
        Me.FreqRange33TextBox.Location = New System.Drawing.Point(342, 260)
        Me.FreqRange33TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange33TextBox.TabIndex = 98
        Me.FreqRange33TextBox.Name = "FreqRange33TextBox"
        '
        'AmpRange33TextBox
        '
        Me.AmpRange33TextBox.Location = New System.Drawing.Point(446, 260)
        Me.AmpRange33TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange33TextBox.TabIndex = 99
        Me.AmpRange33TextBox.Name = "AmpRange33TextBox"
        '
        'Del33Button
        '
        Me.Del33Button.Location = New System.Drawing.Point(550, 260)
        Me.Del33Button.Size = New System.Drawing.Size(46, 23)
        Me.Del33Button.TabIndex = 100
        Me.Del33Button.Text = "Del"
        Me.Del33Button.Name = "Del33Button"
        '
        'FreqRange34TextBox
        '
        Me.FreqRange34TextBox.Location = New System.Drawing.Point(342, 284)
        Me.FreqRange34TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange34TextBox.TabIndex = 101
        Me.FreqRange34TextBox.Name = "FreqRange34TextBox"
        '
        'AmpRange34TextBox
        '
        Me.AmpRange34TextBox.Location = New System.Drawing.Point(446, 284)
        Me.AmpRange34TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange34TextBox.TabIndex = 102
        Me.AmpRange34TextBox.Name = "AmpRange34TextBox"
        '
        'Del34Button
        '
        Me.Del34Button.Location = New System.Drawing.Point(550, 284)
        Me.Del34Button.Size = New System.Drawing.Size(46, 23)
        Me.Del34Button.TabIndex = 103
        Me.Del34Button.Text = "Del"
        Me.Del34Button.Name = "Del34Button"
        '
        'FreqRange35TextBox
        '
        Me.FreqRange35TextBox.Location = New System.Drawing.Point(342, 308)
        Me.FreqRange35TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange35TextBox.TabIndex = 104
        Me.FreqRange35TextBox.Name = "FreqRange35TextBox"
        '
        'AmpRange35TextBox
        '
        Me.AmpRange35TextBox.Location = New System.Drawing.Point(446, 308)
        Me.AmpRange35TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange35TextBox.TabIndex = 105
        Me.AmpRange35TextBox.Name = "AmpRange35TextBox"
        '
        'Del35Button
        '
        Me.Del35Button.Location = New System.Drawing.Point(550, 308)
        Me.Del35Button.Size = New System.Drawing.Size(46, 23)
        Me.Del35Button.TabIndex = 106
        Me.Del35Button.Text = "Del"
        Me.Del35Button.Name = "Del35Button"
        '
        'FreqRange36TextBox
        '
        Me.FreqRange36TextBox.Location = New System.Drawing.Point(342, 332)
        Me.FreqRange36TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange36TextBox.TabIndex = 107
        Me.FreqRange36TextBox.Name = "FreqRange36TextBox"
        '
        'AmpRange36TextBox
        '
        Me.AmpRange36TextBox.Location = New System.Drawing.Point(446, 332)
        Me.AmpRange36TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange36TextBox.TabIndex = 108
        Me.AmpRange36TextBox.Name = "AmpRange36TextBox"
        '
        'Del36Button
        '
        Me.Del36Button.Location = New System.Drawing.Point(550, 332)
        Me.Del36Button.Size = New System.Drawing.Size(46, 23)
        Me.Del36Button.TabIndex = 109
        Me.Del36Button.Text = "Del"
        Me.Del36Button.Name = "Del36Button"
        '
        'FreqRange37TextBox
        '
        Me.FreqRange37TextBox.Location = New System.Drawing.Point(342, 356)
        Me.FreqRange37TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange37TextBox.TabIndex = 110
        Me.FreqRange37TextBox.Name = "FreqRange37TextBox"
        '
        'AmpRange37TextBox
        '
        Me.AmpRange37TextBox.Location = New System.Drawing.Point(446, 356)
        Me.AmpRange37TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange37TextBox.TabIndex = 111
        Me.AmpRange37TextBox.Name = "AmpRange37TextBox"
        '
        'Del37Button
        '
        Me.Del37Button.Location = New System.Drawing.Point(550, 356)
        Me.Del37Button.Size = New System.Drawing.Size(46, 23)
        Me.Del37Button.TabIndex = 112
        Me.Del37Button.Text = "Del"
        Me.Del37Button.Name = "Del37Button"
        '
        'FreqRange38TextBox
        '
        Me.FreqRange38TextBox.Location = New System.Drawing.Point(342, 380)
        Me.FreqRange38TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange38TextBox.TabIndex = 113
        Me.FreqRange38TextBox.Name = "FreqRange38TextBox"
        '
        'AmpRange38TextBox
        '
        Me.AmpRange38TextBox.Location = New System.Drawing.Point(446, 380)
        Me.AmpRange38TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange38TextBox.TabIndex = 114
        Me.AmpRange38TextBox.Name = "AmpRange38TextBox"
        '
        'Del38Button
        '
        Me.Del38Button.Location = New System.Drawing.Point(550, 380)
        Me.Del38Button.Size = New System.Drawing.Size(46, 23)
        Me.Del38Button.TabIndex = 115
        Me.Del38Button.Text = "Del"
        Me.Del38Button.Name = "Del38Button"
        '
        'FreqRange39TextBox
        '
        Me.FreqRange39TextBox.Location = New System.Drawing.Point(342, 404)
        Me.FreqRange39TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange39TextBox.TabIndex = 116
        Me.FreqRange39TextBox.Name = "FreqRange39TextBox"
        '
        'AmpRange39TextBox
        '
        Me.AmpRange39TextBox.Location = New System.Drawing.Point(446, 404)
        Me.AmpRange39TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange39TextBox.TabIndex = 117
        Me.AmpRange39TextBox.Name = "AmpRange39TextBox"
        '
        'Del39Button
        '
        Me.Del39Button.Location = New System.Drawing.Point(550, 404)
        Me.Del39Button.Size = New System.Drawing.Size(46, 23)
        Me.Del39Button.TabIndex = 118
        Me.Del39Button.Text = "Del"
        Me.Del39Button.Name = "Del39Button"
        '
        'FreqRange40TextBox
        '
        Me.FreqRange40TextBox.Location = New System.Drawing.Point(342, 428)
        Me.FreqRange40TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange40TextBox.TabIndex = 119
        Me.FreqRange40TextBox.Name = "FreqRange40TextBox"
        '
        'AmpRange40TextBox
        '
        Me.AmpRange40TextBox.Location = New System.Drawing.Point(446, 428)
        Me.AmpRange40TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange40TextBox.TabIndex = 120
        Me.AmpRange40TextBox.Name = "AmpRange40TextBox"
        '
        'Del40Button
        '
        Me.Del40Button.Location = New System.Drawing.Point(550, 428)
        Me.Del40Button.Size = New System.Drawing.Size(46, 23)
        Me.Del40Button.TabIndex = 121
        Me.Del40Button.Text = "Del"
        Me.Del40Button.Name = "Del40Button"
        '
        'FreqRange41TextBox
        '
        Me.FreqRange41TextBox.Location = New System.Drawing.Point(342, 452)
        Me.FreqRange41TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange41TextBox.TabIndex = 122
        Me.FreqRange41TextBox.Name = "FreqRange41TextBox"
        '
        'AmpRange41TextBox
        '
        Me.AmpRange41TextBox.Location = New System.Drawing.Point(446, 452)
        Me.AmpRange41TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange41TextBox.TabIndex = 123
        Me.AmpRange41TextBox.Name = "AmpRange41TextBox"
        '
        'Del41Button
        '
        Me.Del41Button.Location = New System.Drawing.Point(550, 452)
        Me.Del41Button.Size = New System.Drawing.Size(46, 23)
        Me.Del41Button.TabIndex = 124
        Me.Del41Button.Text = "Del"
        Me.Del41Button.Name = "Del41Button"
        '
        'FreqRange42TextBox
        '
        Me.FreqRange42TextBox.Location = New System.Drawing.Point(342, 476)
        Me.FreqRange42TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange42TextBox.TabIndex = 125
        Me.FreqRange42TextBox.Name = "FreqRange42TextBox"
        '
        'AmpRange42TextBox
        '
        Me.AmpRange42TextBox.Location = New System.Drawing.Point(446, 476)
        Me.AmpRange42TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange42TextBox.TabIndex = 126
        Me.AmpRange42TextBox.Name = "AmpRange42TextBox"
        '
        'Del42Button
        '
        Me.Del42Button.Location = New System.Drawing.Point(550, 476)
        Me.Del42Button.Size = New System.Drawing.Size(46, 23)
        Me.Del42Button.TabIndex = 127
        Me.Del42Button.Text = "Del"
        Me.Del42Button.Name = "Del42Button"
        '
        'FreqRange43TextBox
        '
        Me.FreqRange43TextBox.Location = New System.Drawing.Point(342, 500)
        Me.FreqRange43TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange43TextBox.TabIndex = 128
        Me.FreqRange43TextBox.Name = "FreqRange43TextBox"
        '
        'AmpRange43TextBox
        '
        Me.AmpRange43TextBox.Location = New System.Drawing.Point(446, 500)
        Me.AmpRange43TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange43TextBox.TabIndex = 129
        Me.AmpRange43TextBox.Name = "AmpRange43TextBox"
        '
        'Del43Button
        '
        Me.Del43Button.Location = New System.Drawing.Point(550, 500)
        Me.Del43Button.Size = New System.Drawing.Size(46, 23)
        Me.Del43Button.TabIndex = 130
        Me.Del43Button.Text = "Del"
        Me.Del43Button.Name = "Del43Button"
        '
        'FreqRange44TextBox
        '
        Me.FreqRange44TextBox.Location = New System.Drawing.Point(342, 524)
        Me.FreqRange44TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange44TextBox.TabIndex = 131
        Me.FreqRange44TextBox.Name = "FreqRange44TextBox"
        '
        'AmpRange44TextBox
        '
        Me.AmpRange44TextBox.Location = New System.Drawing.Point(446, 524)
        Me.AmpRange44TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange44TextBox.TabIndex = 132
        Me.AmpRange44TextBox.Name = "AmpRange44TextBox"
        '
        'Del44Button
        '
        Me.Del44Button.Location = New System.Drawing.Point(550, 524)
        Me.Del44Button.Size = New System.Drawing.Size(46, 23)
        Me.Del44Button.TabIndex = 133
        Me.Del44Button.Text = "Del"
        Me.Del44Button.Name = "Del44Button"
        '
        'FreqRange45TextBox
        '
        Me.FreqRange45TextBox.Location = New System.Drawing.Point(342, 548)
        Me.FreqRange45TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange45TextBox.TabIndex = 134
        Me.FreqRange45TextBox.Name = "FreqRange45TextBox"
        '
        'AmpRange45TextBox
        '
        Me.AmpRange45TextBox.Location = New System.Drawing.Point(446, 548)
        Me.AmpRange45TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange45TextBox.TabIndex = 135
        Me.AmpRange45TextBox.Name = "AmpRange45TextBox"
        '
        'Del45Button
        '
        Me.Del45Button.Location = New System.Drawing.Point(550, 548)
        Me.Del45Button.Size = New System.Drawing.Size(46, 23)
        Me.Del45Button.TabIndex = 136
        Me.Del45Button.Text = "Del"
        Me.Del45Button.Name = "Del45Button"
        '
        'FreqRange46TextBox
        '
        Me.FreqRange46TextBox.Location = New System.Drawing.Point(342, 572)
        Me.FreqRange46TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange46TextBox.TabIndex = 137
        Me.FreqRange46TextBox.Name = "FreqRange46TextBox"
        '
        'AmpRange46TextBox
        '
        Me.AmpRange46TextBox.Location = New System.Drawing.Point(446, 572)
        Me.AmpRange46TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange46TextBox.TabIndex = 138
        Me.AmpRange46TextBox.Name = "AmpRange46TextBox"
        '
        'Del46Button
        '
        Me.Del46Button.Location = New System.Drawing.Point(550, 572)
        Me.Del46Button.Size = New System.Drawing.Size(46, 23)
        Me.Del46Button.TabIndex = 139
        Me.Del46Button.Text = "Del"
        Me.Del46Button.Name = "Del46Button"
        '
        'FreqRange47TextBox
        '
        Me.FreqRange47TextBox.Location = New System.Drawing.Point(342, 596)
        Me.FreqRange47TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange47TextBox.TabIndex = 140
        Me.FreqRange47TextBox.Name = "FreqRange47TextBox"
        '
        'AmpRange47TextBox
        '
        Me.AmpRange47TextBox.Location = New System.Drawing.Point(446, 596)
        Me.AmpRange47TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange47TextBox.TabIndex = 141
        Me.AmpRange47TextBox.Name = "AmpRange47TextBox"
        '
        'Del47Button
        '
        Me.Del47Button.Location = New System.Drawing.Point(550, 596)
        Me.Del47Button.Size = New System.Drawing.Size(46, 23)
        Me.Del47Button.TabIndex = 142
        Me.Del47Button.Text = "Del"
        Me.Del47Button.Name = "Del47Button"
        '
        'FreqRange48TextBox
        '
        Me.FreqRange48TextBox.Location = New System.Drawing.Point(342, 620)
        Me.FreqRange48TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange48TextBox.TabIndex = 143
        Me.FreqRange48TextBox.Name = "FreqRange48TextBox"
        '
        'AmpRange48TextBox
        '
        Me.AmpRange48TextBox.Location = New System.Drawing.Point(446, 620)
        Me.AmpRange48TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange48TextBox.TabIndex = 144
        Me.AmpRange48TextBox.Name = "AmpRange48TextBox"
        '
        'Del48Button
        '
        Me.Del48Button.Location = New System.Drawing.Point(550, 620)
        Me.Del48Button.Size = New System.Drawing.Size(46, 23)
        Me.Del48Button.TabIndex = 145
        Me.Del48Button.Text = "Del"
        Me.Del48Button.Name = "Del48Button"
        '
        'FreqRange49TextBox
        '
        Me.FreqRange49TextBox.Location = New System.Drawing.Point(342, 644)
        Me.FreqRange49TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange49TextBox.TabIndex = 146
        Me.FreqRange49TextBox.Name = "FreqRange49TextBox"
        '
        'AmpRange49TextBox
        '
        Me.AmpRange49TextBox.Location = New System.Drawing.Point(446, 644)
        Me.AmpRange49TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange49TextBox.TabIndex = 147
        Me.AmpRange49TextBox.Name = "AmpRange49TextBox"
        '
        'Del49Button
        '
        Me.Del49Button.Location = New System.Drawing.Point(550, 644)
        Me.Del49Button.Size = New System.Drawing.Size(46, 23)
        Me.Del49Button.TabIndex = 148
        Me.Del49Button.Text = "Del"
        Me.Del49Button.Name = "Del49Button"
        '
        'FreqRange50TextBox
        '
        Me.FreqRange50TextBox.Location = New System.Drawing.Point(342, 668)
        Me.FreqRange50TextBox.Size = New System.Drawing.Size(100, 21)
        Me.FreqRange50TextBox.TabIndex = 149
        Me.FreqRange50TextBox.Name = "FreqRange50TextBox"
        '
        'AmpRange50TextBox
        '
        Me.AmpRange50TextBox.Location = New System.Drawing.Point(446, 668)
        Me.AmpRange50TextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmpRange50TextBox.TabIndex = 150
        Me.AmpRange50TextBox.Name = "AmpRange50TextBox"
        '
        'Del50Button
        '
        Me.Del50Button.Location = New System.Drawing.Point(550, 668)
        Me.Del50Button.Size = New System.Drawing.Size(46, 23)
        Me.Del50Button.TabIndex = 151
        Me.Del50Button.Text = "Del"
        Me.Del50Button.Name = "Del50Button"
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(460, 700)
        Me.OKButton.Size = New System.Drawing.Size(75, 23)
        Me.OKButton.TabIndex = 152
        Me.OKButton.Text = "OK"
        Me.OKButton.Name = "OKButton"
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(545, 700)
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 153
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.Name = "CancelButton"
        '
        'LimitEditForm
        '
        Me.ClientSize = New System.Drawing.Size(680, 735)
        Me.Name = "LimitEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Limit Line Edit"
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LimitNameTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.FreqRange1TextBox)
        Me.Controls.Add(Me.AmpRange1TextBox)
        Me.Controls.Add(Me.Del1Button)
        Me.Controls.Add(Me.FreqRange2TextBox)
        Me.Controls.Add(Me.AmpRange2TextBox)
        Me.Controls.Add(Me.Del2Button)
        Me.Controls.Add(Me.FreqRange3TextBox)
        Me.Controls.Add(Me.AmpRange3TextBox)
        Me.Controls.Add(Me.Del3Button)
        Me.Controls.Add(Me.FreqRange4TextBox)
        Me.Controls.Add(Me.AmpRange4TextBox)
        Me.Controls.Add(Me.Del4Button)
        Me.Controls.Add(Me.FreqRange5TextBox)
        Me.Controls.Add(Me.AmpRange5TextBox)
        Me.Controls.Add(Me.Del5Button)
        Me.Controls.Add(Me.FreqRange6TextBox)
        Me.Controls.Add(Me.AmpRange6TextBox)
        Me.Controls.Add(Me.Del6Button)
        Me.Controls.Add(Me.FreqRange7TextBox)
        Me.Controls.Add(Me.AmpRange7TextBox)
        Me.Controls.Add(Me.Del7Button)
        Me.Controls.Add(Me.FreqRange8TextBox)
        Me.Controls.Add(Me.AmpRange8TextBox)
        Me.Controls.Add(Me.Del8Button)
        Me.Controls.Add(Me.FreqRange9TextBox)
        Me.Controls.Add(Me.AmpRange9TextBox)
        Me.Controls.Add(Me.Del9Button)
        Me.Controls.Add(Me.FreqRange10TextBox)
        Me.Controls.Add(Me.AmpRange10TextBox)
        Me.Controls.Add(Me.Del10Button)
        Me.Controls.Add(Me.FreqRange11TextBox)
        Me.Controls.Add(Me.AmpRange11TextBox)
        Me.Controls.Add(Me.Del11Button)
        Me.Controls.Add(Me.FreqRange12TextBox)
        Me.Controls.Add(Me.AmpRange12TextBox)
        Me.Controls.Add(Me.Del12Button)
        Me.Controls.Add(Me.FreqRange13TextBox)
        Me.Controls.Add(Me.AmpRange13TextBox)
        Me.Controls.Add(Me.Del13Button)
        Me.Controls.Add(Me.FreqRange14TextBox)
        Me.Controls.Add(Me.AmpRange14TextBox)
        Me.Controls.Add(Me.Del14Button)
        Me.Controls.Add(Me.FreqRange15TextBox)
        Me.Controls.Add(Me.AmpRange15TextBox)
        Me.Controls.Add(Me.Del15Button)
        Me.Controls.Add(Me.FreqRange16TextBox)
        Me.Controls.Add(Me.AmpRange16TextBox)
        Me.Controls.Add(Me.Del16Button)
        Me.Controls.Add(Me.FreqRange17TextBox)
        Me.Controls.Add(Me.AmpRange17TextBox)
        Me.Controls.Add(Me.Del17Button)
        Me.Controls.Add(Me.FreqRange18TextBox)
        Me.Controls.Add(Me.AmpRange18TextBox)
        Me.Controls.Add(Me.Del18Button)
        Me.Controls.Add(Me.FreqRange19TextBox)
        Me.Controls.Add(Me.AmpRange19TextBox)
        Me.Controls.Add(Me.Del19Button)
        Me.Controls.Add(Me.FreqRange20TextBox)
        Me.Controls.Add(Me.AmpRange20TextBox)
        Me.Controls.Add(Me.Del20Button)
        Me.Controls.Add(Me.FreqRange21TextBox)
        Me.Controls.Add(Me.AmpRange21TextBox)
        Me.Controls.Add(Me.Del21Button)
        Me.Controls.Add(Me.FreqRange22TextBox)
        Me.Controls.Add(Me.AmpRange22TextBox)
        Me.Controls.Add(Me.Del22Button)
        Me.Controls.Add(Me.FreqRange23TextBox)
        Me.Controls.Add(Me.AmpRange23TextBox)
        Me.Controls.Add(Me.Del23Button)
        Me.Controls.Add(Me.FreqRange24TextBox)
        Me.Controls.Add(Me.AmpRange24TextBox)
        Me.Controls.Add(Me.Del24Button)
        Me.Controls.Add(Me.FreqRange25TextBox)
        Me.Controls.Add(Me.AmpRange25TextBox)
        Me.Controls.Add(Me.Del25Button)
        Me.Controls.Add(Me.FreqRange26TextBox)
        Me.Controls.Add(Me.AmpRange26TextBox)
        Me.Controls.Add(Me.Del26Button)
        Me.Controls.Add(Me.FreqRange27TextBox)
        Me.Controls.Add(Me.AmpRange27TextBox)
        Me.Controls.Add(Me.Del27Button)
        Me.Controls.Add(Me.FreqRange28TextBox)
        Me.Controls.Add(Me.AmpRange28TextBox)
        Me.Controls.Add(Me.Del28Button)
        Me.Controls.Add(Me.FreqRange29TextBox)
        Me.Controls.Add(Me.AmpRange29TextBox)
        Me.Controls.Add(Me.Del29Button)
        Me.Controls.Add(Me.FreqRange30TextBox)
        Me.Controls.Add(Me.AmpRange30TextBox)
        Me.Controls.Add(Me.Del30Button)
        Me.Controls.Add(Me.FreqRange31TextBox)
        Me.Controls.Add(Me.AmpRange31TextBox)
        Me.Controls.Add(Me.Del31Button)
        Me.Controls.Add(Me.FreqRange32TextBox)
        Me.Controls.Add(Me.AmpRange32TextBox)
        Me.Controls.Add(Me.Del32Button)
        Me.Controls.Add(Me.FreqRange33TextBox)
        Me.Controls.Add(Me.AmpRange33TextBox)
        Me.Controls.Add(Me.Del33Button)
        Me.Controls.Add(Me.FreqRange34TextBox)
        Me.Controls.Add(Me.AmpRange34TextBox)
        Me.Controls.Add(Me.Del34Button)
        Me.Controls.Add(Me.FreqRange35TextBox)
        Me.Controls.Add(Me.AmpRange35TextBox)
        Me.Controls.Add(Me.Del35Button)
        Me.Controls.Add(Me.FreqRange36TextBox)
        Me.Controls.Add(Me.AmpRange36TextBox)
        Me.Controls.Add(Me.Del36Button)
        Me.Controls.Add(Me.FreqRange37TextBox)
        Me.Controls.Add(Me.AmpRange37TextBox)
        Me.Controls.Add(Me.Del37Button)
        Me.Controls.Add(Me.FreqRange38TextBox)
        Me.Controls.Add(Me.AmpRange38TextBox)
        Me.Controls.Add(Me.Del38Button)
        Me.Controls.Add(Me.FreqRange39TextBox)
        Me.Controls.Add(Me.AmpRange39TextBox)
        Me.Controls.Add(Me.Del39Button)
        Me.Controls.Add(Me.FreqRange40TextBox)
        Me.Controls.Add(Me.AmpRange40TextBox)
        Me.Controls.Add(Me.Del40Button)
        Me.Controls.Add(Me.FreqRange41TextBox)
        Me.Controls.Add(Me.AmpRange41TextBox)
        Me.Controls.Add(Me.Del41Button)
        Me.Controls.Add(Me.FreqRange42TextBox)
        Me.Controls.Add(Me.AmpRange42TextBox)
        Me.Controls.Add(Me.Del42Button)
        Me.Controls.Add(Me.FreqRange43TextBox)
        Me.Controls.Add(Me.AmpRange43TextBox)
        Me.Controls.Add(Me.Del43Button)
        Me.Controls.Add(Me.FreqRange44TextBox)
        Me.Controls.Add(Me.AmpRange44TextBox)
        Me.Controls.Add(Me.Del44Button)
        Me.Controls.Add(Me.FreqRange45TextBox)
        Me.Controls.Add(Me.AmpRange45TextBox)
        Me.Controls.Add(Me.Del45Button)
        Me.Controls.Add(Me.FreqRange46TextBox)
        Me.Controls.Add(Me.AmpRange46TextBox)
        Me.Controls.Add(Me.Del46Button)
        Me.Controls.Add(Me.FreqRange47TextBox)
        Me.Controls.Add(Me.AmpRange47TextBox)
        Me.Controls.Add(Me.Del47Button)
        Me.Controls.Add(Me.FreqRange48TextBox)
        Me.Controls.Add(Me.AmpRange48TextBox)
        Me.Controls.Add(Me.Del48Button)
        Me.Controls.Add(Me.FreqRange49TextBox)
        Me.Controls.Add(Me.AmpRange49TextBox)
        Me.Controls.Add(Me.Del49Button)
        Me.Controls.Add(Me.FreqRange50TextBox)
        Me.Controls.Add(Me.AmpRange50TextBox)
        Me.Controls.Add(Me.Del50Button)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.CancelButton)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub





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
