<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.optlang1 = New System.Windows.Forms.RadioButton()
        Me.optmode4 = New System.Windows.Forms.RadioButton()
        Me.optmode3 = New System.Windows.Forms.RadioButton()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.optmode6 = New System.Windows.Forms.RadioButton()
        Me.optmode5 = New System.Windows.Forms.RadioButton()
        Me.optmode2 = New System.Windows.Forms.RadioButton()
        Me.optmode1 = New System.Windows.Forms.RadioButton()
        Me.optfilter5 = New System.Windows.Forms.RadioButton()
        Me.txtocrheight = New System.Windows.Forms.TextBox()
        Me.groupBox8 = New System.Windows.Forms.GroupBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.txtocrwidth = New System.Windows.Forms.TextBox()
        Me.label17 = New System.Windows.Forms.Label()
        Me.txtocrtop = New System.Windows.Forms.TextBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.txtocrleft = New System.Windows.Forms.TextBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.label12 = New System.Windows.Forms.Label()
        Me.chkfullpage = New System.Windows.Forms.CheckBox()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.optfilter4 = New System.Windows.Forms.RadioButton()
        Me.optfilter3 = New System.Windows.Forms.RadioButton()
        Me.optfilter2 = New System.Windows.Forms.RadioButton()
        Me.optfilter1 = New System.Windows.Forms.RadioButton()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.gammaButton = New System.Windows.Forms.Button()
        Me.gamma = New System.Windows.Forms.NumericUpDown()
        Me.label37 = New System.Windows.Forms.Label()
        Me.hueButton = New System.Windows.Forms.Button()
        Me.hue = New System.Windows.Forms.NumericUpDown()
        Me.label36 = New System.Windows.Forms.Label()
        Me.saturation = New System.Windows.Forms.NumericUpDown()
        Me.label35 = New System.Windows.Forms.Label()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.contrastButton = New System.Windows.Forms.Button()
        Me.contrast = New System.Windows.Forms.NumericUpDown()
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.groupBox7 = New System.Windows.Forms.GroupBox()
        Me.optlang7 = New System.Windows.Forms.RadioButton()
        Me.optlang6 = New System.Windows.Forms.RadioButton()
        Me.optlang5 = New System.Windows.Forms.RadioButton()
        Me.optlang4 = New System.Windows.Forms.RadioButton()
        Me.optlang3 = New System.Windows.Forms.RadioButton()
        Me.optlang2 = New System.Windows.Forms.RadioButton()
        Me.textBox1 = New System.Windows.Forms.TextBox()
        Me.label20 = New System.Windows.Forms.Label()
        Me.groupBox9 = New System.Windows.Forms.GroupBox()
        Me.tiffCompressionComboBox = New System.Windows.Forms.ComboBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.checkBox1 = New System.Windows.Forms.CheckBox()
        Me.button1 = New System.Windows.Forms.Button()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.saturationButton = New System.Windows.Forms.Button()
        Me.enableFeeder = New System.Windows.Forms.CheckBox()
        Me.clearImage = New System.Windows.Forms.CheckBox()
        Me.scanButton = New System.Windows.Forms.Button()
        Me.showTWAIN = New System.Windows.Forms.CheckBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.enableDuplex = New System.Windows.Forms.CheckBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.captureHeight = New System.Windows.Forms.NumericUpDown()
        Me.label6 = New System.Windows.Forms.Label()
        Me.captureWidth = New System.Windows.Forms.NumericUpDown()
        Me.captureTop = New System.Windows.Forms.NumericUpDown()
        Me.captureLeft = New System.Windows.Forms.NumericUpDown()
        Me.label3 = New System.Windows.Forms.Label()
        Me.captureAreaCheckBox = New System.Windows.Forms.CheckBox()
        Me.trackBar1 = New System.Windows.Forms.TrackBar()
        Me.label38 = New System.Windows.Forms.Label()
        Me.dPIComboBox = New System.Windows.Forms.ComboBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.pixelTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.label34 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.imageSourceComboBox = New System.Windows.Forms.ComboBox()
        Me.brightnessButton = New System.Windows.Forms.Button()
        Me.fontDialog1 = New System.Windows.Forms.FontDialog()
        Me.brightness = New System.Windows.Forms.NumericUpDown()
        Me.label33 = New System.Windows.Forms.Label()
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.hqNoRadioButton = New System.Windows.Forms.RadioButton()
        Me.hqYesRadioButton = New System.Windows.Forms.RadioButton()
        Me.deleteButton = New System.Windows.Forms.Button()
        Me.updateButton = New System.Windows.Forms.Button()
        Me.TwainRadioButton = New System.Windows.Forms.RadioButton()
        Me.label14 = New System.Windows.Forms.Label()
        Me.manualRadioButton = New System.Windows.Forms.RadioButton()
        Me.goToPageButton = New System.Windows.Forms.Button()
        Me.pageNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.label13 = New System.Windows.Forms.Label()
        Me.totalPageLabel = New System.Windows.Forms.Label()
        Me.topLocation = New System.Windows.Forms.NumericUpDown()
        Me.label11 = New System.Windows.Forms.Label()
        Me.leftLocation = New System.Windows.Forms.NumericUpDown()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.userDefineNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.label8 = New System.Windows.Forms.Label()
        Me.ratioButton = New System.Windows.Forms.Button()
        Me.fitButton = New System.Windows.Forms.Button()
        Me.zoom200Button = New System.Windows.Forms.Button()
        Me.zoom150Button = New System.Windows.Forms.Button()
        Me.zoom100Button = New System.Windows.Forms.Button()
        Me.zoom75Button = New System.Windows.Forms.Button()
        Me.zoom50Button = New System.Windows.Forms.Button()
        Me.zoom33Button = New System.Windows.Forms.Button()
        Me.zoom25Button = New System.Windows.Forms.Button()
        Me.rotate270Button = New System.Windows.Forms.Button()
        Me.rotate180Button = New System.Windows.Forms.Button()
        Me.rotate90Button = New System.Windows.Forms.Button()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.AxScanner1 = New AxSCANNERLib.AxScanner()
        Me.groupBox4.SuspendLayout()
        Me.groupBox8.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        CType(Me.gamma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.saturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox7.SuspendLayout()
        Me.groupBox9.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        CType(Me.captureHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.captureWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.captureTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.captureLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.brightness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox6.SuspendLayout()
        CType(Me.pageNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leftLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.userDefineNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        CType(Me.AxScanner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'optlang1
        '
        Me.optlang1.Checked = True
        Me.optlang1.Location = New System.Drawing.Point(10, 22)
        Me.optlang1.Name = "optlang1"
        Me.optlang1.Size = New System.Drawing.Size(80, 15)
        Me.optlang1.TabIndex = 0
        Me.optlang1.TabStop = True
        Me.optlang1.Text = "English"
        '
        'optmode4
        '
        Me.optmode4.AutoSize = True
        Me.optmode4.Location = New System.Drawing.Point(14, 91)
        Me.optmode4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.optmode4.Name = "optmode4"
        Me.optmode4.Size = New System.Drawing.Size(103, 11)
        Me.optmode4.TabIndex = 3
        Me.optmode4.TabStop = True
        Me.optmode4.Text = "Clear Text Background "
        Me.optmode4.UseVisualStyleBackColor = True
        '
        'optmode3
        '
        Me.optmode3.AutoSize = True
        Me.optmode3.Location = New System.Drawing.Point(14, 66)
        Me.optmode3.Name = "optmode3"
        Me.optmode3.Size = New System.Drawing.Size(51, 11)
        Me.optmode3.TabIndex = 2
        Me.optmode3.Text = "Excellent"
        Me.optmode3.UseVisualStyleBackColor = True
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.optmode6)
        Me.groupBox4.Controls.Add(Me.optmode5)
        Me.groupBox4.Controls.Add(Me.optmode4)
        Me.groupBox4.Controls.Add(Me.optmode3)
        Me.groupBox4.Controls.Add(Me.optmode2)
        Me.groupBox4.Controls.Add(Me.optmode1)
        Me.groupBox4.Location = New System.Drawing.Point(10, 12)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(314, 161)
        Me.groupBox4.TabIndex = 0
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Regcognize Mode"
        '
        'optmode6
        '
        Me.optmode6.AutoSize = True
        Me.optmode6.Location = New System.Drawing.Point(13, 143)
        Me.optmode6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.optmode6.Name = "optmode6"
        Me.optmode6.Size = New System.Drawing.Size(59, 11)
        Me.optmode6.TabIndex = 5
        Me.optmode6.TabStop = True
        Me.optmode6.Text = "Clear Noise"
        Me.optmode6.UseVisualStyleBackColor = True
        '
        'optmode5
        '
        Me.optmode5.AutoSize = True
        Me.optmode5.Location = New System.Drawing.Point(15, 118)
        Me.optmode5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.optmode5.Name = "optmode5"
        Me.optmode5.Size = New System.Drawing.Size(195, 11)
        Me.optmode5.TabIndex = 4
        Me.optmode5.TabStop = True
        Me.optmode5.Text = "Clear Text Background Plus enhance brightness"
        Me.optmode5.UseVisualStyleBackColor = True
        '
        'optmode2
        '
        Me.optmode2.AutoSize = True
        Me.optmode2.Checked = True
        Me.optmode2.Location = New System.Drawing.Point(15, 41)
        Me.optmode2.Name = "optmode2"
        Me.optmode2.Size = New System.Drawing.Size(39, 11)
        Me.optmode2.TabIndex = 1
        Me.optmode2.TabStop = True
        Me.optmode2.Text = "Normal"
        Me.optmode2.UseVisualStyleBackColor = True
        '
        'optmode1
        '
        Me.optmode1.AutoSize = True
        Me.optmode1.Location = New System.Drawing.Point(15, 19)
        Me.optmode1.Name = "optmode1"
        Me.optmode1.Size = New System.Drawing.Size(31, 11)
        Me.optmode1.TabIndex = 0
        Me.optmode1.Text = "Fast"
        Me.optmode1.UseVisualStyleBackColor = True
        '
        'optfilter5
        '
        Me.optfilter5.AutoSize = True
        Me.optfilter5.Location = New System.Drawing.Point(11, 121)
        Me.optfilter5.Name = "optfilter5"
        Me.optfilter5.Size = New System.Drawing.Size(215, 11)
        Me.optfilter5.TabIndex = 4
        Me.optfilter5.Text = "Regcognize numberic , uppercase and lowercase only"
        Me.optfilter5.UseVisualStyleBackColor = True
        '
        'txtocrheight
        '
        Me.txtocrheight.Enabled = False
        Me.txtocrheight.Location = New System.Drawing.Point(300, 43)
        Me.txtocrheight.Name = "txtocrheight"
        Me.txtocrheight.Size = New System.Drawing.Size(34, 21)
        Me.txtocrheight.TabIndex = 9
        Me.txtocrheight.Text = "100"
        '
        'groupBox8
        '
        Me.groupBox8.Controls.Add(Me.txtocrheight)
        Me.groupBox8.Controls.Add(Me.label18)
        Me.groupBox8.Controls.Add(Me.txtocrwidth)
        Me.groupBox8.Controls.Add(Me.label17)
        Me.groupBox8.Controls.Add(Me.txtocrtop)
        Me.groupBox8.Controls.Add(Me.label16)
        Me.groupBox8.Controls.Add(Me.txtocrleft)
        Me.groupBox8.Controls.Add(Me.label15)
        Me.groupBox8.Controls.Add(Me.label12)
        Me.groupBox8.Controls.Add(Me.chkfullpage)
        Me.groupBox8.Location = New System.Drawing.Point(927, 325)
        Me.groupBox8.Name = "groupBox8"
        Me.groupBox8.Size = New System.Drawing.Size(341, 67)
        Me.groupBox8.TabIndex = 106
        Me.groupBox8.TabStop = False
        Me.groupBox8.Text = "Zone"
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Location = New System.Drawing.Point(258, 47)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(41, 12)
        Me.label18.TabIndex = 8
        Me.label18.Text = "height"
        '
        'txtocrwidth
        '
        Me.txtocrwidth.Enabled = False
        Me.txtocrwidth.Location = New System.Drawing.Point(218, 43)
        Me.txtocrwidth.Name = "txtocrwidth"
        Me.txtocrwidth.Size = New System.Drawing.Size(34, 21)
        Me.txtocrwidth.TabIndex = 7
        Me.txtocrwidth.Text = "100"
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Location = New System.Drawing.Point(180, 47)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(35, 12)
        Me.label17.TabIndex = 6
        Me.label17.Text = "width"
        '
        'txtocrtop
        '
        Me.txtocrtop.Enabled = False
        Me.txtocrtop.Location = New System.Drawing.Point(129, 44)
        Me.txtocrtop.Name = "txtocrtop"
        Me.txtocrtop.Size = New System.Drawing.Size(34, 21)
        Me.txtocrtop.TabIndex = 5
        Me.txtocrtop.Text = "0"
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Location = New System.Drawing.Point(97, 46)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(23, 12)
        Me.label16.TabIndex = 4
        Me.label16.Text = "top"
        '
        'txtocrleft
        '
        Me.txtocrleft.Enabled = False
        Me.txtocrleft.Location = New System.Drawing.Point(43, 44)
        Me.txtocrleft.Name = "txtocrleft"
        Me.txtocrleft.Size = New System.Drawing.Size(34, 21)
        Me.txtocrleft.TabIndex = 3
        Me.txtocrleft.Text = "0"
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Location = New System.Drawing.Point(10, 46)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(29, 12)
        Me.label15.TabIndex = 2
        Me.label15.Text = "left"
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.ForeColor = System.Drawing.Color.Red
        Me.label12.Location = New System.Drawing.Point(97, 17)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(287, 12)
        Me.label12.TabIndex = 1
        Me.label12.Text = "uncheck this button recognize for specific zone"
        '
        'chkfullpage
        '
        Me.chkfullpage.AutoSize = True
        Me.chkfullpage.Checked = True
        Me.chkfullpage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkfullpage.Location = New System.Drawing.Point(8, 18)
        Me.chkfullpage.Name = "chkfullpage"
        Me.chkfullpage.Size = New System.Drawing.Size(52, 11)
        Me.chkfullpage.TabIndex = 0
        Me.chkfullpage.Text = "Full Page"
        Me.chkfullpage.UseVisualStyleBackColor = True
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.optfilter5)
        Me.groupBox5.Controls.Add(Me.optfilter4)
        Me.groupBox5.Controls.Add(Me.optfilter3)
        Me.groupBox5.Controls.Add(Me.optfilter2)
        Me.groupBox5.Controls.Add(Me.optfilter1)
        Me.groupBox5.Location = New System.Drawing.Point(330, 24)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(374, 151)
        Me.groupBox5.TabIndex = 1
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Character Filter"
        '
        'optfilter4
        '
        Me.optfilter4.AutoSize = True
        Me.optfilter4.Location = New System.Drawing.Point(11, 96)
        Me.optfilter4.Name = "optfilter4"
        Me.optfilter4.Size = New System.Drawing.Size(115, 11)
        Me.optfilter4.TabIndex = 3
        Me.optfilter4.Text = "Regcognize lowercase only"
        Me.optfilter4.UseVisualStyleBackColor = True
        '
        'optfilter3
        '
        Me.optfilter3.AutoSize = True
        Me.optfilter3.Location = New System.Drawing.Point(12, 70)
        Me.optfilter3.Name = "optfilter3"
        Me.optfilter3.Size = New System.Drawing.Size(115, 11)
        Me.optfilter3.TabIndex = 2
        Me.optfilter3.Text = "Regcognize uppercase only"
        Me.optfilter3.UseVisualStyleBackColor = True
        '
        'optfilter2
        '
        Me.optfilter2.AutoSize = True
        Me.optfilter2.Location = New System.Drawing.Point(11, 44)
        Me.optfilter2.Name = "optfilter2"
        Me.optfilter2.Size = New System.Drawing.Size(107, 11)
        Me.optfilter2.TabIndex = 1
        Me.optfilter2.Text = "Regcognize numeric only"
        Me.optfilter2.UseVisualStyleBackColor = True
        '
        'optfilter1
        '
        Me.optfilter1.AutoSize = True
        Me.optfilter1.Checked = True
        Me.optfilter1.Location = New System.Drawing.Point(11, 19)
        Me.optfilter1.Name = "optfilter1"
        Me.optfilter1.Size = New System.Drawing.Size(51, 11)
        Me.optfilter1.TabIndex = 0
        Me.optfilter1.TabStop = True
        Me.optfilter1.Text = "No Filter"
        Me.optfilter1.UseVisualStyleBackColor = True
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.groupBox5)
        Me.groupBox3.Controls.Add(Me.groupBox4)
        Me.groupBox3.Location = New System.Drawing.Point(584, 1)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(658, 181)
        Me.groupBox3.TabIndex = 105
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "OCR"
        '
        'gammaButton
        '
        Me.gammaButton.Location = New System.Drawing.Point(818, 472)
        Me.gammaButton.Name = "gammaButton"
        Me.gammaButton.Size = New System.Drawing.Size(32, 21)
        Me.gammaButton.TabIndex = 104
        Me.gammaButton.Text = "Set"
        Me.gammaButton.UseVisualStyleBackColor = True
        '
        'gamma
        '
        Me.gamma.DecimalPlaces = 2
        Me.gamma.Location = New System.Drawing.Point(756, 473)
        Me.gamma.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.gamma.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.gamma.Name = "gamma"
        Me.gamma.Size = New System.Drawing.Size(56, 21)
        Me.gamma.TabIndex = 103
        Me.gamma.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'label37
        '
        Me.label37.AutoSize = True
        Me.label37.Location = New System.Drawing.Point(593, 476)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(161, 12)
        Me.label37.TabIndex = 102
        Me.label37.Text = "Gamma Value From 0.1 - 4.0"
        '
        'hueButton
        '
        Me.hueButton.Location = New System.Drawing.Point(818, 444)
        Me.hueButton.Name = "hueButton"
        Me.hueButton.Size = New System.Drawing.Size(32, 21)
        Me.hueButton.TabIndex = 101
        Me.hueButton.Text = "Set"
        Me.hueButton.UseVisualStyleBackColor = True
        '
        'hue
        '
        Me.hue.DecimalPlaces = 2
        Me.hue.Location = New System.Drawing.Point(756, 448)
        Me.hue.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.hue.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.hue.Name = "hue"
        Me.hue.Size = New System.Drawing.Size(56, 21)
        Me.hue.TabIndex = 100
        '
        'label36
        '
        Me.label36.AutoSize = True
        Me.label36.Location = New System.Drawing.Point(593, 448)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(155, 12)
        Me.label36.TabIndex = 99
        Me.label36.Text = "Hue Value From -180 - 180"
        '
        'saturation
        '
        Me.saturation.DecimalPlaces = 2
        Me.saturation.Location = New System.Drawing.Point(756, 420)
        Me.saturation.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.saturation.Name = "saturation"
        Me.saturation.Size = New System.Drawing.Size(56, 21)
        Me.saturation.TabIndex = 97
        Me.saturation.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'label35
        '
        Me.label35.AutoSize = True
        Me.label35.Location = New System.Drawing.Point(593, 423)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(191, 12)
        Me.label35.TabIndex = 96
        Me.label35.Text = "Saturation Value From 0.0 - 3.0"
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "All Files (*.*)|*.*|JPEG (*.jpg)|*.jpg|Bitmap (*.bmp)|*.bmp|TIF (*.tif)|*.tif|Gif " & _
            "(*.gif)|*.gif |PNG (*.png)|*.png|Icon (*.ico)|*.ico"
        '
        'contrastButton
        '
        Me.contrastButton.Location = New System.Drawing.Point(818, 391)
        Me.contrastButton.Name = "contrastButton"
        Me.contrastButton.Size = New System.Drawing.Size(32, 21)
        Me.contrastButton.TabIndex = 95
        Me.contrastButton.Text = "Set"
        Me.contrastButton.UseVisualStyleBackColor = True
        '
        'contrast
        '
        Me.contrast.DecimalPlaces = 2
        Me.contrast.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.contrast.Location = New System.Drawing.Point(756, 393)
        Me.contrast.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.contrast.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.contrast.Name = "contrast"
        Me.contrast.Size = New System.Drawing.Size(56, 21)
        Me.contrast.TabIndex = 94
        Me.contrast.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(1031, 483)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(173, 32)
        Me.progressBar1.TabIndex = 114
        '
        'groupBox7
        '
        Me.groupBox7.Controls.Add(Me.optlang7)
        Me.groupBox7.Controls.Add(Me.optlang6)
        Me.groupBox7.Controls.Add(Me.optlang5)
        Me.groupBox7.Controls.Add(Me.optlang4)
        Me.groupBox7.Controls.Add(Me.optlang3)
        Me.groupBox7.Controls.Add(Me.optlang2)
        Me.groupBox7.Controls.Add(Me.optlang1)
        Me.groupBox7.Location = New System.Drawing.Point(583, 187)
        Me.groupBox7.Name = "groupBox7"
        Me.groupBox7.Size = New System.Drawing.Size(717, 119)
        Me.groupBox7.TabIndex = 115
        Me.groupBox7.TabStop = False
        Me.groupBox7.Text = "Language"
        '
        'optlang7
        '
        Me.optlang7.ForeColor = System.Drawing.Color.Black
        Me.optlang7.Location = New System.Drawing.Point(95, 59)
        Me.optlang7.Name = "optlang7"
        Me.optlang7.Size = New System.Drawing.Size(96, 22)
        Me.optlang7.TabIndex = 6
        Me.optlang7.Text = "Spanish"
        '
        'optlang6
        '
        Me.optlang6.Location = New System.Drawing.Point(95, 37)
        Me.optlang6.Name = "optlang6"
        Me.optlang6.Size = New System.Drawing.Size(96, 22)
        Me.optlang6.TabIndex = 5
        Me.optlang6.Text = "Portuguese"
        '
        'optlang5
        '
        Me.optlang5.Location = New System.Drawing.Point(95, 19)
        Me.optlang5.Name = "optlang5"
        Me.optlang5.Size = New System.Drawing.Size(104, 15)
        Me.optlang5.TabIndex = 4
        Me.optlang5.Text = "Dutch"
        '
        'optlang4
        '
        Me.optlang4.Location = New System.Drawing.Point(10, 87)
        Me.optlang4.Name = "optlang4"
        Me.optlang4.Size = New System.Drawing.Size(88, 15)
        Me.optlang4.TabIndex = 3
        Me.optlang4.Text = "Italian"
        '
        'optlang3
        '
        Me.optlang3.Location = New System.Drawing.Point(10, 66)
        Me.optlang3.Name = "optlang3"
        Me.optlang3.Size = New System.Drawing.Size(80, 15)
        Me.optlang3.TabIndex = 2
        Me.optlang3.Text = "Fraktur"
        '
        'optlang2
        '
        Me.optlang2.Location = New System.Drawing.Point(10, 44)
        Me.optlang2.Name = "optlang2"
        Me.optlang2.Size = New System.Drawing.Size(72, 15)
        Me.optlang2.TabIndex = 1
        Me.optlang2.Text = "German"
        '
        'textBox1
        '
        Me.textBox1.Location = New System.Drawing.Point(662, 347)
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New System.Drawing.Size(74, 21)
        Me.textBox1.TabIndex = 112
        Me.textBox1.Text = "80"
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.Location = New System.Drawing.Point(587, 351)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(89, 12)
        Me.label20.TabIndex = 111
        Me.label20.Text = "Quality(0-100)"
        '
        'groupBox9
        '
        Me.groupBox9.Controls.Add(Me.tiffCompressionComboBox)
        Me.groupBox9.Controls.Add(Me.label19)
        Me.groupBox9.Location = New System.Drawing.Point(939, 428)
        Me.groupBox9.Name = "groupBox9"
        Me.groupBox9.Size = New System.Drawing.Size(266, 55)
        Me.groupBox9.TabIndex = 107
        Me.groupBox9.TabStop = False
        Me.groupBox9.Text = "Compression Type"
        '
        'tiffCompressionComboBox
        '
        Me.tiffCompressionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tiffCompressionComboBox.FormattingEnabled = True
        Me.tiffCompressionComboBox.Location = New System.Drawing.Point(110, 17)
        Me.tiffCompressionComboBox.Name = "tiffCompressionComboBox"
        Me.tiffCompressionComboBox.Size = New System.Drawing.Size(149, 20)
        Me.tiffCompressionComboBox.TabIndex = 1
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Location = New System.Drawing.Point(9, 20)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(29, 12)
        Me.label19.TabIndex = 0
        Me.label19.Text = "Type"
        '
        'checkBox1
        '
        Me.checkBox1.AutoSize = True
        Me.checkBox1.Location = New System.Drawing.Point(584, 325)
        Me.checkBox1.Name = "checkBox1"
        Me.checkBox1.Size = New System.Drawing.Size(144, 16)
        Me.checkBox1.TabIndex = 110
        Me.checkBox1.Text = "Use JPEG Compression"
        Me.checkBox1.UseVisualStyleBackColor = True
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(872, 533)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(280, 30)
        Me.button1.TabIndex = 108
        Me.button1.Text = "OCR to searchable PDF/A file"
        Me.button1.UseVisualStyleBackColor = True
        '
        'saturationButton
        '
        Me.saturationButton.Location = New System.Drawing.Point(818, 417)
        Me.saturationButton.Name = "saturationButton"
        Me.saturationButton.Size = New System.Drawing.Size(32, 21)
        Me.saturationButton.TabIndex = 98
        Me.saturationButton.Text = "Set"
        Me.saturationButton.UseVisualStyleBackColor = True
        '
        'enableFeeder
        '
        Me.enableFeeder.AutoSize = True
        Me.enableFeeder.Location = New System.Drawing.Point(420, 137)
        Me.enableFeeder.Name = "enableFeeder"
        Me.enableFeeder.Size = New System.Drawing.Size(83, 16)
        Me.enableFeeder.TabIndex = 11
        Me.enableFeeder.Text = "Enable Feeder"
        Me.enableFeeder.UseVisualStyleBackColor = True
        '
        'clearImage
        '
        Me.clearImage.AutoSize = True
        Me.clearImage.Location = New System.Drawing.Point(420, 116)
        Me.clearImage.Name = "clearImage"
        Me.clearImage.Size = New System.Drawing.Size(147, 16)
        Me.clearImage.TabIndex = 10
        Me.clearImage.Text = "Clear Image Buffer After Scan"
        Me.clearImage.UseVisualStyleBackColor = True
        '
        'scanButton
        '
        Me.scanButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scanButton.Location = New System.Drawing.Point(420, 64)
        Me.scanButton.Name = "scanButton"
        Me.scanButton.Size = New System.Drawing.Size(99, 27)
        Me.scanButton.TabIndex = 9
        Me.scanButton.Text = "Scan Image"
        Me.scanButton.UseVisualStyleBackColor = True
        '
        'showTWAIN
        '
        Me.showTWAIN.AutoSize = True
        Me.showTWAIN.Location = New System.Drawing.Point(420, 96)
        Me.showTWAIN.Name = "showTWAIN"
        Me.showTWAIN.Size = New System.Drawing.Size(139, 16)
        Me.showTWAIN.TabIndex = 8
        Me.showTWAIN.Text = "Show TWAIN user interface"
        Me.showTWAIN.UseVisualStyleBackColor = True
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(178, 38)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(29, 12)
        Me.label5.TabIndex = 5
        Me.label5.Text = "Width"
        '
        'enableDuplex
        '
        Me.enableDuplex.AutoSize = True
        Me.enableDuplex.Location = New System.Drawing.Point(420, 157)
        Me.enableDuplex.Name = "enableDuplex"
        Me.enableDuplex.Size = New System.Drawing.Size(83, 16)
        Me.enableDuplex.TabIndex = 12
        Me.enableDuplex.Text = "Enable Duplex"
        Me.enableDuplex.UseVisualStyleBackColor = True
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(92, 38)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(20, 12)
        Me.label4.TabIndex = 3
        Me.label4.Text = "Top"
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.label7)
        Me.groupBox2.Controls.Add(Me.captureHeight)
        Me.groupBox2.Controls.Add(Me.label6)
        Me.groupBox2.Controls.Add(Me.captureWidth)
        Me.groupBox2.Controls.Add(Me.label5)
        Me.groupBox2.Controls.Add(Me.captureTop)
        Me.groupBox2.Controls.Add(Me.label4)
        Me.groupBox2.Controls.Add(Me.captureLeft)
        Me.groupBox2.Controls.Add(Me.label3)
        Me.groupBox2.Controls.Add(Me.captureAreaCheckBox)
        Me.groupBox2.Location = New System.Drawing.Point(6, 60)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(406, 63)
        Me.groupBox2.TabIndex = 7
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Capture Area"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(369, 38)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(32, 12)
        Me.label7.TabIndex = 9
        Me.label7.Text = "inches"
        '
        'captureHeight
        '
        Me.captureHeight.DecimalPlaces = 2
        Me.captureHeight.Location = New System.Drawing.Point(310, 36)
        Me.captureHeight.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.captureHeight.Name = "captureHeight"
        Me.captureHeight.Size = New System.Drawing.Size(53, 18)
        Me.captureHeight.TabIndex = 8
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(272, 38)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(32, 12)
        Me.label6.TabIndex = 7
        Me.label6.Text = "Height"
        '
        'captureWidth
        '
        Me.captureWidth.DecimalPlaces = 2
        Me.captureWidth.Location = New System.Drawing.Point(213, 36)
        Me.captureWidth.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.captureWidth.Name = "captureWidth"
        Me.captureWidth.Size = New System.Drawing.Size(53, 18)
        Me.captureWidth.TabIndex = 6
        '
        'captureTop
        '
        Me.captureTop.DecimalPlaces = 2
        Me.captureTop.Location = New System.Drawing.Point(119, 36)
        Me.captureTop.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.captureTop.Name = "captureTop"
        Me.captureTop.Size = New System.Drawing.Size(53, 18)
        Me.captureTop.TabIndex = 4
        '
        'captureLeft
        '
        Me.captureLeft.DecimalPlaces = 2
        Me.captureLeft.Location = New System.Drawing.Point(33, 36)
        Me.captureLeft.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.captureLeft.Name = "captureLeft"
        Me.captureLeft.Size = New System.Drawing.Size(53, 18)
        Me.captureLeft.TabIndex = 2
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(6, 38)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(21, 12)
        Me.label3.TabIndex = 1
        Me.label3.Text = "Left"
        '
        'captureAreaCheckBox
        '
        Me.captureAreaCheckBox.AutoSize = True
        Me.captureAreaCheckBox.Checked = True
        Me.captureAreaCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.captureAreaCheckBox.Location = New System.Drawing.Point(6, 16)
        Me.captureAreaCheckBox.Name = "captureAreaCheckBox"
        Me.captureAreaCheckBox.Size = New System.Drawing.Size(73, 16)
        Me.captureAreaCheckBox.TabIndex = 0
        Me.captureAreaCheckBox.Text = "Use Default"
        Me.captureAreaCheckBox.UseVisualStyleBackColor = True
        '
        'trackBar1
        '
        Me.trackBar1.Location = New System.Drawing.Point(107, 135)
        Me.trackBar1.Maximum = 360
        Me.trackBar1.Name = "trackBar1"
        Me.trackBar1.Size = New System.Drawing.Size(240, 45)
        Me.trackBar1.TabIndex = 13
        '
        'label38
        '
        Me.label38.AutoSize = True
        Me.label38.Location = New System.Drawing.Point(9, 140)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(71, 12)
        Me.label38.TabIndex = 14
        Me.label38.Text = "Rotate by Angle"
        '
        'dPIComboBox
        '
        Me.dPIComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dPIComboBox.FormattingEnabled = True
        Me.dPIComboBox.Location = New System.Drawing.Point(420, 40)
        Me.dPIComboBox.Name = "dPIComboBox"
        Me.dPIComboBox.Size = New System.Drawing.Size(139, 20)
        Me.dPIComboBox.TabIndex = 6
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(367, 42)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(21, 12)
        Me.label2.TabIndex = 5
        Me.label2.Text = "DPI"
        '
        'pixelTypeComboBox
        '
        Me.pixelTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pixelTypeComboBox.FormattingEnabled = True
        Me.pixelTypeComboBox.Location = New System.Drawing.Point(420, 16)
        Me.pixelTypeComboBox.Name = "pixelTypeComboBox"
        Me.pixelTypeComboBox.Size = New System.Drawing.Size(139, 20)
        Me.pixelTypeComboBox.TabIndex = 4
        '
        'label34
        '
        Me.label34.AutoSize = True
        Me.label34.Location = New System.Drawing.Point(593, 396)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(179, 12)
        Me.label34.TabIndex = 93
        Me.label34.Text = "Contrast Value From 0.1 - 4.0"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(367, 19)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(47, 12)
        Me.label1.TabIndex = 3
        Me.label1.Text = "Pixel Type"
        '
        'imageSourceComboBox
        '
        Me.imageSourceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.imageSourceComboBox.FormattingEnabled = True
        Me.imageSourceComboBox.Location = New System.Drawing.Point(94, 16)
        Me.imageSourceComboBox.Name = "imageSourceComboBox"
        Me.imageSourceComboBox.Size = New System.Drawing.Size(229, 20)
        Me.imageSourceComboBox.TabIndex = 2
        '
        'brightnessButton
        '
        Me.brightnessButton.Location = New System.Drawing.Point(818, 364)
        Me.brightnessButton.Name = "brightnessButton"
        Me.brightnessButton.Size = New System.Drawing.Size(32, 21)
        Me.brightnessButton.TabIndex = 92
        Me.brightnessButton.Text = "Set"
        Me.brightnessButton.UseVisualStyleBackColor = True
        '
        'fontDialog1
        '
        Me.fontDialog1.Color = System.Drawing.SystemColors.ControlText
        '
        'brightness
        '
        Me.brightness.DecimalPlaces = 2
        Me.brightness.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.brightness.Location = New System.Drawing.Point(756, 367)
        Me.brightness.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.brightness.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.brightness.Name = "brightness"
        Me.brightness.Size = New System.Drawing.Size(56, 21)
        Me.brightness.TabIndex = 91
        '
        'label33
        '
        Me.label33.AutoSize = True
        Me.label33.Location = New System.Drawing.Point(593, 368)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(197, 12)
        Me.label33.TabIndex = 90
        Me.label33.Text = "Brightness Value From -1.0 - 1.0"
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.hqNoRadioButton)
        Me.groupBox6.Controls.Add(Me.hqYesRadioButton)
        Me.groupBox6.Location = New System.Drawing.Point(461, 575)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(106, 33)
        Me.groupBox6.TabIndex = 89
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "High Quality"
        '
        'hqNoRadioButton
        '
        Me.hqNoRadioButton.AutoSize = True
        Me.hqNoRadioButton.Location = New System.Drawing.Point(55, 18)
        Me.hqNoRadioButton.Name = "hqNoRadioButton"
        Me.hqNoRadioButton.Size = New System.Drawing.Size(23, 11)
        Me.hqNoRadioButton.TabIndex = 1
        Me.hqNoRadioButton.Text = "No"
        Me.hqNoRadioButton.UseVisualStyleBackColor = True
        '
        'hqYesRadioButton
        '
        Me.hqYesRadioButton.AutoSize = True
        Me.hqYesRadioButton.Checked = True
        Me.hqYesRadioButton.Location = New System.Drawing.Point(6, 18)
        Me.hqYesRadioButton.Name = "hqYesRadioButton"
        Me.hqYesRadioButton.Size = New System.Drawing.Size(27, 11)
        Me.hqYesRadioButton.TabIndex = 0
        Me.hqYesRadioButton.TabStop = True
        Me.hqYesRadioButton.Text = "Yes"
        Me.hqYesRadioButton.UseVisualStyleBackColor = True
        '
        'deleteButton
        '
        Me.deleteButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deleteButton.Location = New System.Drawing.Point(428, 611)
        Me.deleteButton.Name = "deleteButton"
        Me.deleteButton.Size = New System.Drawing.Size(150, 27)
        Me.deleteButton.TabIndex = 88
        Me.deleteButton.Text = "Delete Current Page"
        Me.deleteButton.UseVisualStyleBackColor = True
        '
        'updateButton
        '
        Me.updateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateButton.Location = New System.Drawing.Point(109, 611)
        Me.updateButton.Name = "updateButton"
        Me.updateButton.Size = New System.Drawing.Size(246, 27)
        Me.updateButton.TabIndex = 87
        Me.updateButton.Text = "Update Current Change to Image Buffer"
        Me.updateButton.UseVisualStyleBackColor = True
        '
        'TwainRadioButton
        '
        Me.TwainRadioButton.AutoSize = True
        Me.TwainRadioButton.Location = New System.Drawing.Point(6, 40)
        Me.TwainRadioButton.Name = "TwainRadioButton"
        Me.TwainRadioButton.Size = New System.Drawing.Size(124, 16)
        Me.TwainRadioButton.TabIndex = 1
        Me.TwainRadioButton.Text = "Show All TWAIN Source"
        Me.TwainRadioButton.UseVisualStyleBackColor = True
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(106, 576)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(333, 32)
        Me.label14.TabIndex = 86
        Me.label14.Text = "Any change only valid on current view, you need press this button to update image " & _
            "buffer when you have multipage image buffer"
        '
        'manualRadioButton
        '
        Me.manualRadioButton.AutoSize = True
        Me.manualRadioButton.Checked = True
        Me.manualRadioButton.Location = New System.Drawing.Point(6, 18)
        Me.manualRadioButton.Name = "manualRadioButton"
        Me.manualRadioButton.Size = New System.Drawing.Size(82, 16)
        Me.manualRadioButton.TabIndex = 0
        Me.manualRadioButton.TabStop = True
        Me.manualRadioButton.Text = "Manual Select"
        Me.manualRadioButton.UseVisualStyleBackColor = True
        '
        'goToPageButton
        '
        Me.goToPageButton.Location = New System.Drawing.Point(500, 553)
        Me.goToPageButton.Name = "goToPageButton"
        Me.goToPageButton.Size = New System.Drawing.Size(75, 21)
        Me.goToPageButton.TabIndex = 85
        Me.goToPageButton.Text = "Go"
        Me.goToPageButton.UseVisualStyleBackColor = True
        '
        'pageNumericUpDown
        '
        Me.pageNumericUpDown.Location = New System.Drawing.Point(445, 556)
        Me.pageNumericUpDown.Name = "pageNumericUpDown"
        Me.pageNumericUpDown.Size = New System.Drawing.Size(49, 21)
        Me.pageNumericUpDown.TabIndex = 84
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Location = New System.Drawing.Point(390, 557)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(47, 12)
        Me.label13.TabIndex = 83
        Me.label13.Text = "Page No"
        '
        'totalPageLabel
        '
        Me.totalPageLabel.AutoSize = True
        Me.totalPageLabel.Location = New System.Drawing.Point(106, 558)
        Me.totalPageLabel.Name = "totalPageLabel"
        Me.totalPageLabel.Size = New System.Drawing.Size(71, 12)
        Me.totalPageLabel.TabIndex = 82
        Me.totalPageLabel.Tag = "Total Pages: {0}/{1}"
        Me.totalPageLabel.Text = "Total Pages"
        '
        'topLocation
        '
        Me.topLocation.DecimalPlaces = 2
        Me.topLocation.Location = New System.Drawing.Point(47, 580)
        Me.topLocation.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.topLocation.Name = "topLocation"
        Me.topLocation.Size = New System.Drawing.Size(53, 21)
        Me.topLocation.TabIndex = 81
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(13, 582)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(23, 12)
        Me.label11.TabIndex = 80
        Me.label11.Text = "Top"
        '
        'leftLocation
        '
        Me.leftLocation.DecimalPlaces = 2
        Me.leftLocation.Location = New System.Drawing.Point(47, 556)
        Me.leftLocation.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.leftLocation.Name = "leftLocation"
        Me.leftLocation.Size = New System.Drawing.Size(53, 21)
        Me.leftLocation.TabIndex = 79
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(13, 558)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(29, 12)
        Me.label10.TabIndex = 78
        Me.label10.Text = "Left"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(77, 534)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(11, 12)
        Me.label9.TabIndex = 77
        Me.label9.Text = "%"
        '
        'userDefineNumericUpDown
        '
        Me.userDefineNumericUpDown.DecimalPlaces = 2
        Me.userDefineNumericUpDown.Location = New System.Drawing.Point(14, 532)
        Me.userDefineNumericUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.userDefineNumericUpDown.Name = "userDefineNumericUpDown"
        Me.userDefineNumericUpDown.Size = New System.Drawing.Size(57, 21)
        Me.userDefineNumericUpDown.TabIndex = 76
        Me.userDefineNumericUpDown.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(8, 517)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(71, 12)
        Me.label8.TabIndex = 75
        Me.label8.Text = "User Define"
        '
        'ratioButton
        '
        Me.ratioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ratioButton.Location = New System.Drawing.Point(8, 493)
        Me.ratioButton.Name = "ratioButton"
        Me.ratioButton.Size = New System.Drawing.Size(85, 21)
        Me.ratioButton.TabIndex = 74
        Me.ratioButton.Text = "Aspect Ratio"
        Me.ratioButton.UseVisualStyleBackColor = True
        '
        'fitButton
        '
        Me.fitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fitButton.Location = New System.Drawing.Point(8, 466)
        Me.fitButton.Name = "fitButton"
        Me.fitButton.Size = New System.Drawing.Size(85, 21)
        Me.fitButton.TabIndex = 73
        Me.fitButton.Text = "Fit to Window"
        Me.fitButton.UseVisualStyleBackColor = True
        '
        'zoom200Button
        '
        Me.zoom200Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoom200Button.Location = New System.Drawing.Point(8, 439)
        Me.zoom200Button.Name = "zoom200Button"
        Me.zoom200Button.Size = New System.Drawing.Size(85, 21)
        Me.zoom200Button.TabIndex = 72
        Me.zoom200Button.Text = "200% of Original"
        Me.zoom200Button.UseVisualStyleBackColor = True
        '
        'zoom150Button
        '
        Me.zoom150Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoom150Button.Location = New System.Drawing.Point(8, 413)
        Me.zoom150Button.Name = "zoom150Button"
        Me.zoom150Button.Size = New System.Drawing.Size(85, 21)
        Me.zoom150Button.TabIndex = 71
        Me.zoom150Button.Text = "150% of Original"
        Me.zoom150Button.UseVisualStyleBackColor = True
        '
        'zoom100Button
        '
        Me.zoom100Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoom100Button.Location = New System.Drawing.Point(8, 386)
        Me.zoom100Button.Name = "zoom100Button"
        Me.zoom100Button.Size = New System.Drawing.Size(85, 21)
        Me.zoom100Button.TabIndex = 70
        Me.zoom100Button.Text = "100% of Original"
        Me.zoom100Button.UseVisualStyleBackColor = True
        '
        'zoom75Button
        '
        Me.zoom75Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoom75Button.Location = New System.Drawing.Point(8, 359)
        Me.zoom75Button.Name = "zoom75Button"
        Me.zoom75Button.Size = New System.Drawing.Size(85, 21)
        Me.zoom75Button.TabIndex = 69
        Me.zoom75Button.Text = "75% of Original"
        Me.zoom75Button.UseVisualStyleBackColor = True
        '
        'zoom50Button
        '
        Me.zoom50Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoom50Button.Location = New System.Drawing.Point(8, 332)
        Me.zoom50Button.Name = "zoom50Button"
        Me.zoom50Button.Size = New System.Drawing.Size(85, 21)
        Me.zoom50Button.TabIndex = 68
        Me.zoom50Button.Text = "50% of Original"
        Me.zoom50Button.UseVisualStyleBackColor = True
        '
        'zoom33Button
        '
        Me.zoom33Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoom33Button.Location = New System.Drawing.Point(8, 306)
        Me.zoom33Button.Name = "zoom33Button"
        Me.zoom33Button.Size = New System.Drawing.Size(85, 21)
        Me.zoom33Button.TabIndex = 67
        Me.zoom33Button.Text = "33% of Original"
        Me.zoom33Button.UseVisualStyleBackColor = True
        '
        'zoom25Button
        '
        Me.zoom25Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoom25Button.Location = New System.Drawing.Point(8, 279)
        Me.zoom25Button.Name = "zoom25Button"
        Me.zoom25Button.Size = New System.Drawing.Size(85, 21)
        Me.zoom25Button.TabIndex = 66
        Me.zoom25Button.Text = "25% of Original"
        Me.zoom25Button.UseVisualStyleBackColor = True
        '
        'rotate270Button
        '
        Me.rotate270Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rotate270Button.Location = New System.Drawing.Point(8, 252)
        Me.rotate270Button.Name = "rotate270Button"
        Me.rotate270Button.Size = New System.Drawing.Size(85, 21)
        Me.rotate270Button.TabIndex = 65
        Me.rotate270Button.Text = "Rotate 270"
        Me.rotate270Button.UseVisualStyleBackColor = True
        '
        'rotate180Button
        '
        Me.rotate180Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rotate180Button.Location = New System.Drawing.Point(8, 225)
        Me.rotate180Button.Name = "rotate180Button"
        Me.rotate180Button.Size = New System.Drawing.Size(85, 21)
        Me.rotate180Button.TabIndex = 64
        Me.rotate180Button.Text = "Rotate 180"
        Me.rotate180Button.UseVisualStyleBackColor = True
        '
        'rotate90Button
        '
        Me.rotate90Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rotate90Button.Location = New System.Drawing.Point(8, 198)
        Me.rotate90Button.Name = "rotate90Button"
        Me.rotate90Button.Size = New System.Drawing.Size(85, 21)
        Me.rotate90Button.TabIndex = 63
        Me.rotate90Button.Text = "Rotate 90"
        Me.rotate90Button.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label38)
        Me.groupBox1.Controls.Add(Me.trackBar1)
        Me.groupBox1.Controls.Add(Me.enableDuplex)
        Me.groupBox1.Controls.Add(Me.enableFeeder)
        Me.groupBox1.Controls.Add(Me.clearImage)
        Me.groupBox1.Controls.Add(Me.scanButton)
        Me.groupBox1.Controls.Add(Me.showTWAIN)
        Me.groupBox1.Controls.Add(Me.groupBox2)
        Me.groupBox1.Controls.Add(Me.dPIComboBox)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.pixelTypeComboBox)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.imageSourceComboBox)
        Me.groupBox1.Controls.Add(Me.TwainRadioButton)
        Me.groupBox1.Controls.Add(Me.manualRadioButton)
        Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(8, 11)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(570, 182)
        Me.groupBox1.TabIndex = 62
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Image Source "
        '
        'AxScanner1
        '
        Me.AxScanner1.Enabled = True
        Me.AxScanner1.Location = New System.Drawing.Point(108, 209)
        Me.AxScanner1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.AxScanner1.Name = "AxScanner1"
        Me.AxScanner1.OcxState = CType(resources.GetObject("AxScanner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxScanner1.Size = New System.Drawing.Size(459, 339)
        Me.AxScanner1.TabIndex = 116
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 665)
        Me.Controls.Add(Me.AxScanner1)
        Me.Controls.Add(Me.groupBox8)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.gammaButton)
        Me.Controls.Add(Me.gamma)
        Me.Controls.Add(Me.label37)
        Me.Controls.Add(Me.hueButton)
        Me.Controls.Add(Me.hue)
        Me.Controls.Add(Me.label36)
        Me.Controls.Add(Me.saturation)
        Me.Controls.Add(Me.label35)
        Me.Controls.Add(Me.contrastButton)
        Me.Controls.Add(Me.contrast)
        Me.Controls.Add(Me.progressBar1)
        Me.Controls.Add(Me.groupBox7)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.label20)
        Me.Controls.Add(Me.groupBox9)
        Me.Controls.Add(Me.checkBox1)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.saturationButton)
        Me.Controls.Add(Me.label34)
        Me.Controls.Add(Me.brightnessButton)
        Me.Controls.Add(Me.brightness)
        Me.Controls.Add(Me.label33)
        Me.Controls.Add(Me.groupBox6)
        Me.Controls.Add(Me.deleteButton)
        Me.Controls.Add(Me.updateButton)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.goToPageButton)
        Me.Controls.Add(Me.pageNumericUpDown)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.totalPageLabel)
        Me.Controls.Add(Me.topLocation)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.leftLocation)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.userDefineNumericUpDown)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.ratioButton)
        Me.Controls.Add(Me.fitButton)
        Me.Controls.Add(Me.zoom200Button)
        Me.Controls.Add(Me.zoom150Button)
        Me.Controls.Add(Me.zoom100Button)
        Me.Controls.Add(Me.zoom75Button)
        Me.Controls.Add(Me.zoom50Button)
        Me.Controls.Add(Me.zoom33Button)
        Me.Controls.Add(Me.zoom25Button)
        Me.Controls.Add(Me.rotate270Button)
        Me.Controls.Add(Me.rotate180Button)
        Me.Controls.Add(Me.rotate90Button)
        Me.Controls.Add(Me.groupBox1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox8.ResumeLayout(False)
        Me.groupBox8.PerformLayout()
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        CType(Me.gamma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.saturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.contrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox7.ResumeLayout(False)
        Me.groupBox9.ResumeLayout(False)
        Me.groupBox9.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.captureHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.captureWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.captureTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.captureLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.brightness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        CType(Me.pageNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leftLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.userDefineNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.AxScanner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optlang1 As System.Windows.Forms.RadioButton
    Private WithEvents optmode4 As System.Windows.Forms.RadioButton
    Private WithEvents optmode3 As System.Windows.Forms.RadioButton
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents optmode2 As System.Windows.Forms.RadioButton
    Private WithEvents optmode1 As System.Windows.Forms.RadioButton
    Private WithEvents optfilter5 As System.Windows.Forms.RadioButton
    Private WithEvents txtocrheight As System.Windows.Forms.TextBox
    Private WithEvents groupBox8 As System.Windows.Forms.GroupBox
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents txtocrwidth As System.Windows.Forms.TextBox
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents txtocrtop As System.Windows.Forms.TextBox
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents txtocrleft As System.Windows.Forms.TextBox
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents chkfullpage As System.Windows.Forms.CheckBox
    Private WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents optfilter4 As System.Windows.Forms.RadioButton
    Private WithEvents optfilter3 As System.Windows.Forms.RadioButton
    Private WithEvents optfilter2 As System.Windows.Forms.RadioButton
    Private WithEvents optfilter1 As System.Windows.Forms.RadioButton
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents gammaButton As System.Windows.Forms.Button
    Private WithEvents gamma As System.Windows.Forms.NumericUpDown
    Private WithEvents label37 As System.Windows.Forms.Label
    Private WithEvents hueButton As System.Windows.Forms.Button
    Private WithEvents hue As System.Windows.Forms.NumericUpDown
    Private WithEvents label36 As System.Windows.Forms.Label
    Private WithEvents saturation As System.Windows.Forms.NumericUpDown
    Private WithEvents label35 As System.Windows.Forms.Label
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents contrastButton As System.Windows.Forms.Button
    Private WithEvents contrast As System.Windows.Forms.NumericUpDown
    Private WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents groupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents optlang7 As System.Windows.Forms.RadioButton
    Friend WithEvents optlang6 As System.Windows.Forms.RadioButton
    Friend WithEvents optlang5 As System.Windows.Forms.RadioButton
    Friend WithEvents optlang4 As System.Windows.Forms.RadioButton
    Friend WithEvents optlang3 As System.Windows.Forms.RadioButton
    Friend WithEvents optlang2 As System.Windows.Forms.RadioButton
    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents groupBox9 As System.Windows.Forms.GroupBox
    Private WithEvents tiffCompressionComboBox As System.Windows.Forms.ComboBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents checkBox1 As System.Windows.Forms.CheckBox
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private WithEvents saturationButton As System.Windows.Forms.Button
    Private WithEvents enableFeeder As System.Windows.Forms.CheckBox
    Private WithEvents clearImage As System.Windows.Forms.CheckBox
    Private WithEvents scanButton As System.Windows.Forms.Button
    Private WithEvents showTWAIN As System.Windows.Forms.CheckBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents enableDuplex As System.Windows.Forms.CheckBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents captureHeight As System.Windows.Forms.NumericUpDown
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents captureWidth As System.Windows.Forms.NumericUpDown
    Private WithEvents captureTop As System.Windows.Forms.NumericUpDown
    Private WithEvents captureLeft As System.Windows.Forms.NumericUpDown
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents captureAreaCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents trackBar1 As System.Windows.Forms.TrackBar
    Private WithEvents label38 As System.Windows.Forms.Label
    Private WithEvents dPIComboBox As System.Windows.Forms.ComboBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents pixelTypeComboBox As System.Windows.Forms.ComboBox
    Private WithEvents label34 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents imageSourceComboBox As System.Windows.Forms.ComboBox
    Private WithEvents brightnessButton As System.Windows.Forms.Button
    Private WithEvents fontDialog1 As System.Windows.Forms.FontDialog
    Private WithEvents brightness As System.Windows.Forms.NumericUpDown
    Private WithEvents label33 As System.Windows.Forms.Label
    Private WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Private WithEvents hqNoRadioButton As System.Windows.Forms.RadioButton
    Private WithEvents hqYesRadioButton As System.Windows.Forms.RadioButton
    Private WithEvents deleteButton As System.Windows.Forms.Button
    Private WithEvents updateButton As System.Windows.Forms.Button
    Private WithEvents TwainRadioButton As System.Windows.Forms.RadioButton
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents manualRadioButton As System.Windows.Forms.RadioButton
    Private WithEvents goToPageButton As System.Windows.Forms.Button
    Private WithEvents pageNumericUpDown As System.Windows.Forms.NumericUpDown
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents totalPageLabel As System.Windows.Forms.Label
    Private WithEvents topLocation As System.Windows.Forms.NumericUpDown
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents leftLocation As System.Windows.Forms.NumericUpDown
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents userDefineNumericUpDown As System.Windows.Forms.NumericUpDown
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents ratioButton As System.Windows.Forms.Button
    Private WithEvents fitButton As System.Windows.Forms.Button
    Private WithEvents zoom200Button As System.Windows.Forms.Button
    Private WithEvents zoom150Button As System.Windows.Forms.Button
    Private WithEvents zoom100Button As System.Windows.Forms.Button
    Private WithEvents zoom75Button As System.Windows.Forms.Button
    Private WithEvents zoom50Button As System.Windows.Forms.Button
    Private WithEvents zoom33Button As System.Windows.Forms.Button
    Private WithEvents zoom25Button As System.Windows.Forms.Button
    Private WithEvents rotate270Button As System.Windows.Forms.Button
    Private WithEvents rotate180Button As System.Windows.Forms.Button
    Private WithEvents rotate90Button As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents optmode5 As System.Windows.Forms.RadioButton
    Private WithEvents optmode6 As System.Windows.Forms.RadioButton
    Friend WithEvents AxScanner1 As AxSCANNERLib.AxScanner

End Class
