Partial Class frmOutput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutput))
        Me.cmbOutCh = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbln4 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.lblMute = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lblNetLevel = New System.Windows.Forms.Label()
        Me.lblAnLevel = New System.Windows.Forms.Label()
        Me.lblNetwork = New System.Windows.Forms.Label()
        Me.lblLevelNet = New System.Windows.Forms.Label()
        Me.lblAnalogOut = New System.Windows.Forms.Label()
        Me.lblLevelAnal = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.txtm4 = New System.Windows.Forms.TextBox()
        Me.txtm3 = New System.Windows.Forms.TextBox()
        Me.txtm2 = New System.Windows.Forms.TextBox()
        Me.txtm1 = New System.Windows.Forms.TextBox()
        Me.lblD = New System.Windows.Forms.Label()
        Me.lblC = New System.Windows.Forms.Label()
        Me.lblB = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.txt8 = New System.Windows.Forms.TextBox()
        Me.txt7 = New System.Windows.Forms.TextBox()
        Me.txt6 = New System.Windows.Forms.TextBox()
        Me.txt4 = New System.Windows.Forms.TextBox()
        Me.txt3 = New System.Windows.Forms.TextBox()
        Me.txt2 = New System.Windows.Forms.TextBox()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.SliderNetOut = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderAnalOut = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShapeAnalOut = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.SliderMaskD = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderMaskC = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderMaskB = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderMaskA = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.SliderNet8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderNet7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderNet6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderNet5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderNet4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderNet3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderNet2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SliderNet1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.CompMeter = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TimerOut1 = New System.Windows.Forms.Timer(Me.components)
        Me.Manager1 = New Dart.Snmp.Manager(Me.components)
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnSelectLeft = New System.Windows.Forms.Button()
        Me.btnSelectRight = New System.Windows.Forms.Button()
        Me.txtOutLevel = New System.Windows.Forms.TextBox()
        Me.txtOutNetworkLevel = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblNetworkOut = New System.Windows.Forms.Label()
        Me.lblAnalog = New System.Windows.Forms.Label()
        Me.TimerOutMeters = New System.Windows.Forms.Timer(Me.components)
        Me.VuAnalOut = New System.Windows.Forms.PictureBox()
        Me.VuNetOut = New System.Windows.Forms.PictureBox()
        Me.TimerButtons = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDemoMaskingA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDemoVolume = New System.Windows.Forms.Timer(Me.components)
        Me.lblDemoMixVol = New System.Windows.Forms.Label()
        Me.TimerDemoMaskingB = New System.Windows.Forms.Timer(Me.components)
        Me.lblMaskADemo = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TimerCappuccino = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRock = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TimerDoctorPage = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblMaskBDemo = New System.Windows.Forms.Label()
        Me.TimerBlues = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMusicMeters = New System.Windows.Forms.Timer(Me.components)
        Me.TimerReggae = New System.Windows.Forms.Timer(Me.components)
        Me.labelDev = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSpkr = New System.Windows.Forms.Label()
        Me.txtDB1 = New System.Windows.Forms.TextBox()
        Me.txtDB2 = New System.Windows.Forms.TextBox()
        Me.txtDB4 = New System.Windows.Forms.TextBox()
        Me.txtDB3 = New System.Windows.Forms.TextBox()
        Me.txtDB8 = New System.Windows.Forms.TextBox()
        Me.txtDB7 = New System.Windows.Forms.TextBox()
        Me.txtDB6 = New System.Windows.Forms.TextBox()
        Me.txtDB5 = New System.Windows.Forms.TextBox()
        Me.txtDB12 = New System.Windows.Forms.TextBox()
        Me.txtDB11 = New System.Windows.Forms.TextBox()
        Me.txtDB10 = New System.Windows.Forms.TextBox()
        Me.txtDB9 = New System.Windows.Forms.TextBox()
        Me.txtDB13 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TimerMozart = New System.Windows.Forms.Timer(Me.components)
        Me.TimerExitAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtmA = New System.Windows.Forms.TextBox()
        Me.txtmB = New System.Windows.Forms.TextBox()
        Me.ch1Adj = New System.Windows.Forms.Label()
        Me.ch2Adj = New System.Windows.Forms.Label()
        Me.ch3Adj = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ch4Adj = New System.Windows.Forms.Label()
        Me.ch5Adj = New System.Windows.Forms.Label()
        Me.ch6Adj = New System.Windows.Forms.Label()
        Me.ch7Adj = New System.Windows.Forms.Label()
        Me.ch8Adj = New System.Windows.Forms.Label()
        Me.lblMaskAAdj = New System.Windows.Forms.Label()
        Me.lblMaskBAdj = New System.Windows.Forms.Label()
        Me.txtHighLighted = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPageCtr1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPageCtr2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TimerCountry = New System.Windows.Forms.Timer(Me.components)
        Me.txtOutputDemo = New System.Windows.Forms.TextBox()
        Me.chkActiveEmitter = New System.Windows.Forms.CheckBox()
        Me.cbVZ1 = New System.Windows.Forms.ComboBox()
        Me.cbVZ2 = New System.Windows.Forms.ComboBox()
        Me.cbVZ3 = New System.Windows.Forms.ComboBox()
        Me.cbVZ4 = New System.Windows.Forms.ComboBox()
        Me.cbVZ8 = New System.Windows.Forms.ComboBox()
        Me.cbVZ7 = New System.Windows.Forms.ComboBox()
        Me.cbVZ6 = New System.Windows.Forms.ComboBox()
        Me.cbVZ5 = New System.Windows.Forms.ComboBox()
        Me.lblSkrZones = New System.Windows.Forms.Label()
        Me.cbVZ1_A = New System.Windows.Forms.ComboBox()
        Me.cbVZ2_A = New System.Windows.Forms.ComboBox()
        Me.cbVZ3_A = New System.Windows.Forms.ComboBox()
        Me.cbVZ4_A = New System.Windows.Forms.ComboBox()
        Me.cbVZ5_A = New System.Windows.Forms.ComboBox()
        Me.cbVZ6_A = New System.Windows.Forms.ComboBox()
        Me.cbVZ7_A = New System.Windows.Forms.ComboBox()
        Me.cbVZ8_A = New System.Windows.Forms.ComboBox()
        Me.btnSaveVzones = New System.Windows.Forms.Button()
        Me.lblSpkr1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkVZSync = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VuAnalOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VuNetOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbOutCh
        '
        Me.cmbOutCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutCh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOutCh.ForeColor = System.Drawing.Color.Black
        Me.cmbOutCh.Location = New System.Drawing.Point(389, 6)
        Me.cmbOutCh.Name = "cmbOutCh"
        Me.cmbOutCh.Size = New System.Drawing.Size(182, 24)
        Me.cmbOutCh.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(6, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(377, 219)
        Me.TabControl1.TabIndex = 85
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(369, 193)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "12  input 1 output mixer"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Silver
        Me.GroupBox3.Controls.Add(Me.lbln4)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.lbl0)
        Me.GroupBox3.Controls.Add(Me.lblMute)
        Me.GroupBox3.Controls.Add(Me.lbl12)
        Me.GroupBox3.Controls.Add(Me.lblNetLevel)
        Me.GroupBox3.Controls.Add(Me.lblAnLevel)
        Me.GroupBox3.Controls.Add(Me.lblNetwork)
        Me.GroupBox3.Controls.Add(Me.lblLevelNet)
        Me.GroupBox3.Controls.Add(Me.lblAnalogOut)
        Me.GroupBox3.Controls.Add(Me.lblLevelAnal)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.lbl8)
        Me.GroupBox3.Controls.Add(Me.txtm4)
        Me.GroupBox3.Controls.Add(Me.txtm3)
        Me.GroupBox3.Controls.Add(Me.txtm2)
        Me.GroupBox3.Controls.Add(Me.txtm1)
        Me.GroupBox3.Controls.Add(Me.lblD)
        Me.GroupBox3.Controls.Add(Me.lblC)
        Me.GroupBox3.Controls.Add(Me.lblB)
        Me.GroupBox3.Controls.Add(Me.lblA)
        Me.GroupBox3.Controls.Add(Me.lbl7)
        Me.GroupBox3.Controls.Add(Me.txt8)
        Me.GroupBox3.Controls.Add(Me.txt7)
        Me.GroupBox3.Controls.Add(Me.txt6)
        Me.GroupBox3.Controls.Add(Me.txt4)
        Me.GroupBox3.Controls.Add(Me.txt3)
        Me.GroupBox3.Controls.Add(Me.txt2)
        Me.GroupBox3.Controls.Add(Me.txt1)
        Me.GroupBox3.Controls.Add(Me.txt5)
        Me.GroupBox3.Controls.Add(Me.lbl6)
        Me.GroupBox3.Controls.Add(Me.lbl5)
        Me.GroupBox3.Controls.Add(Me.lbl4)
        Me.GroupBox3.Controls.Add(Me.lbl3)
        Me.GroupBox3.Controls.Add(Me.lbl2)
        Me.GroupBox3.Controls.Add(Me.lbl1)
        Me.GroupBox3.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(1, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(366, 181)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        '
        'lbln4
        '
        Me.lbln4.AutoSize = True
        Me.lbln4.BackColor = System.Drawing.Color.Transparent
        Me.lbln4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbln4.Location = New System.Drawing.Point(319, 165)
        Me.lbln4.Name = "lbln4"
        Me.lbln4.Size = New System.Drawing.Size(39, 12)
        Me.lbln4.TabIndex = 151
        Me.lbln4.Text = "network"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(273, 165)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 12)
        Me.Label26.TabIndex = 150
        Me.Label26.Text = "analog"
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.BackColor = System.Drawing.Color.Transparent
        Me.lbl0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0.Location = New System.Drawing.Point(304, 78)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(21, 12)
        Me.lbl0.TabIndex = 157
        Me.lbl0.Text = "0dB"
        '
        'lblMute
        '
        Me.lblMute.AutoSize = True
        Me.lblMute.BackColor = System.Drawing.Color.Transparent
        Me.lblMute.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMute.Location = New System.Drawing.Point(304, 123)
        Me.lblMute.Name = "lblMute"
        Me.lblMute.Size = New System.Drawing.Size(27, 12)
        Me.lblMute.TabIndex = 156
        Me.lblMute.Text = "Mute"
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.BackColor = System.Drawing.Color.Transparent
        Me.lbl12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(304, 43)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(20, 12)
        Me.lbl12.TabIndex = 155
        Me.lbl12.Text = "+12"
        '
        'lblNetLevel
        '
        Me.lblNetLevel.AutoSize = True
        Me.lblNetLevel.BackColor = System.Drawing.Color.Gainsboro
        Me.lblNetLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetLevel.Location = New System.Drawing.Point(321, 146)
        Me.lblNetLevel.Name = "lblNetLevel"
        Me.lblNetLevel.Size = New System.Drawing.Size(26, 17)
        Me.lblNetLevel.TabIndex = 154
        Me.lblNetLevel.Text = "0.0"
        '
        'lblAnLevel
        '
        Me.lblAnLevel.AutoSize = True
        Me.lblAnLevel.BackColor = System.Drawing.Color.Gainsboro
        Me.lblAnLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAnLevel.Location = New System.Drawing.Point(274, 146)
        Me.lblAnLevel.Name = "lblAnLevel"
        Me.lblAnLevel.Size = New System.Drawing.Size(26, 17)
        Me.lblAnLevel.TabIndex = 153
        Me.lblAnLevel.Text = "0.0"
        '
        'lblNetwork
        '
        Me.lblNetwork.AutoSize = True
        Me.lblNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetwork.Location = New System.Drawing.Point(315, 13)
        Me.lblNetwork.Name = "lblNetwork"
        Me.lblNetwork.Size = New System.Drawing.Size(46, 12)
        Me.lblNetwork.TabIndex = 90
        Me.lblNetwork.Text = "network"
        '
        'lblLevelNet
        '
        Me.lblLevelNet.AutoSize = True
        Me.lblLevelNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelNet.ForeColor = System.Drawing.Color.Black
        Me.lblLevelNet.Location = New System.Drawing.Point(322, 25)
        Me.lblLevelNet.Name = "lblLevelNet"
        Me.lblLevelNet.Size = New System.Drawing.Size(30, 12)
        Me.lblLevelNet.TabIndex = 89
        Me.lblLevelNet.Text = "level"
        '
        'lblAnalogOut
        '
        Me.lblAnalogOut.AutoSize = True
        Me.lblAnalogOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalogOut.Location = New System.Drawing.Point(271, 13)
        Me.lblAnalogOut.Name = "lblAnalogOut"
        Me.lblAnalogOut.Size = New System.Drawing.Size(38, 12)
        Me.lblAnalogOut.TabIndex = 88
        Me.lblAnalogOut.Text = "analog"
        '
        'lblLevelAnal
        '
        Me.lblLevelAnal.AutoSize = True
        Me.lblLevelAnal.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelAnal.ForeColor = System.Drawing.Color.Black
        Me.lblLevelAnal.Location = New System.Drawing.Point(275, 25)
        Me.lblLevelAnal.Name = "lblLevelAnal"
        Me.lblLevelAnal.Size = New System.Drawing.Size(30, 12)
        Me.lblLevelAnal.TabIndex = 87
        Me.lblLevelAnal.Text = "level"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label16.Location = New System.Drawing.Point(171, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 84
        Me.Label16.Text = "internal generators"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(8, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 13)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "audio channels"
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl8.Location = New System.Drawing.Point(142, 36)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(11, 12)
        Me.lbl8.TabIndex = 82
        Me.lbl8.Text = "8"
        '
        'txtm4
        '
        Me.txtm4.BackColor = System.Drawing.Color.Gainsboro
        Me.txtm4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtm4.ForeColor = System.Drawing.Color.Black
        Me.txtm4.Location = New System.Drawing.Point(229, 156)
        Me.txtm4.Name = "txtm4"
        Me.txtm4.ReadOnly = True
        Me.txtm4.Size = New System.Drawing.Size(30, 18)
        Me.txtm4.TabIndex = 81
        Me.txtm4.TabStop = False
        '
        'txtm3
        '
        Me.txtm3.BackColor = System.Drawing.Color.Gainsboro
        Me.txtm3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtm3.ForeColor = System.Drawing.Color.Black
        Me.txtm3.Location = New System.Drawing.Point(211, 135)
        Me.txtm3.Name = "txtm3"
        Me.txtm3.ReadOnly = True
        Me.txtm3.Size = New System.Drawing.Size(30, 18)
        Me.txtm3.TabIndex = 80
        Me.txtm3.TabStop = False
        '
        'txtm2
        '
        Me.txtm2.BackColor = System.Drawing.Color.Gainsboro
        Me.txtm2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtm2.ForeColor = System.Drawing.Color.Black
        Me.txtm2.Location = New System.Drawing.Point(190, 156)
        Me.txtm2.Name = "txtm2"
        Me.txtm2.ReadOnly = True
        Me.txtm2.Size = New System.Drawing.Size(30, 18)
        Me.txtm2.TabIndex = 79
        Me.txtm2.TabStop = False
        '
        'txtm1
        '
        Me.txtm1.BackColor = System.Drawing.Color.Gainsboro
        Me.txtm1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtm1.ForeColor = System.Drawing.Color.Black
        Me.txtm1.Location = New System.Drawing.Point(172, 135)
        Me.txtm1.Name = "txtm1"
        Me.txtm1.ReadOnly = True
        Me.txtm1.Size = New System.Drawing.Size(30, 18)
        Me.txtm1.TabIndex = 78
        Me.txtm1.TabStop = False
        '
        'lblD
        '
        Me.lblD.AutoSize = True
        Me.lblD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblD.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblD.Location = New System.Drawing.Point(236, 36)
        Me.lblD.Name = "lblD"
        Me.lblD.Size = New System.Drawing.Size(13, 12)
        Me.lblD.TabIndex = 77
        Me.lblD.Text = "D"
        '
        'lblC
        '
        Me.lblC.AutoSize = True
        Me.lblC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblC.Location = New System.Drawing.Point(217, 36)
        Me.lblC.Name = "lblC"
        Me.lblC.Size = New System.Drawing.Size(13, 12)
        Me.lblC.TabIndex = 76
        Me.lblC.Text = "C"
        '
        'lblB
        '
        Me.lblB.AutoSize = True
        Me.lblB.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblB.Location = New System.Drawing.Point(199, 36)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(12, 12)
        Me.lblB.TabIndex = 75
        Me.lblB.Text = "B"
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblA.Location = New System.Drawing.Point(180, 36)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(13, 12)
        Me.lblA.TabIndex = 74
        Me.lblA.Text = "A"
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl7.Location = New System.Drawing.Point(123, 36)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(11, 12)
        Me.lbl7.TabIndex = 73
        Me.lbl7.Text = "7"
        '
        'txt8
        '
        Me.txt8.BackColor = System.Drawing.Color.Gainsboro
        Me.txt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt8.ForeColor = System.Drawing.Color.Black
        Me.txt8.Location = New System.Drawing.Point(136, 156)
        Me.txt8.Name = "txt8"
        Me.txt8.ReadOnly = True
        Me.txt8.Size = New System.Drawing.Size(30, 18)
        Me.txt8.TabIndex = 71
        Me.txt8.TabStop = False
        '
        'txt7
        '
        Me.txt7.BackColor = System.Drawing.Color.Gainsboro
        Me.txt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt7.ForeColor = System.Drawing.Color.Black
        Me.txt7.Location = New System.Drawing.Point(117, 135)
        Me.txt7.Name = "txt7"
        Me.txt7.ReadOnly = True
        Me.txt7.Size = New System.Drawing.Size(30, 18)
        Me.txt7.TabIndex = 70
        Me.txt7.TabStop = False
        '
        'txt6
        '
        Me.txt6.BackColor = System.Drawing.Color.Gainsboro
        Me.txt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt6.ForeColor = System.Drawing.Color.Black
        Me.txt6.Location = New System.Drawing.Point(98, 156)
        Me.txt6.Name = "txt6"
        Me.txt6.ReadOnly = True
        Me.txt6.Size = New System.Drawing.Size(30, 18)
        Me.txt6.TabIndex = 69
        Me.txt6.TabStop = False
        '
        'txt4
        '
        Me.txt4.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4.ForeColor = System.Drawing.Color.Black
        Me.txt4.Location = New System.Drawing.Point(61, 156)
        Me.txt4.Name = "txt4"
        Me.txt4.ReadOnly = True
        Me.txt4.Size = New System.Drawing.Size(30, 18)
        Me.txt4.TabIndex = 68
        Me.txt4.TabStop = False
        '
        'txt3
        '
        Me.txt3.BackColor = System.Drawing.Color.Gainsboro
        Me.txt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3.ForeColor = System.Drawing.Color.Black
        Me.txt3.Location = New System.Drawing.Point(41, 135)
        Me.txt3.Name = "txt3"
        Me.txt3.ReadOnly = True
        Me.txt3.Size = New System.Drawing.Size(30, 18)
        Me.txt3.TabIndex = 67
        Me.txt3.TabStop = False
        '
        'txt2
        '
        Me.txt2.BackColor = System.Drawing.Color.Gainsboro
        Me.txt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2.ForeColor = System.Drawing.Color.Black
        Me.txt2.Location = New System.Drawing.Point(22, 156)
        Me.txt2.Name = "txt2"
        Me.txt2.ReadOnly = True
        Me.txt2.Size = New System.Drawing.Size(30, 18)
        Me.txt2.TabIndex = 66
        Me.txt2.TabStop = False
        '
        'txt1
        '
        Me.txt1.BackColor = System.Drawing.Color.Gainsboro
        Me.txt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt1.ForeColor = System.Drawing.Color.Black
        Me.txt1.Location = New System.Drawing.Point(7, 135)
        Me.txt1.Name = "txt1"
        Me.txt1.ReadOnly = True
        Me.txt1.Size = New System.Drawing.Size(28, 18)
        Me.txt1.TabIndex = 65
        Me.txt1.TabStop = False
        '
        'txt5
        '
        Me.txt5.BackColor = System.Drawing.Color.Gainsboro
        Me.txt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt5.ForeColor = System.Drawing.Color.Black
        Me.txt5.Location = New System.Drawing.Point(79, 135)
        Me.txt5.Name = "txt5"
        Me.txt5.ReadOnly = True
        Me.txt5.Size = New System.Drawing.Size(30, 18)
        Me.txt5.TabIndex = 64
        Me.txt5.TabStop = False
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl6.Location = New System.Drawing.Point(104, 36)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(11, 12)
        Me.lbl6.TabIndex = 50
        Me.lbl6.Text = "6"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl5.Location = New System.Drawing.Point(85, 36)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(11, 12)
        Me.lbl5.TabIndex = 49
        Me.lbl5.Text = "5"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl4.Location = New System.Drawing.Point(66, 36)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(11, 12)
        Me.lbl4.TabIndex = 48
        Me.lbl4.Text = "4"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl3.Location = New System.Drawing.Point(47, 36)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(11, 12)
        Me.lbl3.TabIndex = 47
        Me.lbl3.Text = "3"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl2.Location = New System.Drawing.Point(28, 36)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(11, 12)
        Me.lbl2.TabIndex = 46
        Me.lbl2.Text = "2"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl1.Location = New System.Drawing.Point(9, 36)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(11, 12)
        Me.lbl1.TabIndex = 45
        Me.lbl1.Text = "1"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 17)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SliderNetOut, Me.SliderAnalOut, Me.LineShape14, Me.LineShapeAnalOut, Me.SliderMaskD, Me.SliderMaskC, Me.SliderMaskB, Me.SliderMaskA, Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.SliderNet8, Me.SliderNet7, Me.SliderNet6, Me.SliderNet5, Me.SliderNet4, Me.SliderNet3, Me.SliderNet2, Me.SliderNet1, Me.LineShape2, Me.LineShape1, Me.LineShape3, Me.LineShape4, Me.LineShape5, Me.LineShape6, Me.LineShape7, Me.LineShape8})
        Me.ShapeContainer1.Size = New System.Drawing.Size(360, 161)
        Me.ShapeContainer1.TabIndex = 72
        Me.ShapeContainer1.TabStop = False
        '
        'SliderNetOut
        '
        Me.SliderNetOut.FillColor = System.Drawing.Color.DarkGray
        Me.SliderNetOut.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNetOut.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNetOut.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNetOut.Location = New System.Drawing.Point(331, 54)
        Me.SliderNetOut.Name = "SliderNetOut"
        Me.SliderNetOut.Size = New System.Drawing.Size(8, 14)
        '
        'SliderAnalOut
        '
        Me.SliderAnalOut.BackColor = System.Drawing.Color.DarkGray
        Me.SliderAnalOut.BorderColor = System.Drawing.Color.Black
        Me.SliderAnalOut.FillColor = System.Drawing.Color.DarkGray
        Me.SliderAnalOut.FillGradientColor = System.Drawing.Color.Black
        Me.SliderAnalOut.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderAnalOut.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderAnalOut.Location = New System.Drawing.Point(284, 106)
        Me.SliderAnalOut.Name = "SliderAnalOut"
        Me.SliderAnalOut.SelectionColor = System.Drawing.Color.Black
        Me.SliderAnalOut.Size = New System.Drawing.Size(8, 14)
        '
        'LineShape14
        '
        Me.LineShape14.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape14.BorderWidth = 2
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 335
        Me.LineShape14.X2 = 335
        Me.LineShape14.Y1 = 123
        Me.LineShape14.Y2 = 25
        '
        'LineShapeAnalOut
        '
        Me.LineShapeAnalOut.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShapeAnalOut.BorderWidth = 2
        Me.LineShapeAnalOut.Name = "LineShapeAnalOut"
        Me.LineShapeAnalOut.X1 = 288
        Me.LineShapeAnalOut.X2 = 288
        Me.LineShapeAnalOut.Y1 = 123
        Me.LineShapeAnalOut.Y2 = 25
        '
        'SliderMaskD
        '
        Me.SliderMaskD.BorderColor = System.Drawing.Color.Black
        Me.SliderMaskD.FillColor = System.Drawing.Color.SpringGreen
        Me.SliderMaskD.FillGradientColor = System.Drawing.Color.Black
        Me.SliderMaskD.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderMaskD.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderMaskD.Location = New System.Drawing.Point(237, 94)
        Me.SliderMaskD.Name = "RectangleShape12"
        Me.SliderMaskD.Size = New System.Drawing.Size(8, 14)
        Me.SliderMaskD.Tag = "8"
        '
        'SliderMaskC
        '
        Me.SliderMaskC.BorderColor = System.Drawing.Color.Black
        Me.SliderMaskC.FillColor = System.Drawing.Color.SpringGreen
        Me.SliderMaskC.FillGradientColor = System.Drawing.Color.Black
        Me.SliderMaskC.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderMaskC.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderMaskC.Location = New System.Drawing.Point(217, 94)
        Me.SliderMaskC.Name = "SliderMaskC"
        Me.SliderMaskC.Size = New System.Drawing.Size(8, 14)
        Me.SliderMaskC.Tag = "7"
        '
        'SliderMaskB
        '
        Me.SliderMaskB.BorderColor = System.Drawing.Color.Black
        Me.SliderMaskB.FillColor = System.Drawing.Color.SpringGreen
        Me.SliderMaskB.FillGradientColor = System.Drawing.Color.Black
        Me.SliderMaskB.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderMaskB.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderMaskB.Location = New System.Drawing.Point(197, 94)
        Me.SliderMaskB.Name = "SliderMaskB"
        Me.SliderMaskB.Size = New System.Drawing.Size(8, 14)
        Me.SliderMaskB.Tag = "6"
        '
        'SliderMaskA
        '
        Me.SliderMaskA.BorderColor = System.Drawing.Color.Black
        Me.SliderMaskA.FillColor = System.Drawing.Color.SpringGreen
        Me.SliderMaskA.FillGradientColor = System.Drawing.Color.Black
        Me.SliderMaskA.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderMaskA.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderMaskA.Location = New System.Drawing.Point(177, 93)
        Me.SliderMaskA.Name = "SliderMaskA"
        Me.SliderMaskA.Size = New System.Drawing.Size(8, 14)
        Me.SliderMaskA.Tag = "5"
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape12.BorderWidth = 2
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 241
        Me.LineShape12.X2 = 241
        Me.LineShape12.Y1 = 113
        Me.LineShape12.Y2 = 34
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape11.BorderWidth = 2
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 221
        Me.LineShape11.X2 = 221
        Me.LineShape11.Y1 = 113
        Me.LineShape11.Y2 = 34
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape10.BorderWidth = 2
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 201
        Me.LineShape10.X2 = 201
        Me.LineShape10.Y1 = 113
        Me.LineShape10.Y2 = 34
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape9.BorderWidth = 2
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 181
        Me.LineShape9.X2 = 181
        Me.LineShape9.Y1 = 113
        Me.LineShape9.Y2 = 34
        '
        'SliderNet8
        '
        Me.SliderNet8.BorderColor = System.Drawing.Color.Black
        Me.SliderNet8.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet8.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet8.Location = New System.Drawing.Point(137, 94)
        Me.SliderNet8.Name = "SliderNet8"
        Me.SliderNet8.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet8.Tag = "8"
        '
        'SliderNet7
        '
        Me.SliderNet7.BorderColor = System.Drawing.Color.Black
        Me.SliderNet7.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet7.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet7.Location = New System.Drawing.Point(118, 94)
        Me.SliderNet7.Name = "SliderNet7"
        Me.SliderNet7.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet7.Tag = "7"
        '
        'SliderNet6
        '
        Me.SliderNet6.BorderColor = System.Drawing.Color.Black
        Me.SliderNet6.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet6.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet6.Location = New System.Drawing.Point(99, 94)
        Me.SliderNet6.Name = "SliderNet6"
        Me.SliderNet6.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet6.Tag = "6"
        '
        'SliderNet5
        '
        Me.SliderNet5.BorderColor = System.Drawing.Color.Black
        Me.SliderNet5.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet5.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet5.Location = New System.Drawing.Point(80, 94)
        Me.SliderNet5.Name = "SliderNet5"
        Me.SliderNet5.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet5.Tag = "5"
        '
        'SliderNet4
        '
        Me.SliderNet4.BorderColor = System.Drawing.Color.Black
        Me.SliderNet4.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet4.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet4.Location = New System.Drawing.Point(61, 94)
        Me.SliderNet4.Name = "SliderNet4"
        Me.SliderNet4.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet4.Tag = "4"
        '
        'SliderNet3
        '
        Me.SliderNet3.BorderColor = System.Drawing.Color.Black
        Me.SliderNet3.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet3.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet3.Location = New System.Drawing.Point(41, 94)
        Me.SliderNet3.Name = "SliderNet3"
        Me.SliderNet3.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet3.Tag = "3"
        '
        'SliderNet2
        '
        Me.SliderNet2.BorderColor = System.Drawing.Color.Black
        Me.SliderNet2.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet2.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet2.Location = New System.Drawing.Point(22, 94)
        Me.SliderNet2.Name = "SliderNet2"
        Me.SliderNet2.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet2.Tag = "2"
        '
        'SliderNet1
        '
        Me.SliderNet1.BorderColor = System.Drawing.Color.Black
        Me.SliderNet1.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.SliderNet1.FillGradientColor = System.Drawing.Color.Black
        Me.SliderNet1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderNet1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderNet1.Location = New System.Drawing.Point(5, 94)
        Me.SliderNet1.Name = "SliderNet1"
        Me.SliderNet1.Size = New System.Drawing.Size(8, 14)
        Me.SliderNet1.Tag = "1"
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 26
        Me.LineShape2.X2 = 26
        Me.LineShape2.Y1 = 113
        Me.LineShape2.Y2 = 34
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 9
        Me.LineShape1.X2 = 9
        Me.LineShape1.Y1 = 113
        Me.LineShape1.Y2 = 34
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape3.BorderWidth = 2
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 45
        Me.LineShape3.X2 = 45
        Me.LineShape3.Y1 = 113
        Me.LineShape3.Y2 = 34
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape4.BorderWidth = 2
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 65
        Me.LineShape4.X2 = 65
        Me.LineShape4.Y1 = 113
        Me.LineShape4.Y2 = 34
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape5.BorderWidth = 2
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 84
        Me.LineShape5.X2 = 84
        Me.LineShape5.Y1 = 113
        Me.LineShape5.Y2 = 34
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape6.BorderWidth = 2
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 103
        Me.LineShape6.X2 = 103
        Me.LineShape6.Y1 = 113
        Me.LineShape6.Y2 = 34
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape7.BorderWidth = 2
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 122
        Me.LineShape7.X2 = 122
        Me.LineShape7.Y1 = 113
        Me.LineShape7.Y2 = 34
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape8.BorderWidth = 2
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 141
        Me.LineShape8.X2 = 141
        Me.LineShape8.Y1 = 113
        Me.LineShape8.Y2 = 34
        '
        'CompMeter
        '
        Me.CompMeter.BackColor = System.Drawing.Color.Red
        Me.CompMeter.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.CompMeter.Location = New System.Drawing.Point(26, 12)
        Me.CompMeter.Name = "CompMeter"
        Me.CompMeter.Size = New System.Drawing.Size(18, 5)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.Black
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.Location = New System.Drawing.Point(26, 12)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(18, 120)
        '
        'TimerOut1
        '
        '
        'Manager1
        '
        Me.Manager1.SynchronizingObject = Me
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackColor = System.Drawing.Color.Red
        Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape2.Location = New System.Drawing.Point(280, 1)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(18, 5)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BackColor = System.Drawing.Color.Black
        Me.RectangleShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape3.Location = New System.Drawing.Point(280, 1)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(18, 100)
        '
        'btn8
        '
        Me.btn8.Location = New System.Drawing.Point(534, 68)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(37, 29)
        Me.btn8.TabIndex = 8
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Location = New System.Drawing.Point(485, 68)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(37, 29)
        Me.btn7.TabIndex = 7
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Location = New System.Drawing.Point(437, 68)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(37, 29)
        Me.btn6.TabIndex = 6
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Location = New System.Drawing.Point(389, 68)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(37, 29)
        Me.btn5.TabIndex = 5
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(534, 33)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(37, 29)
        Me.btn4.TabIndex = 4
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(485, 33)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(37, 29)
        Me.btn3.TabIndex = 3
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(437, 33)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(37, 29)
        Me.btn2.TabIndex = 2
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.LightSlateGray
        Me.btn1.Location = New System.Drawing.Point(389, 33)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(37, 29)
        Me.btn1.TabIndex = 1
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(484, 185)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 36)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "lower"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(532, 185)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 36)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "raise"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnSelectLeft
        '
        Me.btnSelectLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectLeft.Image = CType(resources.GetObject("btnSelectLeft.Image"), System.Drawing.Image)
        Me.btnSelectLeft.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectLeft.Location = New System.Drawing.Point(387, 185)
        Me.btnSelectLeft.Name = "btnSelectLeft"
        Me.btnSelectLeft.Size = New System.Drawing.Size(42, 36)
        Me.btnSelectLeft.TabIndex = 11
        Me.btnSelectLeft.Text = "select"
        Me.btnSelectLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSelectLeft.UseVisualStyleBackColor = True
        '
        'btnSelectRight
        '
        Me.btnSelectRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectRight.Image = CType(resources.GetObject("btnSelectRight.Image"), System.Drawing.Image)
        Me.btnSelectRight.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectRight.Location = New System.Drawing.Point(435, 185)
        Me.btnSelectRight.Name = "btnSelectRight"
        Me.btnSelectRight.Size = New System.Drawing.Size(42, 36)
        Me.btnSelectRight.TabIndex = 12
        Me.btnSelectRight.Text = "select"
        Me.btnSelectRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSelectRight.UseVisualStyleBackColor = True
        '
        'txtOutLevel
        '
        Me.txtOutLevel.Location = New System.Drawing.Point(18, 370)
        Me.txtOutLevel.Name = "txtOutLevel"
        Me.txtOutLevel.Size = New System.Drawing.Size(100, 20)
        Me.txtOutLevel.TabIndex = 137
        '
        'txtOutNetworkLevel
        '
        Me.txtOutNetworkLevel.Location = New System.Drawing.Point(222, 316)
        Me.txtOutNetworkLevel.Name = "txtOutNetworkLevel"
        Me.txtOutNetworkLevel.Size = New System.Drawing.Size(100, 20)
        Me.txtOutNetworkLevel.TabIndex = 138
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(462, 141)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox1.TabIndex = 170
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(462, 116)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox2.TabIndex = 171
        Me.PictureBox2.TabStop = False
        '
        'lblNetworkOut
        '
        Me.lblNetworkOut.AutoSize = True
        Me.lblNetworkOut.BackColor = System.Drawing.Color.Transparent
        Me.lblNetworkOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetworkOut.Location = New System.Drawing.Point(388, 140)
        Me.lblNetworkOut.Name = "lblNetworkOut"
        Me.lblNetworkOut.Size = New System.Drawing.Size(70, 13)
        Me.lblNetworkOut.TabIndex = 172
        Me.lblNetworkOut.Text = "CobraNet out"
        '
        'lblAnalog
        '
        Me.lblAnalog.AutoSize = True
        Me.lblAnalog.BackColor = System.Drawing.Color.Transparent
        Me.lblAnalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog.Location = New System.Drawing.Point(389, 113)
        Me.lblAnalog.Name = "lblAnalog"
        Me.lblAnalog.Size = New System.Drawing.Size(57, 13)
        Me.lblAnalog.TabIndex = 173
        Me.lblAnalog.Text = "analog out"
        '
        'TimerOutMeters
        '
        '
        'VuAnalOut
        '
        Me.VuAnalOut.BackColor = System.Drawing.Color.Lime
        Me.VuAnalOut.Location = New System.Drawing.Point(463, 119)
        Me.VuAnalOut.Name = "VuAnalOut"
        Me.VuAnalOut.Size = New System.Drawing.Size(2, 8)
        Me.VuAnalOut.TabIndex = 174
        Me.VuAnalOut.TabStop = False
        '
        'VuNetOut
        '
        Me.VuNetOut.BackColor = System.Drawing.Color.Lime
        Me.VuNetOut.Location = New System.Drawing.Point(464, 144)
        Me.VuNetOut.Name = "VuNetOut"
        Me.VuNetOut.Size = New System.Drawing.Size(2, 8)
        Me.VuNetOut.TabIndex = 175
        Me.VuNetOut.TabStop = False
        '
        'TimerButtons
        '
        Me.TimerButtons.Interval = 200
        '
        'TimerDemoMaskingA
        '
        Me.TimerDemoMaskingA.Interval = 500
        '
        'TimerDemoVolume
        '
        Me.TimerDemoVolume.Interval = 200
        '
        'lblDemoMixVol
        '
        Me.lblDemoMixVol.BackColor = System.Drawing.Color.White
        Me.lblDemoMixVol.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDemoMixVol.Location = New System.Drawing.Point(131, 370)
        Me.lblDemoMixVol.Name = "lblDemoMixVol"
        Me.lblDemoMixVol.Size = New System.Drawing.Size(40, 16)
        Me.lblDemoMixVol.TabIndex = 180
        Me.lblDemoMixVol.Text = "0"
        '
        'TimerDemoMaskingB
        '
        Me.TimerDemoMaskingB.Interval = 500
        '
        'lblMaskADemo
        '
        Me.lblMaskADemo.BackColor = System.Drawing.Color.White
        Me.lblMaskADemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMaskADemo.Location = New System.Drawing.Point(879, 165)
        Me.lblMaskADemo.Name = "lblMaskADemo"
        Me.lblMaskADemo.Size = New System.Drawing.Size(28, 16)
        Me.lblMaskADemo.TabIndex = 181
        Me.lblMaskADemo.Text = "0"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(223, 349)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(155, 20)
        Me.TextBox1.TabIndex = 182
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(885, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(885, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 184
        Me.Label2.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(885, 50)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "0"
        '
        'TimerCappuccino
        '
        Me.TimerCappuccino.Interval = 30400
        '
        'TimerRock
        '
        Me.TimerRock.Interval = 28300
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(885, 69)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "0"
        '
        'TimerDoctorPage
        '
        Me.TimerDoctorPage.Interval = 1000
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(885, 87)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 187
        Me.Label5.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(885, 107)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 188
        Me.Label6.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(885, 124)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 189
        Me.Label7.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(885, 143)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 190
        Me.Label8.Text = "0"
        '
        'lblMaskBDemo
        '
        Me.lblMaskBDemo.BackColor = System.Drawing.Color.White
        Me.lblMaskBDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMaskBDemo.Location = New System.Drawing.Point(878, 190)
        Me.lblMaskBDemo.Name = "lblMaskBDemo"
        Me.lblMaskBDemo.Size = New System.Drawing.Size(29, 16)
        Me.lblMaskBDemo.TabIndex = 191
        Me.lblMaskBDemo.Text = "0"
        '
        'TimerBlues
        '
        Me.TimerBlues.Interval = 42200
        '
        'TimerMusicMeters
        '
        Me.TimerMusicMeters.Interval = 200
        '
        'TimerReggae
        '
        Me.TimerReggae.Interval = 14500
        '
        'labelDev
        '
        Me.labelDev.BackColor = System.Drawing.Color.White
        Me.labelDev.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelDev.Location = New System.Drawing.Point(53, 318)
        Me.labelDev.Name = "labelDev"
        Me.labelDev.Size = New System.Drawing.Size(24, 13)
        Me.labelDev.TabIndex = 192
        Me.labelDev.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 318)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 193
        Me.Label10.Text = "device"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(83, 318)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 194
        Me.Label9.Text = "spkr"
        '
        'lblSpkr
        '
        Me.lblSpkr.BackColor = System.Drawing.Color.White
        Me.lblSpkr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpkr.Location = New System.Drawing.Point(113, 318)
        Me.lblSpkr.Name = "lblSpkr"
        Me.lblSpkr.Size = New System.Drawing.Size(27, 13)
        Me.lblSpkr.TabIndex = 195
        Me.lblSpkr.Text = "0"
        '
        'txtDB1
        '
        Me.txtDB1.Location = New System.Drawing.Point(757, 29)
        Me.txtDB1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB1.Name = "txtDB1"
        Me.txtDB1.Size = New System.Drawing.Size(48, 20)
        Me.txtDB1.TabIndex = 197
        '
        'txtDB2
        '
        Me.txtDB2.Location = New System.Drawing.Point(757, 47)
        Me.txtDB2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB2.Name = "txtDB2"
        Me.txtDB2.Size = New System.Drawing.Size(48, 20)
        Me.txtDB2.TabIndex = 198
        '
        'txtDB4
        '
        Me.txtDB4.Location = New System.Drawing.Point(757, 85)
        Me.txtDB4.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB4.Name = "txtDB4"
        Me.txtDB4.Size = New System.Drawing.Size(48, 20)
        Me.txtDB4.TabIndex = 200
        '
        'txtDB3
        '
        Me.txtDB3.Location = New System.Drawing.Point(757, 66)
        Me.txtDB3.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB3.Name = "txtDB3"
        Me.txtDB3.Size = New System.Drawing.Size(48, 20)
        Me.txtDB3.TabIndex = 199
        '
        'txtDB8
        '
        Me.txtDB8.Location = New System.Drawing.Point(757, 159)
        Me.txtDB8.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB8.Name = "txtDB8"
        Me.txtDB8.Size = New System.Drawing.Size(48, 20)
        Me.txtDB8.TabIndex = 204
        '
        'txtDB7
        '
        Me.txtDB7.Location = New System.Drawing.Point(757, 140)
        Me.txtDB7.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB7.Name = "txtDB7"
        Me.txtDB7.Size = New System.Drawing.Size(48, 20)
        Me.txtDB7.TabIndex = 203
        '
        'txtDB6
        '
        Me.txtDB6.Location = New System.Drawing.Point(757, 122)
        Me.txtDB6.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB6.Name = "txtDB6"
        Me.txtDB6.Size = New System.Drawing.Size(48, 20)
        Me.txtDB6.TabIndex = 202
        '
        'txtDB5
        '
        Me.txtDB5.Location = New System.Drawing.Point(757, 103)
        Me.txtDB5.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB5.Name = "txtDB5"
        Me.txtDB5.Size = New System.Drawing.Size(48, 20)
        Me.txtDB5.TabIndex = 201
        '
        'txtDB12
        '
        Me.txtDB12.Location = New System.Drawing.Point(821, 84)
        Me.txtDB12.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB12.Name = "txtDB12"
        Me.txtDB12.Size = New System.Drawing.Size(48, 20)
        Me.txtDB12.TabIndex = 208
        '
        'txtDB11
        '
        Me.txtDB11.Location = New System.Drawing.Point(821, 66)
        Me.txtDB11.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB11.Name = "txtDB11"
        Me.txtDB11.Size = New System.Drawing.Size(48, 20)
        Me.txtDB11.TabIndex = 207
        '
        'txtDB10
        '
        Me.txtDB10.Location = New System.Drawing.Point(821, 48)
        Me.txtDB10.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB10.Name = "txtDB10"
        Me.txtDB10.Size = New System.Drawing.Size(48, 20)
        Me.txtDB10.TabIndex = 206
        '
        'txtDB9
        '
        Me.txtDB9.Location = New System.Drawing.Point(821, 30)
        Me.txtDB9.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB9.Name = "txtDB9"
        Me.txtDB9.Size = New System.Drawing.Size(48, 20)
        Me.txtDB9.TabIndex = 205
        '
        'txtDB13
        '
        Me.txtDB13.Location = New System.Drawing.Point(821, 159)
        Me.txtDB13.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDB13.Name = "txtDB13"
        Me.txtDB13.Size = New System.Drawing.Size(48, 20)
        Me.txtDB13.TabIndex = 209
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(223, 371)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(155, 20)
        Me.TextBox2.TabIndex = 212
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(223, 393)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(155, 20)
        Me.TextBox3.TabIndex = 213
        '
        'TimerMozart
        '
        Me.TimerMozart.Interval = 32000
        '
        'TimerExitAlarm
        '
        Me.TimerExitAlarm.Interval = 1000
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(957, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 214
        Me.Label11.Text = "page 1"
        '
        'txtmA
        '
        Me.txtmA.Location = New System.Drawing.Point(956, 157)
        Me.txtmA.Margin = New System.Windows.Forms.Padding(2)
        Me.txtmA.Name = "txtmA"
        Me.txtmA.Size = New System.Drawing.Size(48, 20)
        Me.txtmA.TabIndex = 215
        '
        'txtmB
        '
        Me.txtmB.Location = New System.Drawing.Point(956, 190)
        Me.txtmB.Margin = New System.Windows.Forms.Padding(2)
        Me.txtmB.Name = "txtmB"
        Me.txtmB.Size = New System.Drawing.Size(48, 20)
        Me.txtmB.TabIndex = 216
        '
        'ch1Adj
        '
        Me.ch1Adj.AutoSize = True
        Me.ch1Adj.Location = New System.Drawing.Point(915, 11)
        Me.ch1Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1Adj.Name = "ch1Adj"
        Me.ch1Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch1Adj.TabIndex = 217
        Me.ch1Adj.Text = "0"
        '
        'ch2Adj
        '
        Me.ch2Adj.AutoSize = True
        Me.ch2Adj.Location = New System.Drawing.Point(915, 30)
        Me.ch2Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2Adj.Name = "ch2Adj"
        Me.ch2Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch2Adj.TabIndex = 218
        Me.ch2Adj.Text = "0"
        '
        'ch3Adj
        '
        Me.ch3Adj.AutoSize = True
        Me.ch3Adj.Location = New System.Drawing.Point(915, 50)
        Me.ch3Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch3Adj.Name = "ch3Adj"
        Me.ch3Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch3Adj.TabIndex = 219
        Me.ch3Adj.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(755, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 220
        Me.Label12.Text = "slider positions"
        '
        'ch4Adj
        '
        Me.ch4Adj.AutoSize = True
        Me.ch4Adj.Location = New System.Drawing.Point(915, 69)
        Me.ch4Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch4Adj.Name = "ch4Adj"
        Me.ch4Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch4Adj.TabIndex = 221
        Me.ch4Adj.Text = "0"
        '
        'ch5Adj
        '
        Me.ch5Adj.AutoSize = True
        Me.ch5Adj.Location = New System.Drawing.Point(915, 87)
        Me.ch5Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch5Adj.Name = "ch5Adj"
        Me.ch5Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch5Adj.TabIndex = 222
        Me.ch5Adj.Text = "0"
        '
        'ch6Adj
        '
        Me.ch6Adj.AutoSize = True
        Me.ch6Adj.Location = New System.Drawing.Point(915, 107)
        Me.ch6Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch6Adj.Name = "ch6Adj"
        Me.ch6Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch6Adj.TabIndex = 223
        Me.ch6Adj.Text = "0"
        '
        'ch7Adj
        '
        Me.ch7Adj.AutoSize = True
        Me.ch7Adj.Location = New System.Drawing.Point(915, 124)
        Me.ch7Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch7Adj.Name = "ch7Adj"
        Me.ch7Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch7Adj.TabIndex = 224
        Me.ch7Adj.Text = "0"
        '
        'ch8Adj
        '
        Me.ch8Adj.AutoSize = True
        Me.ch8Adj.Location = New System.Drawing.Point(915, 143)
        Me.ch8Adj.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch8Adj.Name = "ch8Adj"
        Me.ch8Adj.Size = New System.Drawing.Size(13, 13)
        Me.ch8Adj.TabIndex = 225
        Me.ch8Adj.Text = "0"
        '
        'lblMaskAAdj
        '
        Me.lblMaskAAdj.BackColor = System.Drawing.Color.White
        Me.lblMaskAAdj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMaskAAdj.Location = New System.Drawing.Point(912, 165)
        Me.lblMaskAAdj.Name = "lblMaskAAdj"
        Me.lblMaskAAdj.Size = New System.Drawing.Size(28, 16)
        Me.lblMaskAAdj.TabIndex = 226
        Me.lblMaskAAdj.Text = "0"
        '
        'lblMaskBAdj
        '
        Me.lblMaskBAdj.BackColor = System.Drawing.Color.White
        Me.lblMaskBAdj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMaskBAdj.Location = New System.Drawing.Point(911, 190)
        Me.lblMaskBAdj.Name = "lblMaskBAdj"
        Me.lblMaskBAdj.Size = New System.Drawing.Size(29, 16)
        Me.lblMaskBAdj.TabIndex = 227
        Me.lblMaskBAdj.Text = "0"
        '
        'txtHighLighted
        '
        Me.txtHighLighted.Location = New System.Drawing.Point(63, 344)
        Me.txtHighLighted.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHighLighted.Name = "txtHighLighted"
        Me.txtHighLighted.Size = New System.Drawing.Size(48, 20)
        Me.txtHighLighted.TabIndex = 228
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 344)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 229
        Me.Label13.Text = "hi light"
        '
        'txtPageCtr1
        '
        Me.txtPageCtr1.Location = New System.Drawing.Point(955, 30)
        Me.txtPageCtr1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPageCtr1.Name = "txtPageCtr1"
        Me.txtPageCtr1.Size = New System.Drawing.Size(48, 20)
        Me.txtPageCtr1.TabIndex = 230
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(953, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 231
        Me.Label14.Text = "mask A"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(953, 176)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 13)
        Me.Label17.TabIndex = 232
        Me.Label17.Text = "mask B"
        '
        'txtPageCtr2
        '
        Me.txtPageCtr2.Location = New System.Drawing.Point(955, 84)
        Me.txtPageCtr2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPageCtr2.Name = "txtPageCtr2"
        Me.txtPageCtr2.Size = New System.Drawing.Size(48, 20)
        Me.txtPageCtr2.TabIndex = 233
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(957, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 234
        Me.Label18.Text = "page 2"
        '
        'TimerCountry
        '
        Me.TimerCountry.Interval = 31000
        '
        'txtOutputDemo
        '
        Me.txtOutputDemo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOutputDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputDemo.ForeColor = System.Drawing.Color.Black
        Me.txtOutputDemo.Location = New System.Drawing.Point(5, 227)
        Me.txtOutputDemo.Margin = New System.Windows.Forms.Padding(2)
        Me.txtOutputDemo.Multiline = True
        Me.txtOutputDemo.Name = "txtOutputDemo"
        Me.txtOutputDemo.Size = New System.Drawing.Size(566, 50)
        Me.txtOutputDemo.TabIndex = 262
        '
        'chkActiveEmitter
        '
        Me.chkActiveEmitter.AutoSize = True
        Me.chkActiveEmitter.BackColor = System.Drawing.Color.Transparent
        Me.chkActiveEmitter.Enabled = False
        Me.chkActiveEmitter.Location = New System.Drawing.Point(389, 161)
        Me.chkActiveEmitter.Name = "chkActiveEmitter"
        Me.chkActiveEmitter.Size = New System.Drawing.Size(91, 17)
        Me.chkActiveEmitter.TabIndex = 263
        Me.chkActiveEmitter.Text = "Active Emitter"
        Me.chkActiveEmitter.UseVisualStyleBackColor = False
        '
        'cbVZ1
        '
        Me.cbVZ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ1.FormattingEnabled = True
        Me.cbVZ1.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ1.Location = New System.Drawing.Point(612, 23)
        Me.cbVZ1.Name = "cbVZ1"
        Me.cbVZ1.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ1.TabIndex = 264
        '
        'cbVZ2
        '
        Me.cbVZ2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ2.FormattingEnabled = True
        Me.cbVZ2.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ2.Location = New System.Drawing.Point(612, 48)
        Me.cbVZ2.Name = "cbVZ2"
        Me.cbVZ2.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ2.TabIndex = 265
        '
        'cbVZ3
        '
        Me.cbVZ3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ3.FormattingEnabled = True
        Me.cbVZ3.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ3.Location = New System.Drawing.Point(612, 74)
        Me.cbVZ3.Name = "cbVZ3"
        Me.cbVZ3.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ3.TabIndex = 266
        '
        'cbVZ4
        '
        Me.cbVZ4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ4.FormattingEnabled = True
        Me.cbVZ4.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ4.Location = New System.Drawing.Point(612, 99)
        Me.cbVZ4.Name = "cbVZ4"
        Me.cbVZ4.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ4.TabIndex = 267
        '
        'cbVZ8
        '
        Me.cbVZ8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ8.FormattingEnabled = True
        Me.cbVZ8.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ8.Location = New System.Drawing.Point(612, 203)
        Me.cbVZ8.Name = "cbVZ8"
        Me.cbVZ8.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ8.TabIndex = 271
        '
        'cbVZ7
        '
        Me.cbVZ7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ7.FormattingEnabled = True
        Me.cbVZ7.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ7.Location = New System.Drawing.Point(612, 177)
        Me.cbVZ7.Name = "cbVZ7"
        Me.cbVZ7.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ7.TabIndex = 270
        '
        'cbVZ6
        '
        Me.cbVZ6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ6.FormattingEnabled = True
        Me.cbVZ6.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ6.Location = New System.Drawing.Point(612, 151)
        Me.cbVZ6.Name = "cbVZ6"
        Me.cbVZ6.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ6.TabIndex = 269
        '
        'cbVZ5
        '
        Me.cbVZ5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ5.FormattingEnabled = True
        Me.cbVZ5.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ5.Location = New System.Drawing.Point(612, 125)
        Me.cbVZ5.Name = "cbVZ5"
        Me.cbVZ5.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ5.TabIndex = 268
        '
        'lblSkrZones
        '
        Me.lblSkrZones.AutoSize = True
        Me.lblSkrZones.BackColor = System.Drawing.Color.Transparent
        Me.lblSkrZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkrZones.Location = New System.Drawing.Point(605, 5)
        Me.lblSkrZones.Name = "lblSkrZones"
        Me.lblSkrZones.Size = New System.Drawing.Size(116, 13)
        Me.lblSkrZones.TabIndex = 272
        Me.lblSkrZones.Text = "Virtual Spkr. Zones"
        '
        'cbVZ1_A
        '
        Me.cbVZ1_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ1_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ1_A.FormattingEnabled = True
        Me.cbVZ1_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ1_A.Location = New System.Drawing.Point(667, 23)
        Me.cbVZ1_A.Name = "cbVZ1_A"
        Me.cbVZ1_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ1_A.TabIndex = 273
        '
        'cbVZ2_A
        '
        Me.cbVZ2_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ2_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ2_A.FormattingEnabled = True
        Me.cbVZ2_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ2_A.Location = New System.Drawing.Point(667, 48)
        Me.cbVZ2_A.Name = "cbVZ2_A"
        Me.cbVZ2_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ2_A.TabIndex = 274
        '
        'cbVZ3_A
        '
        Me.cbVZ3_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ3_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ3_A.FormattingEnabled = True
        Me.cbVZ3_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ3_A.Location = New System.Drawing.Point(667, 74)
        Me.cbVZ3_A.Name = "cbVZ3_A"
        Me.cbVZ3_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ3_A.TabIndex = 275
        '
        'cbVZ4_A
        '
        Me.cbVZ4_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ4_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ4_A.FormattingEnabled = True
        Me.cbVZ4_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ4_A.Location = New System.Drawing.Point(666, 99)
        Me.cbVZ4_A.Name = "cbVZ4_A"
        Me.cbVZ4_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ4_A.TabIndex = 276
        '
        'cbVZ5_A
        '
        Me.cbVZ5_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ5_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ5_A.FormattingEnabled = True
        Me.cbVZ5_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ5_A.Location = New System.Drawing.Point(666, 125)
        Me.cbVZ5_A.Name = "cbVZ5_A"
        Me.cbVZ5_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ5_A.TabIndex = 277
        '
        'cbVZ6_A
        '
        Me.cbVZ6_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ6_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ6_A.FormattingEnabled = True
        Me.cbVZ6_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ6_A.Location = New System.Drawing.Point(667, 151)
        Me.cbVZ6_A.Name = "cbVZ6_A"
        Me.cbVZ6_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ6_A.TabIndex = 278
        '
        'cbVZ7_A
        '
        Me.cbVZ7_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ7_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ7_A.FormattingEnabled = True
        Me.cbVZ7_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ7_A.Location = New System.Drawing.Point(667, 177)
        Me.cbVZ7_A.Name = "cbVZ7_A"
        Me.cbVZ7_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ7_A.TabIndex = 279
        '
        'cbVZ8_A
        '
        Me.cbVZ8_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ8_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ8_A.FormattingEnabled = True
        Me.cbVZ8_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ8_A.Location = New System.Drawing.Point(667, 204)
        Me.cbVZ8_A.Name = "cbVZ8_A"
        Me.cbVZ8_A.Size = New System.Drawing.Size(49, 21)
        Me.cbVZ8_A.TabIndex = 280
        '
        'btnSaveVzones
        '
        Me.btnSaveVzones.Enabled = False
        Me.btnSaveVzones.Location = New System.Drawing.Point(590, 251)
        Me.btnSaveVzones.Name = "btnSaveVzones"
        Me.btnSaveVzones.Size = New System.Drawing.Size(125, 26)
        Me.btnSaveVzones.TabIndex = 281
        Me.btnSaveVzones.Text = "Save Virtual Zones"
        Me.btnSaveVzones.UseVisualStyleBackColor = True
        '
        'lblSpkr1
        '
        Me.lblSpkr1.AutoSize = True
        Me.lblSpkr1.BackColor = System.Drawing.Color.Transparent
        Me.lblSpkr1.Location = New System.Drawing.Point(587, 27)
        Me.lblSpkr1.Name = "lblSpkr1"
        Me.lblSpkr1.Size = New System.Drawing.Size(13, 13)
        Me.lblSpkr1.TabIndex = 282
        Me.lblSpkr1.Text = "1"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(587, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 283
        Me.Label19.Text = "2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(587, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 284
        Me.Label20.Text = "3"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(587, 105)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 285
        Me.Label21.Text = "4"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(587, 128)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 286
        Me.Label22.Text = "5"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(587, 156)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 287
        Me.Label23.Text = "6"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(587, 180)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 288
        Me.Label24.Text = "7"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(587, 206)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 289
        Me.Label25.Text = "8"
        '
        'chkVZSync
        '
        Me.chkVZSync.AutoSize = True
        Me.chkVZSync.BackColor = System.Drawing.Color.Transparent
        Me.chkVZSync.Location = New System.Drawing.Point(612, 230)
        Me.chkVZSync.Name = "chkVZSync"
        Me.chkVZSync.Size = New System.Drawing.Size(95, 17)
        Me.chkVZSync.TabIndex = 290
        Me.chkVZSync.Text = "1-8 same zone"
        Me.chkVZSync.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(671, 258)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 291
        Me.Label27.Text = "Label27"
        '
        'frmOutput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 297)
        Me.Controls.Add(Me.chkVZSync)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblSpkr1)
        Me.Controls.Add(Me.btnSaveVzones)
        Me.Controls.Add(Me.cbVZ8_A)
        Me.Controls.Add(Me.cbVZ7_A)
        Me.Controls.Add(Me.cbVZ6_A)
        Me.Controls.Add(Me.cbVZ5_A)
        Me.Controls.Add(Me.cbVZ4_A)
        Me.Controls.Add(Me.cbVZ3_A)
        Me.Controls.Add(Me.cbVZ2_A)
        Me.Controls.Add(Me.cbVZ1_A)
        Me.Controls.Add(Me.lblSkrZones)
        Me.Controls.Add(Me.cbVZ8)
        Me.Controls.Add(Me.cbVZ7)
        Me.Controls.Add(Me.cbVZ6)
        Me.Controls.Add(Me.cbVZ5)
        Me.Controls.Add(Me.cbVZ4)
        Me.Controls.Add(Me.cbVZ3)
        Me.Controls.Add(Me.cbVZ2)
        Me.Controls.Add(Me.cbVZ1)
        Me.Controls.Add(Me.chkActiveEmitter)
        Me.Controls.Add(Me.txtOutputDemo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtPageCtr2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtPageCtr1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtHighLighted)
        Me.Controls.Add(Me.lblMaskBAdj)
        Me.Controls.Add(Me.lblMaskAAdj)
        Me.Controls.Add(Me.ch8Adj)
        Me.Controls.Add(Me.ch7Adj)
        Me.Controls.Add(Me.ch6Adj)
        Me.Controls.Add(Me.ch5Adj)
        Me.Controls.Add(Me.ch4Adj)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ch3Adj)
        Me.Controls.Add(Me.ch2Adj)
        Me.Controls.Add(Me.ch1Adj)
        Me.Controls.Add(Me.txtmB)
        Me.Controls.Add(Me.txtmA)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.txtDB13)
        Me.Controls.Add(Me.txtDB12)
        Me.Controls.Add(Me.txtDB11)
        Me.Controls.Add(Me.txtDB10)
        Me.Controls.Add(Me.txtDB9)
        Me.Controls.Add(Me.txtDB8)
        Me.Controls.Add(Me.txtDB7)
        Me.Controls.Add(Me.txtDB6)
        Me.Controls.Add(Me.txtDB5)
        Me.Controls.Add(Me.txtDB4)
        Me.Controls.Add(Me.txtDB3)
        Me.Controls.Add(Me.txtDB2)
        Me.Controls.Add(Me.txtDB1)
        Me.Controls.Add(Me.lblSpkr)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.labelDev)
        Me.Controls.Add(Me.lblMaskBDemo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblMaskADemo)
        Me.Controls.Add(Me.lblDemoMixVol)
        Me.Controls.Add(Me.VuNetOut)
        Me.Controls.Add(Me.VuAnalOut)
        Me.Controls.Add(Me.lblAnalog)
        Me.Controls.Add(Me.lblNetworkOut)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtOutNetworkLevel)
        Me.Controls.Add(Me.txtOutLevel)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnSelectLeft)
        Me.Controls.Add(Me.btnSelectRight)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.cmbOutCh)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label27)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(586, 301)
        Me.Name = "frmOutput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Output Mixer"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VuAnalOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VuNetOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
