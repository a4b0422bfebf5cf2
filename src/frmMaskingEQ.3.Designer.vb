' Designer code of the masking generators and EQ window: creates, names and places the controls
' declared in frmMaskingEQ.vb, frmMaskingEQ.Designer.vb and frmMaskingEQ.2.Designer.vb.
Partial Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        'the graph reads LineVert(1) to LineVert(41) from its first paint
        ReDim LineVert(41)
    End Sub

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lbl100Hz = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lbl5 = New System.Windows.Forms.Label
        Me.lbl6 = New System.Windows.Forms.Label
        Me.lbl7 = New System.Windows.Forms.Label
        Me.lbl8 = New System.Windows.Forms.Label
        Me.lbl9 = New System.Windows.Forms.Label
        Me.lbl10 = New System.Windows.Forms.Label
        Me.lbl11 = New System.Windows.Forms.Label
        Me.lbl12 = New System.Windows.Forms.Label
        Me.lbl13 = New System.Windows.Forms.Label
        Me.lbl14 = New System.Windows.Forms.Label
        Me.lbl15 = New System.Windows.Forms.Label
        Me.lbl16 = New System.Windows.Forms.Label
        Me.lbl17 = New System.Windows.Forms.Label
        Me.lbl18 = New System.Windows.Forms.Label
        Me.lbl19 = New System.Windows.Forms.Label
        Me.lbl20 = New System.Windows.Forms.Label
        Me.lbl100 = New System.Windows.Forms.Label
        Me.lbl125 = New System.Windows.Forms.Label
        Me.lbl160 = New System.Windows.Forms.Label
        Me.lbl200 = New System.Windows.Forms.Label
        Me.lbl250 = New System.Windows.Forms.Label
        Me.lbl315 = New System.Windows.Forms.Label
        Me.lbl400 = New System.Windows.Forms.Label
        Me.lbl500 = New System.Windows.Forms.Label
        Me.lbl630 = New System.Windows.Forms.Label
        Me.lbl800 = New System.Windows.Forms.Label
        Me.lbl1k = New System.Windows.Forms.Label
        Me.lbl1250 = New System.Windows.Forms.Label
        Me.lbl1600 = New System.Windows.Forms.Label
        Me.lbl2k = New System.Windows.Forms.Label
        Me.lbl2500 = New System.Windows.Forms.Label
        Me.lbl3150 = New System.Windows.Forms.Label
        Me.lbl4k = New System.Windows.Forms.Label
        Me.lbl5k = New System.Windows.Forms.Label
        Me.lbl6300 = New System.Windows.Forms.Label
        Me.lbl8k = New System.Windows.Forms.Label
        Me.lbl10k = New System.Windows.Forms.Label
        Me.Rectangle100Hz = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape18 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape19 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape20 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape21 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape22 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape23 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RecShapeInput = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape100Hz = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line16 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line17 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line18 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line19 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line20 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LINE21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line22 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.line23 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShapeInput = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblPlus12 = New System.Windows.Forms.Label
        Me.lblplus10 = New System.Windows.Forms.Label
        Me.lblZero = New System.Windows.Forms.Label
        Me.lblMinus10 = New System.Windows.Forms.Label
        Me.lblMinus18 = New System.Windows.Forms.Label
        Me.lbl21 = New System.Windows.Forms.Label
        Me.lblHpass = New System.Windows.Forms.Label
        Me.lblHP125 = New System.Windows.Forms.Label
        Me.lblHP160 = New System.Windows.Forms.Label
        Me.lblHP200 = New System.Windows.Forms.Label
        Me.lblHP250 = New System.Windows.Forms.Label
        Me.lblHP315 = New System.Windows.Forms.Label
        Me.lbl22 = New System.Windows.Forms.Label
        Me.lblLowPass = New System.Windows.Forms.Label
        Me.lblLP10k = New System.Windows.Forms.Label
        Me.lblLP4k = New System.Windows.Forms.Label
        Me.lblLP1k = New System.Windows.Forms.Label
        Me.lblLP250 = New System.Windows.Forms.Label
        Me.lblMaskLevel = New System.Windows.Forms.Label
        Me.lblLevel = New System.Windows.Forms.Label
        Me.lblLvlPlus12 = New System.Windows.Forms.Label
        Me.lbllvlzero = New System.Windows.Forms.Label
        Me.lbllvlminus10 = New System.Windows.Forms.Label
        Me.lbllvlminus20 = New System.Windows.Forms.Label
        Me.lbllvlminus100 = New System.Windows.Forms.Label
        Me.lblInput = New System.Windows.Forms.Label
        Me.lblLvldB = New System.Windows.Forms.Label
        Me.lblChannel = New System.Windows.Forms.Label
        Me.lblINPlus12 = New System.Windows.Forms.Label
        Me.lblIN0 = New System.Windows.Forms.Label
        Me.lblINminus10 = New System.Windows.Forms.Label
        Me.lblINminus20 = New System.Windows.Forms.Label
        Me.lblINminus100 = New System.Windows.Forms.Label
        Me.lblInLevel = New System.Windows.Forms.Label
        Me.lblInSetVal = New System.Windows.Forms.Label
        Me.rb_12RollOff = New System.Windows.Forms.RadioButton
        Me.rb_6RollOff = New System.Windows.Forms.RadioButton
        Me.pbox_EQ = New System.Windows.Forms.PictureBox
        Me.lblGPlus12 = New System.Windows.Forms.Label
        Me.lblGPlus10 = New System.Windows.Forms.Label
        Me.lblGPlus5 = New System.Windows.Forms.Label
        Me.lblGZero = New System.Windows.Forms.Label
        Me.lblGminus5 = New System.Windows.Forms.Label
        Me.lblGminus10 = New System.Windows.Forms.Label
        Me.lblGminus15 = New System.Windows.Forms.Label
        Me.lblGminus18 = New System.Windows.Forms.Label
        Me.cmbGenNo = New System.Windows.Forms.ComboBox
        Me.btnGenAB = New System.Windows.Forms.Button
        Me.btnGenC = New System.Windows.Forms.Button
        Me.btnGenD = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.LabelA = New System.Windows.Forms.Label
        Me.GenAmeter = New System.Windows.Forms.PictureBox
        Me.PictureBoxA = New System.Windows.Forms.PictureBox
        Me.LabelB = New System.Windows.Forms.Label
        Me.GenBmeter = New System.Windows.Forms.PictureBox
        Me.PictureBoxB = New System.Windows.Forms.PictureBox
        Me.LabelC = New System.Windows.Forms.Label
        Me.GenCmeter = New System.Windows.Forms.PictureBox
        Me.PictureBoxC = New System.Windows.Forms.PictureBox
        Me.LabelD = New System.Windows.Forms.Label
        Me.GenDmeter = New System.Windows.Forms.PictureBox
        Me.PictureBoxD = New System.Windows.Forms.PictureBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.btnAE = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.btnFlat = New System.Windows.Forms.Button
        Me.btnSelectLeft = New System.Windows.Forms.Button
        Me.btnSelectRight = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtGenDemo = New System.Windows.Forms.TextBox
        Me.txtGenLevel = New System.Windows.Forms.TextBox
        Me.txtA1 = New System.Windows.Forms.TextBox
        Me.txtA2 = New System.Windows.Forms.TextBox
        Me.txtB1 = New System.Windows.Forms.TextBox
        Me.txtB2 = New System.Windows.Forms.TextBox
        Me.txtC1 = New System.Windows.Forms.TextBox
        Me.txtC2 = New System.Windows.Forms.TextBox
        Me.txtLowPassLevel = New System.Windows.Forms.TextBox
        Me.txtLowPassLevel2 = New System.Windows.Forms.TextBox
        Me.txtLowPassLevel3 = New System.Windows.Forms.TextBox
        Me.txtHighLight = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.lblButtonTimer = New System.Windows.Forms.Label
        Me.chkUnlinkAll = New System.Windows.Forms.CheckBox
        Me.lblSkrZones = New System.Windows.Forms.Label
        Me.lblSpkr1 = New System.Windows.Forms.Label
        Me.cbVZ1 = New System.Windows.Forms.ComboBox
        Me.cbVZ1_A = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbVZ2 = New System.Windows.Forms.ComboBox
        Me.cbVZ2_A = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cbVZ3 = New System.Windows.Forms.ComboBox
        Me.cbVZ3_A = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cbVZ4 = New System.Windows.Forms.ComboBox
        Me.cbVZ4_A = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbVZ5 = New System.Windows.Forms.ComboBox
        Me.cbVZ5_A = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cbVZ6 = New System.Windows.Forms.ComboBox
        Me.cbVZ6_A = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbVZ7 = New System.Windows.Forms.ComboBox
        Me.cbVZ7_A = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cbVZ8 = New System.Windows.Forms.ComboBox
        Me.cbVZ8_A = New System.Windows.Forms.ComboBox
        Me.chkVZSync = New System.Windows.Forms.CheckBox
        Me.btnSaveVzones = New System.Windows.Forms.Button
        Me.TimerGen1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerButtons = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGenMeters = New System.Windows.Forms.Timer(Me.components)
        Me.ManagerSM = New Dart.Snmp.Manager(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'lbl100Hz
        '
        Me.lbl100Hz.AutoSize = True
        Me.lbl100Hz.Location = New System.Drawing.Point(8, 9)
        Me.lbl100Hz.Name = "lbl100Hz"
        Me.lbl100Hz.Text = "100"
        Me.lbl100Hz.TabIndex = 0
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(33, 9)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Text = "125"
        Me.lbl1.TabIndex = 1
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Location = New System.Drawing.Point(59, 9)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Text = "160"
        Me.lbl2.TabIndex = 2
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Location = New System.Drawing.Point(85, 9)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Text = "200"
        Me.lbl3.TabIndex = 3
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Location = New System.Drawing.Point(110, 9)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Text = "250"
        Me.lbl4.TabIndex = 4
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Location = New System.Drawing.Point(135, 9)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Text = "315"
        Me.lbl5.TabIndex = 5
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Location = New System.Drawing.Point(160, 9)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Text = "400"
        Me.lbl6.TabIndex = 6
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Location = New System.Drawing.Point(185, 9)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Text = "500"
        Me.lbl7.TabIndex = 7
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.Location = New System.Drawing.Point(209, 9)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Text = "630"
        Me.lbl8.TabIndex = 8
        '
        'lbl9
        '
        Me.lbl9.AutoSize = True
        Me.lbl9.Location = New System.Drawing.Point(235, 9)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Text = "800"
        Me.lbl9.TabIndex = 9
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.Location = New System.Drawing.Point(261, 9)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Text = "1k"
        Me.lbl10.TabIndex = 10
        '
        'lbl11
        '
        Me.lbl11.AutoSize = True
        Me.lbl11.Location = New System.Drawing.Point(281, 9)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Text = "1.25k"
        Me.lbl11.TabIndex = 11
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.Location = New System.Drawing.Point(307, 9)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Text = "1.6k"
        Me.lbl12.TabIndex = 12
        '
        'lbl13
        '
        Me.lbl13.AutoSize = True
        Me.lbl13.Location = New System.Drawing.Point(338, 9)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Text = "2k"
        Me.lbl13.TabIndex = 13
        '
        'lbl14
        '
        Me.lbl14.AutoSize = True
        Me.lbl14.Location = New System.Drawing.Point(355, 9)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Text = "2.5k"
        Me.lbl14.TabIndex = 14
        '
        'lbl15
        '
        Me.lbl15.AutoSize = True
        Me.lbl15.Location = New System.Drawing.Point(386, 9)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Text = "3.15k"
        Me.lbl15.TabIndex = 15
        '
        'lbl16
        '
        Me.lbl16.AutoSize = True
        Me.lbl16.Location = New System.Drawing.Point(413, 9)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Text = "4k"
        Me.lbl16.TabIndex = 16
        '
        'lbl17
        '
        Me.lbl17.AutoSize = True
        Me.lbl17.Location = New System.Drawing.Point(437, 9)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Text = "5k"
        Me.lbl17.TabIndex = 17
        '
        'lbl18
        '
        Me.lbl18.AutoSize = True
        Me.lbl18.Location = New System.Drawing.Point(458, 9)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Text = "6.3k"
        Me.lbl18.TabIndex = 18
        '
        'lbl19
        '
        Me.lbl19.AutoSize = True
        Me.lbl19.Location = New System.Drawing.Point(487, 9)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Text = "8k"
        Me.lbl19.TabIndex = 19
        '
        'lbl20
        '
        Me.lbl20.AutoSize = True
        Me.lbl20.Location = New System.Drawing.Point(511, 9)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Text = "10k"
        Me.lbl20.TabIndex = 20
        '
        'lbl100
        '
        Me.lbl100.Location = New System.Drawing.Point(5, 129)
        Me.lbl100.Name = "lbl100"
        Me.lbl100.Size = New System.Drawing.Size(25, 13)
        Me.lbl100.Text = "0"
        Me.lbl100.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl100.TabIndex = 21
        '
        'lbl125
        '
        Me.lbl125.Location = New System.Drawing.Point(30, 111)
        Me.lbl125.Name = "lbl125"
        Me.lbl125.Size = New System.Drawing.Size(25, 13)
        Me.lbl125.Text = "0"
        Me.lbl125.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl125.TabIndex = 22
        '
        'lbl160
        '
        Me.lbl160.Location = New System.Drawing.Point(56, 129)
        Me.lbl160.Name = "lbl160"
        Me.lbl160.Size = New System.Drawing.Size(25, 13)
        Me.lbl160.Text = "0"
        Me.lbl160.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl160.TabIndex = 23
        '
        'lbl200
        '
        Me.lbl200.Location = New System.Drawing.Point(81, 111)
        Me.lbl200.Name = "lbl200"
        Me.lbl200.Size = New System.Drawing.Size(25, 13)
        Me.lbl200.Text = "0"
        Me.lbl200.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl200.TabIndex = 24
        '
        'lbl250
        '
        Me.lbl250.Location = New System.Drawing.Point(105, 129)
        Me.lbl250.Name = "lbl250"
        Me.lbl250.Size = New System.Drawing.Size(25, 13)
        Me.lbl250.Text = "0"
        Me.lbl250.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl250.TabIndex = 25
        '
        'lbl315
        '
        Me.lbl315.Location = New System.Drawing.Point(129, 111)
        Me.lbl315.Name = "lbl315"
        Me.lbl315.Size = New System.Drawing.Size(25, 13)
        Me.lbl315.Text = "0"
        Me.lbl315.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl315.TabIndex = 26
        '
        'lbl400
        '
        Me.lbl400.Location = New System.Drawing.Point(155, 129)
        Me.lbl400.Name = "lbl400"
        Me.lbl400.Size = New System.Drawing.Size(25, 13)
        Me.lbl400.Text = "0"
        Me.lbl400.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl400.TabIndex = 27
        '
        'lbl500
        '
        Me.lbl500.Location = New System.Drawing.Point(180, 111)
        Me.lbl500.Name = "lbl500"
        Me.lbl500.Size = New System.Drawing.Size(25, 13)
        Me.lbl500.Text = "0"
        Me.lbl500.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl500.TabIndex = 28
        '
        'lbl630
        '
        Me.lbl630.Location = New System.Drawing.Point(204, 129)
        Me.lbl630.Name = "lbl630"
        Me.lbl630.Size = New System.Drawing.Size(25, 13)
        Me.lbl630.Text = "0"
        Me.lbl630.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl630.TabIndex = 29
        '
        'lbl800
        '
        Me.lbl800.Location = New System.Drawing.Point(229, 111)
        Me.lbl800.Name = "lbl800"
        Me.lbl800.Size = New System.Drawing.Size(25, 13)
        Me.lbl800.Text = "0"
        Me.lbl800.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl800.TabIndex = 30
        '
        'lbl1k
        '
        Me.lbl1k.Location = New System.Drawing.Point(255, 129)
        Me.lbl1k.Name = "lbl1k"
        Me.lbl1k.Size = New System.Drawing.Size(25, 13)
        Me.lbl1k.Text = "0"
        Me.lbl1k.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl1k.TabIndex = 31
        '
        'lbl1250
        '
        Me.lbl1250.Location = New System.Drawing.Point(280, 111)
        Me.lbl1250.Name = "lbl1250"
        Me.lbl1250.Size = New System.Drawing.Size(25, 13)
        Me.lbl1250.Text = "0"
        Me.lbl1250.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl1250.TabIndex = 32
        '
        'lbl1600
        '
        Me.lbl1600.Location = New System.Drawing.Point(306, 129)
        Me.lbl1600.Name = "lbl1600"
        Me.lbl1600.Size = New System.Drawing.Size(25, 13)
        Me.lbl1600.Text = "0"
        Me.lbl1600.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl1600.TabIndex = 33
        '
        'lbl2k
        '
        Me.lbl2k.Location = New System.Drawing.Point(330, 111)
        Me.lbl2k.Name = "lbl2k"
        Me.lbl2k.Size = New System.Drawing.Size(25, 13)
        Me.lbl2k.Text = "0"
        Me.lbl2k.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl2k.TabIndex = 34
        '
        'lbl2500
        '
        Me.lbl2500.Location = New System.Drawing.Point(357, 129)
        Me.lbl2500.Name = "lbl2500"
        Me.lbl2500.Size = New System.Drawing.Size(25, 13)
        Me.lbl2500.Text = "0"
        Me.lbl2500.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl2500.TabIndex = 35
        '
        'lbl3150
        '
        Me.lbl3150.Location = New System.Drawing.Point(381, 111)
        Me.lbl3150.Name = "lbl3150"
        Me.lbl3150.Size = New System.Drawing.Size(25, 13)
        Me.lbl3150.Text = "0"
        Me.lbl3150.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl3150.TabIndex = 36
        '
        'lbl4k
        '
        Me.lbl4k.Location = New System.Drawing.Point(405, 129)
        Me.lbl4k.Name = "lbl4k"
        Me.lbl4k.Size = New System.Drawing.Size(25, 13)
        Me.lbl4k.Text = "0"
        Me.lbl4k.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl4k.TabIndex = 37
        '
        'lbl5k
        '
        Me.lbl5k.Location = New System.Drawing.Point(431, 111)
        Me.lbl5k.Name = "lbl5k"
        Me.lbl5k.Size = New System.Drawing.Size(25, 13)
        Me.lbl5k.Text = "0"
        Me.lbl5k.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl5k.TabIndex = 38
        '
        'lbl6300
        '
        Me.lbl6300.Location = New System.Drawing.Point(455, 129)
        Me.lbl6300.Name = "lbl6300"
        Me.lbl6300.Size = New System.Drawing.Size(25, 13)
        Me.lbl6300.Text = "0"
        Me.lbl6300.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl6300.TabIndex = 39
        '
        'lbl8k
        '
        Me.lbl8k.Location = New System.Drawing.Point(479, 111)
        Me.lbl8k.Name = "lbl8k"
        Me.lbl8k.Size = New System.Drawing.Size(25, 13)
        Me.lbl8k.Text = "0"
        Me.lbl8k.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl8k.TabIndex = 40
        '
        'lbl10k
        '
        Me.lbl10k.Location = New System.Drawing.Point(504, 129)
        Me.lbl10k.Name = "lbl10k"
        Me.lbl10k.Size = New System.Drawing.Size(25, 13)
        Me.lbl10k.Text = "0"
        Me.lbl10k.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl10k.TabIndex = 41
        '
        'Rectangle100Hz
        '
        Me.Rectangle100Hz.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rectangle100Hz.FillGradientColor = System.Drawing.Color.Blue
        Me.Rectangle100Hz.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rectangle100Hz.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rectangle100Hz.Location = New System.Drawing.Point(9, 51)
        Me.Rectangle100Hz.Name = "Rectangle100Hz"
        Me.Rectangle100Hz.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape1.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(34, 51)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape2.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape2.Location = New System.Drawing.Point(60, 51)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape3.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape3.Location = New System.Drawing.Point(85, 51)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape4
        '
        Me.RectangleShape4.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape4.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape4.Location = New System.Drawing.Point(109, 51)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape5
        '
        Me.RectangleShape5.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape5.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape5.Location = New System.Drawing.Point(133, 51)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.RectangleShape5.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape6
        '
        Me.RectangleShape6.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape6.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape6.Location = New System.Drawing.Point(159, 51)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape7
        '
        Me.RectangleShape7.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape7.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape7.Location = New System.Drawing.Point(184, 51)
        Me.RectangleShape7.Name = "RectangleShape7"
        Me.RectangleShape7.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape8
        '
        Me.RectangleShape8.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape8.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape8.Location = New System.Drawing.Point(208, 51)
        Me.RectangleShape8.Name = "RectangleShape8"
        Me.RectangleShape8.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape9
        '
        Me.RectangleShape9.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape9.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape9.Location = New System.Drawing.Point(233, 51)
        Me.RectangleShape9.Name = "RectangleShape9"
        Me.RectangleShape9.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape10
        '
        Me.RectangleShape10.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape10.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape10.Location = New System.Drawing.Point(259, 51)
        Me.RectangleShape10.Name = "RectangleShape10"
        Me.RectangleShape10.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape11
        '
        Me.RectangleShape11.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape11.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape11.Location = New System.Drawing.Point(284, 51)
        Me.RectangleShape11.Name = "RectangleShape11"
        Me.RectangleShape11.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape12
        '
        Me.RectangleShape12.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape12.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape12.Location = New System.Drawing.Point(310, 51)
        Me.RectangleShape12.Name = "RectangleShape12"
        Me.RectangleShape12.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape13
        '
        Me.RectangleShape13.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape13.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape13.Location = New System.Drawing.Point(334, 51)
        Me.RectangleShape13.Name = "RectangleShape13"
        Me.RectangleShape13.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape14
        '
        Me.RectangleShape14.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape14.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape14.Location = New System.Drawing.Point(361, 51)
        Me.RectangleShape14.Name = "RectangleShape14"
        Me.RectangleShape14.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape15
        '
        Me.RectangleShape15.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape15.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape15.Location = New System.Drawing.Point(385, 51)
        Me.RectangleShape15.Name = "RectangleShape15"
        Me.RectangleShape15.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape16
        '
        Me.RectangleShape16.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape16.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape16.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape16.Location = New System.Drawing.Point(409, 51)
        Me.RectangleShape16.Name = "RectangleShape16"
        Me.RectangleShape16.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape17
        '
        Me.RectangleShape17.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape17.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape17.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape17.Location = New System.Drawing.Point(435, 51)
        Me.RectangleShape17.Name = "RectangleShape17"
        Me.RectangleShape17.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape18
        '
        Me.RectangleShape18.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape18.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape18.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape18.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape18.Location = New System.Drawing.Point(459, 51)
        Me.RectangleShape18.Name = "RectangleShape18"
        Me.RectangleShape18.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape19
        '
        Me.RectangleShape19.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape19.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape19.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape19.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape19.Location = New System.Drawing.Point(483, 51)
        Me.RectangleShape19.Name = "RectangleShape19"
        Me.RectangleShape19.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape20
        '
        Me.RectangleShape20.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape20.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape20.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape20.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape20.Location = New System.Drawing.Point(508, 51)
        Me.RectangleShape20.Name = "RectangleShape20"
        Me.RectangleShape20.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape21
        '
        Me.RectangleShape21.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape21.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape21.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape21.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape21.Location = New System.Drawing.Point(566, 27)
        Me.RectangleShape21.Name = "RectangleShape21"
        Me.RectangleShape21.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape22
        '
        Me.RectangleShape22.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape22.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape22.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape22.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape22.Location = New System.Drawing.Point(626, 27)
        Me.RectangleShape22.Name = "RectangleShape22"
        Me.RectangleShape22.Size = New System.Drawing.Size(16, 10)
        '
        'RectangleShape23
        '
        Me.RectangleShape23.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape23.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape23.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape23.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape23.Location = New System.Drawing.Point(686, 48)
        Me.RectangleShape23.Name = "RectangleShape23"
        Me.RectangleShape23.Size = New System.Drawing.Size(16, 10)
        '
        'RecShapeInput
        '
        Me.RecShapeInput.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RecShapeInput.FillGradientColor = System.Drawing.Color.Blue
        Me.RecShapeInput.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RecShapeInput.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RecShapeInput.Location = New System.Drawing.Point(746, 38)
        Me.RecShapeInput.Name = "RecShapeInput"
        Me.RecShapeInput.Size = New System.Drawing.Size(16, 10)
        '
        'LineShape100Hz
        '
        Me.LineShape100Hz.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape100Hz.BorderWidth = 2
        Me.LineShape100Hz.Name = "LineShape100Hz"
        Me.LineShape100Hz.X1 = 17
        Me.LineShape100Hz.X2 = 17
        Me.LineShape100Hz.Y1 = 30
        Me.LineShape100Hz.Y2 = 94
        '
        'line1
        '
        Me.line1.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line1.BorderWidth = 2
        Me.line1.Name = "line1"
        Me.line1.X1 = 42
        Me.line1.X2 = 42
        Me.line1.Y1 = 30
        Me.line1.Y2 = 94
        '
        'line2
        '
        Me.line2.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line2.BorderWidth = 2
        Me.line2.Name = "line2"
        Me.line2.X1 = 68
        Me.line2.X2 = 68
        Me.line2.Y1 = 30
        Me.line2.Y2 = 94
        '
        'line3
        '
        Me.line3.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line3.BorderWidth = 2
        Me.line3.Name = "line3"
        Me.line3.X1 = 93
        Me.line3.X2 = 93
        Me.line3.Y1 = 30
        Me.line3.Y2 = 94
        '
        'line4
        '
        Me.line4.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line4.BorderWidth = 2
        Me.line4.Name = "line4"
        Me.line4.X1 = 117
        Me.line4.X2 = 117
        Me.line4.Y1 = 30
        Me.line4.Y2 = 94
        '
        'line5
        '
        Me.line5.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line5.BorderWidth = 2
        Me.line5.Name = "line5"
        Me.line5.X1 = 141
        Me.line5.X2 = 141
        Me.line5.Y1 = 30
        Me.line5.Y2 = 94
        '
        'line6
        '
        Me.line6.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line6.BorderWidth = 2
        Me.line6.Name = "line6"
        Me.line6.X1 = 167
        Me.line6.X2 = 167
        Me.line6.Y1 = 30
        Me.line6.Y2 = 94
        '
        'line7
        '
        Me.line7.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line7.BorderWidth = 2
        Me.line7.Name = "line7"
        Me.line7.X1 = 192
        Me.line7.X2 = 192
        Me.line7.Y1 = 30
        Me.line7.Y2 = 94
        '
        'line8
        '
        Me.line8.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line8.BorderWidth = 2
        Me.line8.Name = "line8"
        Me.line8.X1 = 216
        Me.line8.X2 = 216
        Me.line8.Y1 = 30
        Me.line8.Y2 = 94
        '
        'line9
        '
        Me.line9.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line9.BorderWidth = 2
        Me.line9.Name = "line9"
        Me.line9.X1 = 241
        Me.line9.X2 = 241
        Me.line9.Y1 = 30
        Me.line9.Y2 = 94
        '
        'line10
        '
        Me.line10.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line10.BorderWidth = 2
        Me.line10.Name = "line10"
        Me.line10.X1 = 267
        Me.line10.X2 = 267
        Me.line10.Y1 = 30
        Me.line10.Y2 = 94
        '
        'line11
        '
        Me.line11.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line11.BorderWidth = 2
        Me.line11.Name = "line11"
        Me.line11.X1 = 292
        Me.line11.X2 = 292
        Me.line11.Y1 = 30
        Me.line11.Y2 = 94
        '
        'line12
        '
        Me.line12.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line12.BorderWidth = 2
        Me.line12.Name = "line12"
        Me.line12.X1 = 318
        Me.line12.X2 = 318
        Me.line12.Y1 = 30
        Me.line12.Y2 = 94
        '
        'line13
        '
        Me.line13.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line13.BorderWidth = 2
        Me.line13.Name = "line13"
        Me.line13.X1 = 342
        Me.line13.X2 = 342
        Me.line13.Y1 = 30
        Me.line13.Y2 = 94
        '
        'line14
        '
        Me.line14.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line14.BorderWidth = 2
        Me.line14.Name = "line14"
        Me.line14.X1 = 369
        Me.line14.X2 = 369
        Me.line14.Y1 = 30
        Me.line14.Y2 = 94
        '
        'line15
        '
        Me.line15.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line15.BorderWidth = 2
        Me.line15.Name = "line15"
        Me.line15.X1 = 393
        Me.line15.X2 = 393
        Me.line15.Y1 = 30
        Me.line15.Y2 = 94
        '
        'line16
        '
        Me.line16.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line16.BorderWidth = 2
        Me.line16.Name = "line16"
        Me.line16.X1 = 417
        Me.line16.X2 = 417
        Me.line16.Y1 = 30
        Me.line16.Y2 = 94
        '
        'line17
        '
        Me.line17.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line17.BorderWidth = 2
        Me.line17.Name = "line17"
        Me.line17.X1 = 443
        Me.line17.X2 = 443
        Me.line17.Y1 = 30
        Me.line17.Y2 = 94
        '
        'line18
        '
        Me.line18.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line18.BorderWidth = 2
        Me.line18.Name = "line18"
        Me.line18.X1 = 467
        Me.line18.X2 = 467
        Me.line18.Y1 = 30
        Me.line18.Y2 = 94
        '
        'line19
        '
        Me.line19.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line19.BorderWidth = 2
        Me.line19.Name = "line19"
        Me.line19.X1 = 491
        Me.line19.X2 = 491
        Me.line19.Y1 = 30
        Me.line19.Y2 = 94
        '
        'line20
        '
        Me.line20.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line20.BorderWidth = 2
        Me.line20.Name = "line20"
        Me.line20.X1 = 516
        Me.line20.X2 = 516
        Me.line20.Y1 = 30
        Me.line20.Y2 = 94
        '
        'LINE21
        '
        Me.LINE21.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LINE21.BorderWidth = 2
        Me.LINE21.Name = "LINE21"
        Me.LINE21.X1 = 574
        Me.LINE21.X2 = 574
        Me.LINE21.Y1 = 30
        Me.LINE21.Y2 = 94
        '
        'line22
        '
        Me.line22.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line22.BorderWidth = 2
        Me.line22.Name = "line22"
        Me.line22.X1 = 634
        Me.line22.X2 = 634
        Me.line22.Y1 = 30
        Me.line22.Y2 = 94
        '
        'line23
        '
        Me.line23.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.line23.BorderWidth = 2
        Me.line23.Name = "line23"
        Me.line23.X1 = 694
        Me.line23.X2 = 694
        Me.line23.Y1 = 27
        Me.line23.Y2 = 107
        '
        'LineShapeInput
        '
        Me.LineShapeInput.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShapeInput.BorderWidth = 2
        Me.LineShapeInput.Name = "LineShapeInput"
        Me.LineShapeInput.X1 = 754
        Me.LineShapeInput.X2 = 754
        Me.LineShapeInput.Y1 = 41
        Me.LineShapeInput.Y2 = 97
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.Color.Silver
        Me.LineShape10.BorderWidth = 1
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 5
        Me.LineShape10.X2 = 530
        Me.LineShape10.Y1 = 56
        Me.LineShape10.Y2 = 56
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.Color.Silver
        Me.LineShape11.BorderWidth = 1
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 680
        Me.LineShape11.X2 = 708
        Me.LineShape11.Y1 = 53
        Me.LineShape11.Y2 = 53
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.Silver
        Me.LineShape12.BorderWidth = 1
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 740
        Me.LineShape12.X2 = 768
        Me.LineShape12.Y1 = 43
        Me.LineShape12.Y2 = 43
        '
        'lblPlus12
        '
        Me.lblPlus12.AutoSize = True
        Me.lblPlus12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlus12.Location = New System.Drawing.Point(530, 18)
        Me.lblPlus12.Name = "lblPlus12"
        Me.lblPlus12.Text = "+12"
        Me.lblPlus12.TabIndex = 42
        '
        'lblplus10
        '
        Me.lblplus10.AutoSize = True
        Me.lblplus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblplus10.Location = New System.Drawing.Point(530, 32)
        Me.lblplus10.Name = "lblplus10"
        Me.lblplus10.Text = "+10"
        Me.lblplus10.TabIndex = 43
        '
        'lblZero
        '
        Me.lblZero.AutoSize = True
        Me.lblZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZero.Location = New System.Drawing.Point(530, 50)
        Me.lblZero.Name = "lblZero"
        Me.lblZero.Text = "0"
        Me.lblZero.TabIndex = 44
        '
        'lblMinus10
        '
        Me.lblMinus10.AutoSize = True
        Me.lblMinus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinus10.Location = New System.Drawing.Point(530, 70)
        Me.lblMinus10.Name = "lblMinus10"
        Me.lblMinus10.Text = "-10"
        Me.lblMinus10.TabIndex = 45
        '
        'lblMinus18
        '
        Me.lblMinus18.AutoSize = True
        Me.lblMinus18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinus18.Location = New System.Drawing.Point(530, 86)
        Me.lblMinus18.Name = "lblMinus18"
        Me.lblMinus18.Text = "-18"
        Me.lblMinus18.TabIndex = 46
        '
        'lbl21
        '
        Me.lbl21.Location = New System.Drawing.Point(562, 9)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(25, 13)
        Me.lbl21.Text = "HP"
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl21.TabIndex = 47
        '
        'lblHpass
        '
        Me.lblHpass.Location = New System.Drawing.Point(559, 111)
        Me.lblHpass.Name = "lblHpass"
        Me.lblHpass.Size = New System.Drawing.Size(30, 13)
        Me.lblHpass.Text = "100"
        Me.lblHpass.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpass.TabIndex = 48
        '
        'lblHP125
        '
        Me.lblHP125.AutoSize = True
        Me.lblHP125.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHP125.Location = New System.Drawing.Point(588, 26)
        Me.lblHP125.Name = "lblHP125"
        Me.lblHP125.Text = "100"
        Me.lblHP125.TabIndex = 49
        '
        'lblHP160
        '
        Me.lblHP160.AutoSize = True
        Me.lblHP160.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHP160.Location = New System.Drawing.Point(588, 41)
        Me.lblHP160.Name = "lblHP160"
        Me.lblHP160.Text = "125"
        Me.lblHP160.TabIndex = 50
        '
        'lblHP200
        '
        Me.lblHP200.AutoSize = True
        Me.lblHP200.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHP200.Location = New System.Drawing.Point(588, 56)
        Me.lblHP200.Name = "lblHP200"
        Me.lblHP200.Text = "160"
        Me.lblHP200.TabIndex = 51
        '
        'lblHP250
        '
        Me.lblHP250.AutoSize = True
        Me.lblHP250.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHP250.Location = New System.Drawing.Point(588, 71)
        Me.lblHP250.Name = "lblHP250"
        Me.lblHP250.Text = "200"
        Me.lblHP250.TabIndex = 52
        '
        'lblHP315
        '
        Me.lblHP315.AutoSize = True
        Me.lblHP315.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHP315.Location = New System.Drawing.Point(588, 86)
        Me.lblHP315.Name = "lblHP315"
        Me.lblHP315.Text = "250"
        Me.lblHP315.TabIndex = 53
        '
        'lbl22
        '
        Me.lbl22.Location = New System.Drawing.Point(622, 9)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(25, 13)
        Me.lbl22.Text = "LP"
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl22.TabIndex = 54
        '
        'lblLowPass
        '
        Me.lblLowPass.Location = New System.Drawing.Point(617, 111)
        Me.lblLowPass.Name = "lblLowPass"
        Me.lblLowPass.Size = New System.Drawing.Size(34, 13)
        Me.lblLowPass.Text = "10k"
        Me.lblLowPass.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLowPass.TabIndex = 55
        '
        'lblLP10k
        '
        Me.lblLP10k.AutoSize = True
        Me.lblLP10k.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLP10k.Location = New System.Drawing.Point(648, 26)
        Me.lblLP10k.Name = "lblLP10k"
        Me.lblLP10k.Text = "10k"
        Me.lblLP10k.TabIndex = 56
        '
        'lblLP4k
        '
        Me.lblLP4k.AutoSize = True
        Me.lblLP4k.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLP4k.Location = New System.Drawing.Point(648, 42)
        Me.lblLP4k.Name = "lblLP4k"
        Me.lblLP4k.Text = "4k"
        Me.lblLP4k.TabIndex = 57
        '
        'lblLP1k
        '
        Me.lblLP1k.AutoSize = True
        Me.lblLP1k.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLP1k.Location = New System.Drawing.Point(648, 66)
        Me.lblLP1k.Name = "lblLP1k"
        Me.lblLP1k.Text = "1k"
        Me.lblLP1k.TabIndex = 58
        '
        'lblLP250
        '
        Me.lblLP250.AutoSize = True
        Me.lblLP250.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLP250.Location = New System.Drawing.Point(648, 86)
        Me.lblLP250.Name = "lblLP250"
        Me.lblLP250.Text = "250"
        Me.lblLP250.TabIndex = 59
        '
        'lblMaskLevel
        '
        Me.lblMaskLevel.Location = New System.Drawing.Point(674, 9)
        Me.lblMaskLevel.Name = "lblMaskLevel"
        Me.lblMaskLevel.Size = New System.Drawing.Size(40, 13)
        Me.lblMaskLevel.Text = "Level"
        Me.lblMaskLevel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMaskLevel.TabIndex = 60
        '
        'lblLevel
        '
        Me.lblLevel.Location = New System.Drawing.Point(677, 113)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(34, 13)
        Me.lblLevel.Text = "0"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLevel.TabIndex = 61
        '
        'lblLvlPlus12
        '
        Me.lblLvlPlus12.AutoSize = True
        Me.lblLvlPlus12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLvlPlus12.Location = New System.Drawing.Point(708, 23)
        Me.lblLvlPlus12.Name = "lblLvlPlus12"
        Me.lblLvlPlus12.Text = "+12"
        Me.lblLvlPlus12.TabIndex = 62
        '
        'lbllvlzero
        '
        Me.lbllvlzero.AutoSize = True
        Me.lbllvlzero.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllvlzero.Location = New System.Drawing.Point(708, 47)
        Me.lbllvlzero.Name = "lbllvlzero"
        Me.lbllvlzero.Text = "0"
        Me.lbllvlzero.TabIndex = 63
        '
        'lbllvlminus10
        '
        Me.lbllvlminus10.AutoSize = True
        Me.lbllvlminus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllvlminus10.Location = New System.Drawing.Point(708, 67)
        Me.lbllvlminus10.Name = "lbllvlminus10"
        Me.lbllvlminus10.Text = "-10"
        Me.lbllvlminus10.TabIndex = 64
        '
        'lbllvlminus20
        '
        Me.lbllvlminus20.AutoSize = True
        Me.lbllvlminus20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllvlminus20.Location = New System.Drawing.Point(708, 86)
        Me.lbllvlminus20.Name = "lbllvlminus20"
        Me.lbllvlminus20.Text = "-20"
        Me.lbllvlminus20.TabIndex = 65
        '
        'lbllvlminus100
        '
        Me.lbllvlminus100.AutoSize = True
        Me.lbllvlminus100.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllvlminus100.Location = New System.Drawing.Point(708, 99)
        Me.lbllvlminus100.Name = "lbllvlminus100"
        Me.lbllvlminus100.Text = "-100"
        Me.lbllvlminus100.TabIndex = 66
        '
        'lblInput
        '
        Me.lblInput.Location = New System.Drawing.Point(734, 9)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(40, 13)
        Me.lblInput.Text = "Input"
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblInput.TabIndex = 67
        '
        'lblLvldB
        '
        Me.lblLvldB.Location = New System.Drawing.Point(734, 113)
        Me.lblLvldB.Name = "lblLvldB"
        Me.lblLvldB.Size = New System.Drawing.Size(40, 13)
        Me.lblLvldB.Text = "0.0"
        Me.lblLvldB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLvldB.TabIndex = 68
        '
        'lblChannel
        '
        Me.lblChannel.Location = New System.Drawing.Point(734, 129)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(40, 13)
        Me.lblChannel.Text = ""
        Me.lblChannel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblChannel.TabIndex = 69
        '
        'lblINPlus12
        '
        Me.lblINPlus12.AutoSize = True
        Me.lblINPlus12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblINPlus12.Location = New System.Drawing.Point(768, 24)
        Me.lblINPlus12.Name = "lblINPlus12"
        Me.lblINPlus12.Text = "dB"
        Me.lblINPlus12.TabIndex = 70
        '
        'lblIN0
        '
        Me.lblIN0.AutoSize = True
        Me.lblIN0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIN0.Location = New System.Drawing.Point(768, 37)
        Me.lblIN0.Name = "lblIN0"
        Me.lblIN0.Text = "0"
        Me.lblIN0.TabIndex = 71
        '
        'lblINminus10
        '
        Me.lblINminus10.AutoSize = True
        Me.lblINminus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblINminus10.Location = New System.Drawing.Point(768, 57)
        Me.lblINminus10.Name = "lblINminus10"
        Me.lblINminus10.Text = "-10"
        Me.lblINminus10.TabIndex = 72
        '
        'lblINminus20
        '
        Me.lblINminus20.AutoSize = True
        Me.lblINminus20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblINminus20.Location = New System.Drawing.Point(768, 77)
        Me.lblINminus20.Name = "lblINminus20"
        Me.lblINminus20.Text = "-20"
        Me.lblINminus20.TabIndex = 73
        '
        'lblINminus100
        '
        Me.lblINminus100.AutoSize = True
        Me.lblINminus100.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblINminus100.Location = New System.Drawing.Point(768, 89)
        Me.lblINminus100.Name = "lblINminus100"
        Me.lblINminus100.Text = "-100"
        Me.lblINminus100.TabIndex = 74
        '
        'lblInLevel
        '
        Me.lblInLevel.Location = New System.Drawing.Point(734, 145)
        Me.lblInLevel.Name = "lblInLevel"
        Me.lblInLevel.Size = New System.Drawing.Size(40, 13)
        Me.lblInLevel.Text = "38"
        Me.lblInLevel.Visible = False
        Me.lblInLevel.TabIndex = 75
        '
        'lblInSetVal
        '
        Me.lblInSetVal.Location = New System.Drawing.Point(734, 145)
        Me.lblInSetVal.Name = "lblInSetVal"
        Me.lblInSetVal.Size = New System.Drawing.Size(70, 13)
        Me.lblInSetVal.Text = "536870912"
        Me.lblInSetVal.Visible = False
        Me.lblInSetVal.TabIndex = 76
        '
        'rb_12RollOff
        '
        Me.rb_12RollOff.Checked = True
        Me.rb_12RollOff.Location = New System.Drawing.Point(560, 132)
        Me.rb_12RollOff.Name = "rb_12RollOff"
        Me.rb_12RollOff.Size = New System.Drawing.Size(78, 17)
        Me.rb_12RollOff.TabStop = True
        Me.rb_12RollOff.Text = "2nd order"
        Me.rb_12RollOff.TabIndex = 77
        '
        'rb_6RollOff
        '
        Me.rb_6RollOff.Location = New System.Drawing.Point(640, 132)
        Me.rb_6RollOff.Name = "rb_6RollOff"
        Me.rb_6RollOff.Size = New System.Drawing.Size(78, 17)
        Me.rb_6RollOff.Text = "6th order"
        Me.rb_6RollOff.TabIndex = 78
        '
        'pbox_EQ
        '
        Me.pbox_EQ.BackColor = System.Drawing.Color.White
        Me.pbox_EQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbox_EQ.Location = New System.Drawing.Point(40, 165)
        Me.pbox_EQ.Name = "pbox_EQ"
        Me.pbox_EQ.Size = New System.Drawing.Size(480, 122)
        Me.pbox_EQ.TabStop = False
        Me.pbox_EQ.TabIndex = 79
        '
        'lblGPlus12
        '
        Me.lblGPlus12.AutoSize = True
        Me.lblGPlus12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGPlus12.Location = New System.Drawing.Point(522, 161)
        Me.lblGPlus12.Name = "lblGPlus12"
        Me.lblGPlus12.Text = "+12"
        Me.lblGPlus12.TabIndex = 80
        '
        'lblGPlus10
        '
        Me.lblGPlus10.AutoSize = True
        Me.lblGPlus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGPlus10.Location = New System.Drawing.Point(8, 169)
        Me.lblGPlus10.Name = "lblGPlus10"
        Me.lblGPlus10.Text = "+10"
        Me.lblGPlus10.TabIndex = 81
        '
        'lblGPlus5
        '
        Me.lblGPlus5.AutoSize = True
        Me.lblGPlus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGPlus5.Location = New System.Drawing.Point(8, 189)
        Me.lblGPlus5.Name = "lblGPlus5"
        Me.lblGPlus5.Text = "+5"
        Me.lblGPlus5.TabIndex = 82
        '
        'lblGZero
        '
        Me.lblGZero.AutoSize = True
        Me.lblGZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGZero.Location = New System.Drawing.Point(8, 209)
        Me.lblGZero.Name = "lblGZero"
        Me.lblGZero.Text = "0"
        Me.lblGZero.TabIndex = 83
        '
        'lblGminus5
        '
        Me.lblGminus5.AutoSize = True
        Me.lblGminus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGminus5.Location = New System.Drawing.Point(8, 229)
        Me.lblGminus5.Name = "lblGminus5"
        Me.lblGminus5.Text = "-5"
        Me.lblGminus5.TabIndex = 84
        '
        'lblGminus10
        '
        Me.lblGminus10.AutoSize = True
        Me.lblGminus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGminus10.Location = New System.Drawing.Point(8, 249)
        Me.lblGminus10.Name = "lblGminus10"
        Me.lblGminus10.Text = "-10"
        Me.lblGminus10.TabIndex = 85
        '
        'lblGminus15
        '
        Me.lblGminus15.AutoSize = True
        Me.lblGminus15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGminus15.Location = New System.Drawing.Point(8, 271)
        Me.lblGminus15.Name = "lblGminus15"
        Me.lblGminus15.Text = "-15"
        Me.lblGminus15.TabIndex = 86
        '
        'lblGminus18
        '
        Me.lblGminus18.AutoSize = True
        Me.lblGminus18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGminus18.Location = New System.Drawing.Point(522, 277)
        Me.lblGminus18.Name = "lblGminus18"
        Me.lblGminus18.Text = "-18"
        Me.lblGminus18.TabIndex = 87
        '
        'cmbGenNo
        '
        Me.cmbGenNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGenNo.FormattingEnabled = True
        Me.cmbGenNo.Items.AddRange(New Object() {"Generator A", "Generator B", "Generator C", "Generator D", "Generators A & B", "Generators A-D", "Speaker 1", "Speaker 2", "Speaker 3", "Speaker 4", "Speaker 5", "Speaker 6", "Speaker 7", "Speaker 8", "Speakers 1-8"})
        Me.cmbGenNo.Location = New System.Drawing.Point(560, 165)
        Me.cmbGenNo.Name = "cmbGenNo"
        Me.cmbGenNo.Size = New System.Drawing.Size(150, 21)
        Me.cmbGenNo.TabIndex = 88
        '
        'btnGenAB
        '
        Me.btnGenAB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGenAB.Location = New System.Drawing.Point(560, 193)
        Me.btnGenAB.Name = "btnGenAB"
        Me.btnGenAB.Size = New System.Drawing.Size(60, 23)
        Me.btnGenAB.Text = "A && B"
        Me.btnGenAB.TabIndex = 89
        '
        'btnGenC
        '
        Me.btnGenC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGenC.Location = New System.Drawing.Point(625, 193)
        Me.btnGenC.Name = "btnGenC"
        Me.btnGenC.Size = New System.Drawing.Size(60, 23)
        Me.btnGenC.Text = "C"
        Me.btnGenC.TabIndex = 90
        '
        'btnGenD
        '
        Me.btnGenD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGenD.Location = New System.Drawing.Point(690, 193)
        Me.btnGenD.Name = "btnGenD"
        Me.btnGenD.Size = New System.Drawing.Size(60, 23)
        Me.btnGenD.Text = "D"
        Me.btnGenD.TabIndex = 91
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn1.Location = New System.Drawing.Point(560, 221)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(27, 23)
        Me.btn1.Text = "1"
        Me.btn1.TabIndex = 92
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn2.Location = New System.Drawing.Point(589, 221)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(27, 23)
        Me.btn2.Text = "2"
        Me.btn2.TabIndex = 93
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn3.Location = New System.Drawing.Point(618, 221)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(27, 23)
        Me.btn3.Text = "3"
        Me.btn3.TabIndex = 94
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn4.Location = New System.Drawing.Point(647, 221)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(27, 23)
        Me.btn4.Text = "4"
        Me.btn4.TabIndex = 95
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn5.Location = New System.Drawing.Point(676, 221)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(27, 23)
        Me.btn5.Text = "5"
        Me.btn5.TabIndex = 96
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn6.Location = New System.Drawing.Point(705, 221)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(27, 23)
        Me.btn6.Text = "6"
        Me.btn6.TabIndex = 97
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn7.Location = New System.Drawing.Point(734, 221)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(27, 23)
        Me.btn7.Text = "7"
        Me.btn7.TabIndex = 98
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn8.Location = New System.Drawing.Point(763, 221)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(27, 23)
        Me.btn8.Text = "8"
        Me.btn8.TabIndex = 99
        '
        'LabelA
        '
        Me.LabelA.Location = New System.Drawing.Point(560, 253)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(14, 13)
        Me.LabelA.Text = "A"
        Me.LabelA.TabIndex = 100
        '
        'GenAmeter
        '
        Me.GenAmeter.BackColor = System.Drawing.Color.Lime
        Me.GenAmeter.Location = New System.Drawing.Point(578, 256)
        Me.GenAmeter.Name = "GenAmeter"
        Me.GenAmeter.Size = New System.Drawing.Size(2, 8)
        Me.GenAmeter.TabStop = False
        Me.GenAmeter.TabIndex = 101
        '
        'PictureBoxA
        '
        Me.PictureBoxA.BackColor = System.Drawing.Color.Black
        Me.PictureBoxA.Location = New System.Drawing.Point(576, 253)
        Me.PictureBoxA.Name = "PictureBoxA"
        Me.PictureBoxA.Size = New System.Drawing.Size(106, 14)
        Me.PictureBoxA.TabStop = False
        Me.PictureBoxA.TabIndex = 102
        '
        'LabelB
        '
        Me.LabelB.Location = New System.Drawing.Point(560, 269)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.Size = New System.Drawing.Size(14, 13)
        Me.LabelB.Text = "B"
        Me.LabelB.TabIndex = 103
        '
        'GenBmeter
        '
        Me.GenBmeter.BackColor = System.Drawing.Color.Lime
        Me.GenBmeter.Location = New System.Drawing.Point(578, 272)
        Me.GenBmeter.Name = "GenBmeter"
        Me.GenBmeter.Size = New System.Drawing.Size(2, 8)
        Me.GenBmeter.TabStop = False
        Me.GenBmeter.TabIndex = 104
        '
        'PictureBoxB
        '
        Me.PictureBoxB.BackColor = System.Drawing.Color.Black
        Me.PictureBoxB.Location = New System.Drawing.Point(576, 269)
        Me.PictureBoxB.Name = "PictureBoxB"
        Me.PictureBoxB.Size = New System.Drawing.Size(106, 14)
        Me.PictureBoxB.TabStop = False
        Me.PictureBoxB.TabIndex = 105
        '
        'LabelC
        '
        Me.LabelC.Location = New System.Drawing.Point(560, 285)
        Me.LabelC.Name = "LabelC"
        Me.LabelC.Size = New System.Drawing.Size(14, 13)
        Me.LabelC.Text = "C"
        Me.LabelC.TabIndex = 106
        '
        'GenCmeter
        '
        Me.GenCmeter.BackColor = System.Drawing.Color.Lime
        Me.GenCmeter.Location = New System.Drawing.Point(578, 288)
        Me.GenCmeter.Name = "GenCmeter"
        Me.GenCmeter.Size = New System.Drawing.Size(2, 8)
        Me.GenCmeter.TabStop = False
        Me.GenCmeter.TabIndex = 107
        '
        'PictureBoxC
        '
        Me.PictureBoxC.BackColor = System.Drawing.Color.Black
        Me.PictureBoxC.Location = New System.Drawing.Point(576, 285)
        Me.PictureBoxC.Name = "PictureBoxC"
        Me.PictureBoxC.Size = New System.Drawing.Size(106, 14)
        Me.PictureBoxC.TabStop = False
        Me.PictureBoxC.TabIndex = 108
        '
        'LabelD
        '
        Me.LabelD.Location = New System.Drawing.Point(560, 301)
        Me.LabelD.Name = "LabelD"
        Me.LabelD.Size = New System.Drawing.Size(14, 13)
        Me.LabelD.Text = "D"
        Me.LabelD.TabIndex = 109
        '
        'GenDmeter
        '
        Me.GenDmeter.BackColor = System.Drawing.Color.Lime
        Me.GenDmeter.Location = New System.Drawing.Point(578, 304)
        Me.GenDmeter.Name = "GenDmeter"
        Me.GenDmeter.Size = New System.Drawing.Size(2, 8)
        Me.GenDmeter.TabStop = False
        Me.GenDmeter.TabIndex = 110
        '
        'PictureBoxD
        '
        Me.PictureBoxD.BackColor = System.Drawing.Color.Black
        Me.PictureBoxD.Location = New System.Drawing.Point(576, 301)
        Me.PictureBoxD.Name = "PictureBoxD"
        Me.PictureBoxD.Size = New System.Drawing.Size(106, 14)
        Me.PictureBoxD.TabStop = False
        Me.PictureBoxD.TabIndex = 111
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(40, 297)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 25)
        Me.Button3.Text = "Load Curve"
        Me.Button3.TabIndex = 112
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(125, 297)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 25)
        Me.Button4.Text = "Save Curve"
        Me.Button4.TabIndex = 113
        '
        'btnAE
        '
        Me.btnAE.Location = New System.Drawing.Point(210, 297)
        Me.btnAE.Name = "btnAE"
        Me.btnAE.Size = New System.Drawing.Size(80, 25)
        Me.btnAE.Text = "Preset 1"
        Me.btnAE.TabIndex = 114
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(295, 297)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 25)
        Me.Button5.Text = "Preset 2"
        Me.Button5.TabIndex = 115
        '
        'btnFlat
        '
        Me.btnFlat.Location = New System.Drawing.Point(380, 297)
        Me.btnFlat.Name = "btnFlat"
        Me.btnFlat.Size = New System.Drawing.Size(60, 25)
        Me.btnFlat.Text = "Flat"
        Me.btnFlat.Visible = False
        Me.btnFlat.TabIndex = 116
        '
        'btnSelectLeft
        '
        Me.btnSelectLeft.Location = New System.Drawing.Point(400, 297)
        Me.btnSelectLeft.Name = "btnSelectLeft"
        Me.btnSelectLeft.Size = New System.Drawing.Size(28, 25)
        Me.btnSelectLeft.Text = "<"
        Me.btnSelectLeft.TabIndex = 117
        '
        'btnSelectRight
        '
        Me.btnSelectRight.Location = New System.Drawing.Point(430, 297)
        Me.btnSelectRight.Name = "btnSelectRight"
        Me.btnSelectRight.Size = New System.Drawing.Size(28, 25)
        Me.btnSelectRight.Text = ">"
        Me.btnSelectRight.TabIndex = 118
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(462, 297)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 25)
        Me.Button2.Text = "+"
        Me.Button2.TabIndex = 119
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(492, 297)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 25)
        Me.Button1.Text = "-"
        Me.Button1.TabIndex = 120
        '
        'txtGenDemo
        '
        Me.txtGenDemo.BackColor = System.Drawing.Color.LightCyan
        Me.txtGenDemo.Location = New System.Drawing.Point(0, 330)
        Me.txtGenDemo.Name = "txtGenDemo"
        Me.txtGenDemo.ReadOnly = True
        Me.txtGenDemo.Size = New System.Drawing.Size(800, 20)
        Me.txtGenDemo.TabStop = False
        Me.txtGenDemo.TabIndex = 121
        '
        'txtGenLevel
        '
        Me.txtGenLevel.Location = New System.Drawing.Point(820, 10)
        Me.txtGenLevel.Name = "txtGenLevel"
        Me.txtGenLevel.Size = New System.Drawing.Size(80, 20)
        Me.txtGenLevel.Text = "9490626"
        Me.txtGenLevel.Visible = False
        Me.txtGenLevel.TabIndex = 122
        '
        'txtA1
        '
        Me.txtA1.Location = New System.Drawing.Point(820, 32)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Size = New System.Drawing.Size(80, 20)
        Me.txtA1.Text = "2108095109"
        Me.txtA1.Visible = False
        Me.txtA1.TabIndex = 123
        '
        'txtA2
        '
        Me.txtA2.Location = New System.Drawing.Point(820, 54)
        Me.txtA2.Name = "txtA2"
        Me.txtA2.Size = New System.Drawing.Size(80, 20)
        Me.txtA2.Text = "2108095109"
        Me.txtA2.Visible = False
        Me.txtA2.TabIndex = 124
        '
        'txtB1
        '
        Me.txtB1.Location = New System.Drawing.Point(820, 76)
        Me.txtB1.Name = "txtB1"
        Me.txtB1.Size = New System.Drawing.Size(80, 20)
        Me.txtB1.Text = "2147299667"
        Me.txtB1.Visible = False
        Me.txtB1.TabIndex = 125
        '
        'txtB2
        '
        Me.txtB2.Location = New System.Drawing.Point(820, 98)
        Me.txtB2.Name = "txtB2"
        Me.txtB2.Size = New System.Drawing.Size(80, 20)
        Me.txtB2.Text = "2147299667"
        Me.txtB2.Visible = False
        Me.txtB2.TabIndex = 126
        '
        'txtC1
        '
        Me.txtC1.Location = New System.Drawing.Point(820, 120)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.Size = New System.Drawing.Size(80, 20)
        Me.txtC1.Text = "1"
        Me.txtC1.Visible = False
        Me.txtC1.TabIndex = 127
        '
        'txtC2
        '
        Me.txtC2.Location = New System.Drawing.Point(820, 142)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.Size = New System.Drawing.Size(80, 20)
        Me.txtC2.Text = "1"
        Me.txtC2.Visible = False
        Me.txtC2.TabIndex = 128
        '
        'txtLowPassLevel
        '
        Me.txtLowPassLevel.Location = New System.Drawing.Point(820, 164)
        Me.txtLowPassLevel.Name = "txtLowPassLevel"
        Me.txtLowPassLevel.Size = New System.Drawing.Size(80, 20)
        Me.txtLowPassLevel.Text = "404468153"
        Me.txtLowPassLevel.Visible = False
        Me.txtLowPassLevel.TabIndex = 129
        '
        'txtLowPassLevel2
        '
        Me.txtLowPassLevel2.Location = New System.Drawing.Point(820, 186)
        Me.txtLowPassLevel2.Name = "txtLowPassLevel2"
        Me.txtLowPassLevel2.Size = New System.Drawing.Size(80, 20)
        Me.txtLowPassLevel2.Text = "555809667"
        Me.txtLowPassLevel2.Visible = False
        Me.txtLowPassLevel2.TabIndex = 130
        '
        'txtLowPassLevel3
        '
        Me.txtLowPassLevel3.Location = New System.Drawing.Point(820, 208)
        Me.txtLowPassLevel3.Name = "txtLowPassLevel3"
        Me.txtLowPassLevel3.Size = New System.Drawing.Size(80, 20)
        Me.txtLowPassLevel3.Text = "1"
        Me.txtLowPassLevel3.Visible = False
        Me.txtLowPassLevel3.TabIndex = 131
        '
        'txtHighLight
        '
        Me.txtHighLight.Location = New System.Drawing.Point(820, 230)
        Me.txtHighLight.Name = "txtHighLight"
        Me.txtHighLight.Size = New System.Drawing.Size(80, 20)
        Me.txtHighLight.Text = ""
        Me.txtHighLight.Visible = False
        Me.txtHighLight.TabIndex = 132
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(820, 252)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.Text = ""
        Me.TextBox1.Visible = False
        Me.TextBox1.TabIndex = 133
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(820, 274)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.Text = ""
        Me.TextBox2.Visible = False
        Me.TextBox2.TabIndex = 134
        '
        'lblButtonTimer
        '
        Me.lblButtonTimer.Location = New System.Drawing.Point(820, 300)
        Me.lblButtonTimer.Name = "lblButtonTimer"
        Me.lblButtonTimer.Size = New System.Drawing.Size(150, 13)
        Me.lblButtonTimer.Text = ""
        Me.lblButtonTimer.Visible = False
        Me.lblButtonTimer.TabIndex = 135
        '
        'chkUnlinkAll
        '
        Me.chkUnlinkAll.AutoSize = True
        Me.chkUnlinkAll.Location = New System.Drawing.Point(820, 320)
        Me.chkUnlinkAll.Name = "chkUnlinkAll"
        Me.chkUnlinkAll.Text = "Unlink all"
        Me.chkUnlinkAll.Visible = False
        Me.chkUnlinkAll.TabIndex = 136
        '
        'lblSkrZones
        '
        Me.lblSkrZones.AutoSize = True
        Me.lblSkrZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkrZones.Location = New System.Drawing.Point(920, 5)
        Me.lblSkrZones.Name = "lblSkrZones"
        Me.lblSkrZones.Text = "Virtual Spkr. Zones"
        Me.lblSkrZones.Visible = False
        Me.lblSkrZones.TabIndex = 137
        '
        'lblSpkr1
        '
        Me.lblSpkr1.AutoSize = True
        Me.lblSpkr1.Location = New System.Drawing.Point(915, 26)
        Me.lblSpkr1.Name = "lblSpkr1"
        Me.lblSpkr1.Text = "1"
        Me.lblSpkr1.Visible = False
        Me.lblSpkr1.TabIndex = 138
        '
        'cbVZ1
        '
        Me.cbVZ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ1.Location = New System.Drawing.Point(935, 23)
        Me.cbVZ1.Name = "cbVZ1"
        Me.cbVZ1.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ1.Visible = False
        Me.cbVZ1.TabIndex = 139
        '
        'cbVZ1_A
        '
        Me.cbVZ1_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ1_A.Location = New System.Drawing.Point(990, 23)
        Me.cbVZ1_A.Name = "cbVZ1_A"
        Me.cbVZ1_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ1_A.Visible = False
        Me.cbVZ1_A.TabIndex = 140
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(915, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "2"
        Me.Label19.Visible = False
        Me.Label19.TabIndex = 141
        '
        'cbVZ2
        '
        Me.cbVZ2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ2.Location = New System.Drawing.Point(935, 48)
        Me.cbVZ2.Name = "cbVZ2"
        Me.cbVZ2.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ2.Visible = False
        Me.cbVZ2.TabIndex = 142
        '
        'cbVZ2_A
        '
        Me.cbVZ2_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ2_A.Location = New System.Drawing.Point(990, 48)
        Me.cbVZ2_A.Name = "cbVZ2_A"
        Me.cbVZ2_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ2_A.Visible = False
        Me.cbVZ2_A.TabIndex = 143
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(915, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "3"
        Me.Label20.Visible = False
        Me.Label20.TabIndex = 144
        '
        'cbVZ3
        '
        Me.cbVZ3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ3.Location = New System.Drawing.Point(935, 73)
        Me.cbVZ3.Name = "cbVZ3"
        Me.cbVZ3.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ3.Visible = False
        Me.cbVZ3.TabIndex = 145
        '
        'cbVZ3_A
        '
        Me.cbVZ3_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ3_A.Location = New System.Drawing.Point(990, 73)
        Me.cbVZ3_A.Name = "cbVZ3_A"
        Me.cbVZ3_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ3_A.Visible = False
        Me.cbVZ3_A.TabIndex = 146
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(915, 101)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "4"
        Me.Label21.Visible = False
        Me.Label21.TabIndex = 147
        '
        'cbVZ4
        '
        Me.cbVZ4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ4.Location = New System.Drawing.Point(935, 98)
        Me.cbVZ4.Name = "cbVZ4"
        Me.cbVZ4.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ4.Visible = False
        Me.cbVZ4.TabIndex = 148
        '
        'cbVZ4_A
        '
        Me.cbVZ4_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ4_A.Location = New System.Drawing.Point(990, 98)
        Me.cbVZ4_A.Name = "cbVZ4_A"
        Me.cbVZ4_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ4_A.Visible = False
        Me.cbVZ4_A.TabIndex = 149
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(915, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "5"
        Me.Label22.Visible = False
        Me.Label22.TabIndex = 150
        '
        'cbVZ5
        '
        Me.cbVZ5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ5.Location = New System.Drawing.Point(935, 123)
        Me.cbVZ5.Name = "cbVZ5"
        Me.cbVZ5.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ5.Visible = False
        Me.cbVZ5.TabIndex = 151
        '
        'cbVZ5_A
        '
        Me.cbVZ5_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ5_A.Location = New System.Drawing.Point(990, 123)
        Me.cbVZ5_A.Name = "cbVZ5_A"
        Me.cbVZ5_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ5_A.Visible = False
        Me.cbVZ5_A.TabIndex = 152
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(915, 151)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "6"
        Me.Label23.Visible = False
        Me.Label23.TabIndex = 153
        '
        'cbVZ6
        '
        Me.cbVZ6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ6.Location = New System.Drawing.Point(935, 148)
        Me.cbVZ6.Name = "cbVZ6"
        Me.cbVZ6.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ6.Visible = False
        Me.cbVZ6.TabIndex = 154
        '
        'cbVZ6_A
        '
        Me.cbVZ6_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ6_A.Location = New System.Drawing.Point(990, 148)
        Me.cbVZ6_A.Name = "cbVZ6_A"
        Me.cbVZ6_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ6_A.Visible = False
        Me.cbVZ6_A.TabIndex = 155
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(915, 176)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "7"
        Me.Label24.Visible = False
        Me.Label24.TabIndex = 156
        '
        'cbVZ7
        '
        Me.cbVZ7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ7.Location = New System.Drawing.Point(935, 173)
        Me.cbVZ7.Name = "cbVZ7"
        Me.cbVZ7.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ7.Visible = False
        Me.cbVZ7.TabIndex = 157
        '
        'cbVZ7_A
        '
        Me.cbVZ7_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ7_A.Location = New System.Drawing.Point(990, 173)
        Me.cbVZ7_A.Name = "cbVZ7_A"
        Me.cbVZ7_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ7_A.Visible = False
        Me.cbVZ7_A.TabIndex = 158
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(915, 201)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "8"
        Me.Label25.Visible = False
        Me.Label25.TabIndex = 159
        '
        'cbVZ8
        '
        Me.cbVZ8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ8.Location = New System.Drawing.Point(935, 198)
        Me.cbVZ8.Name = "cbVZ8"
        Me.cbVZ8.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ8.Visible = False
        Me.cbVZ8.TabIndex = 160
        '
        'cbVZ8_A
        '
        Me.cbVZ8_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ8_A.Location = New System.Drawing.Point(990, 198)
        Me.cbVZ8_A.Name = "cbVZ8_A"
        Me.cbVZ8_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ8_A.Visible = False
        Me.cbVZ8_A.TabIndex = 161
        '
        'chkVZSync
        '
        Me.chkVZSync.AutoSize = True
        Me.chkVZSync.Location = New System.Drawing.Point(935, 225)
        Me.chkVZSync.Name = "chkVZSync"
        Me.chkVZSync.Text = "Sync 1-8"
        Me.chkVZSync.Visible = False
        Me.chkVZSync.TabIndex = 162
        '
        'btnSaveVzones
        '
        Me.btnSaveVzones.Location = New System.Drawing.Point(920, 250)
        Me.btnSaveVzones.Name = "btnSaveVzones"
        Me.btnSaveVzones.Size = New System.Drawing.Size(125, 26)
        Me.btnSaveVzones.Text = "Save Virtual Zones"
        Me.btnSaveVzones.Visible = False
        Me.btnSaveVzones.TabIndex = 163
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(800, 350)
        Me.ShapeContainer1.TabIndex = 164
        Me.ShapeContainer1.TabStop = False
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Rectangle100Hz, Me.RectangleShape1, Me.RectangleShape2, Me.RectangleShape3, Me.RectangleShape4, Me.RectangleShape5, Me.RectangleShape6, Me.RectangleShape7, Me.RectangleShape8, Me.RectangleShape9, Me.RectangleShape10, Me.RectangleShape11, Me.RectangleShape12, Me.RectangleShape13, Me.RectangleShape14, Me.RectangleShape15, Me.RectangleShape16, Me.RectangleShape17, Me.RectangleShape18, Me.RectangleShape19, Me.RectangleShape20, Me.RectangleShape21, Me.RectangleShape22, Me.RectangleShape23, Me.RecShapeInput, Me.LineShape100Hz, Me.line1, Me.line2, Me.line3, Me.line4, Me.line5, Me.line6, Me.line7, Me.line8, Me.line9, Me.line10, Me.line11, Me.line12, Me.line13, Me.line14, Me.line15, Me.line16, Me.line17, Me.line18, Me.line19, Me.line20, Me.LINE21, Me.line22, Me.line23, Me.LineShapeInput, Me.LineShape10, Me.LineShape11, Me.LineShape12})
        '
        'TimerButtons
        '
        Me.TimerButtons.Interval = 200
        '
        'TimerGenMeters
        '
        Me.TimerGenMeters.Enabled = True
        Me.TimerGenMeters.Interval = 200
        '
        'ManagerSM
        '
        Me.ManagerSM.SynchronizingObject = Me
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmMaskingEQ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 350)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Controls.Add(Me.lbl100Hz)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.lbl7)
        Me.Controls.Add(Me.lbl8)
        Me.Controls.Add(Me.lbl9)
        Me.Controls.Add(Me.lbl10)
        Me.Controls.Add(Me.lbl11)
        Me.Controls.Add(Me.lbl12)
        Me.Controls.Add(Me.lbl13)
        Me.Controls.Add(Me.lbl14)
        Me.Controls.Add(Me.lbl15)
        Me.Controls.Add(Me.lbl16)
        Me.Controls.Add(Me.lbl17)
        Me.Controls.Add(Me.lbl18)
        Me.Controls.Add(Me.lbl19)
        Me.Controls.Add(Me.lbl20)
        Me.Controls.Add(Me.lbl100)
        Me.Controls.Add(Me.lbl125)
        Me.Controls.Add(Me.lbl160)
        Me.Controls.Add(Me.lbl200)
        Me.Controls.Add(Me.lbl250)
        Me.Controls.Add(Me.lbl315)
        Me.Controls.Add(Me.lbl400)
        Me.Controls.Add(Me.lbl500)
        Me.Controls.Add(Me.lbl630)
        Me.Controls.Add(Me.lbl800)
        Me.Controls.Add(Me.lbl1k)
        Me.Controls.Add(Me.lbl1250)
        Me.Controls.Add(Me.lbl1600)
        Me.Controls.Add(Me.lbl2k)
        Me.Controls.Add(Me.lbl2500)
        Me.Controls.Add(Me.lbl3150)
        Me.Controls.Add(Me.lbl4k)
        Me.Controls.Add(Me.lbl5k)
        Me.Controls.Add(Me.lbl6300)
        Me.Controls.Add(Me.lbl8k)
        Me.Controls.Add(Me.lbl10k)
        Me.Controls.Add(Me.lblPlus12)
        Me.Controls.Add(Me.lblplus10)
        Me.Controls.Add(Me.lblZero)
        Me.Controls.Add(Me.lblMinus10)
        Me.Controls.Add(Me.lblMinus18)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me.lblHpass)
        Me.Controls.Add(Me.lblHP125)
        Me.Controls.Add(Me.lblHP160)
        Me.Controls.Add(Me.lblHP200)
        Me.Controls.Add(Me.lblHP250)
        Me.Controls.Add(Me.lblHP315)
        Me.Controls.Add(Me.lbl22)
        Me.Controls.Add(Me.lblLowPass)
        Me.Controls.Add(Me.lblLP10k)
        Me.Controls.Add(Me.lblLP4k)
        Me.Controls.Add(Me.lblLP1k)
        Me.Controls.Add(Me.lblLP250)
        Me.Controls.Add(Me.lblMaskLevel)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.lblLvlPlus12)
        Me.Controls.Add(Me.lbllvlzero)
        Me.Controls.Add(Me.lbllvlminus10)
        Me.Controls.Add(Me.lbllvlminus20)
        Me.Controls.Add(Me.lbllvlminus100)
        Me.Controls.Add(Me.lblInput)
        Me.Controls.Add(Me.lblLvldB)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.lblINPlus12)
        Me.Controls.Add(Me.lblIN0)
        Me.Controls.Add(Me.lblINminus10)
        Me.Controls.Add(Me.lblINminus20)
        Me.Controls.Add(Me.lblINminus100)
        Me.Controls.Add(Me.lblInLevel)
        Me.Controls.Add(Me.lblInSetVal)
        Me.Controls.Add(Me.rb_12RollOff)
        Me.Controls.Add(Me.rb_6RollOff)
        Me.Controls.Add(Me.pbox_EQ)
        Me.Controls.Add(Me.lblGPlus12)
        Me.Controls.Add(Me.lblGPlus10)
        Me.Controls.Add(Me.lblGPlus5)
        Me.Controls.Add(Me.lblGZero)
        Me.Controls.Add(Me.lblGminus5)
        Me.Controls.Add(Me.lblGminus10)
        Me.Controls.Add(Me.lblGminus15)
        Me.Controls.Add(Me.lblGminus18)
        Me.Controls.Add(Me.cmbGenNo)
        Me.Controls.Add(Me.btnGenAB)
        Me.Controls.Add(Me.btnGenC)
        Me.Controls.Add(Me.btnGenD)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.GenAmeter)
        Me.Controls.Add(Me.PictureBoxA)
        Me.Controls.Add(Me.LabelB)
        Me.Controls.Add(Me.GenBmeter)
        Me.Controls.Add(Me.PictureBoxB)
        Me.Controls.Add(Me.LabelC)
        Me.Controls.Add(Me.GenCmeter)
        Me.Controls.Add(Me.PictureBoxC)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.GenDmeter)
        Me.Controls.Add(Me.PictureBoxD)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.btnAE)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btnFlat)
        Me.Controls.Add(Me.btnSelectLeft)
        Me.Controls.Add(Me.btnSelectRight)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtGenDemo)
        Me.Controls.Add(Me.txtGenLevel)
        Me.Controls.Add(Me.txtA1)
        Me.Controls.Add(Me.txtA2)
        Me.Controls.Add(Me.txtB1)
        Me.Controls.Add(Me.txtB2)
        Me.Controls.Add(Me.txtC1)
        Me.Controls.Add(Me.txtC2)
        Me.Controls.Add(Me.txtLowPassLevel)
        Me.Controls.Add(Me.txtLowPassLevel2)
        Me.Controls.Add(Me.txtLowPassLevel3)
        Me.Controls.Add(Me.txtHighLight)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.lblButtonTimer)
        Me.Controls.Add(Me.chkUnlinkAll)
        Me.Controls.Add(Me.lblSkrZones)
        Me.Controls.Add(Me.lblSpkr1)
        Me.Controls.Add(Me.cbVZ1)
        Me.Controls.Add(Me.cbVZ1_A)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cbVZ2)
        Me.Controls.Add(Me.cbVZ2_A)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cbVZ3)
        Me.Controls.Add(Me.cbVZ3_A)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cbVZ4)
        Me.Controls.Add(Me.cbVZ4_A)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cbVZ5)
        Me.Controls.Add(Me.cbVZ5_A)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cbVZ6)
        Me.Controls.Add(Me.cbVZ6_A)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cbVZ7)
        Me.Controls.Add(Me.cbVZ7_A)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cbVZ8)
        Me.Controls.Add(Me.cbVZ8_A)
        Me.Controls.Add(Me.chkVZSync)
        Me.Controls.Add(Me.btnSaveVzones)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMaskingEQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Masking Generators and EQ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
