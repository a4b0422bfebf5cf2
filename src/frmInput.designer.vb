Partial Class frmInput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInput))
        Me.cmbInputNo = New System.Windows.Forms.ComboBox
        Me.btnNetworkIN = New System.Windows.Forms.RadioButton
        Me.btnAnalogIN = New System.Windows.Forms.RadioButton
        Me.TimerIn1 = New System.Windows.Forms.Timer(Me.components)
        Me.Manager1 = New Dart.Snmp.Manager(Me.components)
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblLevel8000 = New System.Windows.Forms.Label
        Me.lblMinus10_2 = New System.Windows.Forms.Label
        Me.lblMinus18_2 = New System.Windows.Forms.Label
        Me.lblZero_2 = New System.Windows.Forms.Label
        Me.lblplus10_2 = New System.Windows.Forms.Label
        Me.lblPlus12_2 = New System.Windows.Forms.Label
        Me.txtEQ8S = New System.Windows.Forms.TextBox
        Me.lbl8k = New System.Windows.Forms.Label
        Me.lbl125 = New System.Windows.Forms.Label
        Me.txtEQ1S = New System.Windows.Forms.TextBox
        Me.Button2S = New System.Windows.Forms.Button
        Me.lbl4k = New System.Windows.Forms.Label
        Me.lbl2k = New System.Windows.Forms.Label
        Me.lbl1k = New System.Windows.Forms.Label
        Me.lbl500 = New System.Windows.Forms.Label
        Me.lbl250 = New System.Windows.Forms.Label
        Me.txtEQ6S = New System.Windows.Forms.TextBox
        Me.txtEQ5S = New System.Windows.Forms.TextBox
        Me.txtEQ4S = New System.Windows.Forms.TextBox
        Me.txtEQ3S = New System.Windows.Forms.TextBox
        Me.txtEQ2S = New System.Windows.Forms.TextBox
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.SliderInputLevel8000 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.txtNoEq = New System.Windows.Forms.TextBox
        Me.txtIN = New System.Windows.Forms.TextBox
        Me.txtReleaseMon = New System.Windows.Forms.TextBox
        Me.txtRatioMon = New System.Windows.Forms.TextBox
        Me.txtRangeMon = New System.Windows.Forms.TextBox
        Me.txtReduction = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.btn1 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.btnSelectLeft = New System.Windows.Forms.Button
        Me.btnSelectRight = New System.Windows.Forms.Button
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.VuInput = New System.Windows.Forms.PictureBox
        Me.TimerInputMeter = New System.Windows.Forms.Timer(Me.components)
        Me.TimerButtons = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox_CLim = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btnAE = New System.Windows.Forms.Button
        Me.TxtRatio = New System.Windows.Forms.TextBox
        Me.chkByPassCL = New System.Windows.Forms.CheckBox
        Me.btnDefault = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.lblBelow = New System.Windows.Forms.Label
        Me.lblKnee = New System.Windows.Forms.Label
        Me.lblAbove = New System.Windows.Forms.Label
        Me.txtSoftKnee = New System.Windows.Forms.TextBox
        Me.trkSoftKnee = New System.Windows.Forms.TrackBar
        Me.trkAttack = New System.Windows.Forms.TrackBar
        Me.txtAttack = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.CompMeter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRelease = New System.Windows.Forms.TextBox
        Me.txtThreshHold = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.trkRelease = New System.Windows.Forms.TrackBar
        Me.trkRatio = New System.Windows.Forms.TrackBar
        Me.TrkThreshold = New System.Windows.Forms.TrackBar
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBoxEQ = New System.Windows.Forms.GroupBox
        Me.lblInLevel = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblMinus10 = New System.Windows.Forms.Label
        Me.lblMinus18 = New System.Windows.Forms.Label
        Me.lblZero = New System.Windows.Forms.Label
        Me.lblplus10 = New System.Windows.Forms.Label
        Me.lblPlus12 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtEQ1 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtEq6 = New System.Windows.Forms.TextBox
        Me.txtEq5 = New System.Windows.Forms.TextBox
        Me.txtEq4 = New System.Windows.Forms.TextBox
        Me.txtEq3 = New System.Windows.Forms.TextBox
        Me.txtEq2 = New System.Windows.Forms.TextBox
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.SliderInputLevel = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.RectangleShape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape20 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape19 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape18 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape17 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape16 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.txtPointer = New System.Windows.Forms.TextBox
        Me.txtPointer2 = New System.Windows.Forms.TextBox
        Me.txtInputDemo = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt4EQ1 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txt4EQ8 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txt4EQ2 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txt4EQ7 = New System.Windows.Forms.TextBox
        Me.txt4EQ6 = New System.Windows.Forms.TextBox
        Me.txt4EQ5 = New System.Windows.Forms.TextBox
        Me.txt4EQ4 = New System.Windows.Forms.TextBox
        Me.txt4EQ3 = New System.Windows.Forms.TextBox
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Rec7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Rec1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RecSliderLvl = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape26 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape25 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Rec8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Rec6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Rec5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Rec4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Rec3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Rec2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape22 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape23 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape24 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.txtAttackSroll = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VuInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox_CLim.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.trkSoftKnee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAttack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.trkRelease, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrkThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxEQ.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbInputNo
        '
        Me.cmbInputNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInputNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInputNo.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmbInputNo.Location = New System.Drawing.Point(6, 4)
        Me.cmbInputNo.MaxDropDownItems = 10
        Me.cmbInputNo.Name = "cmbInputNo"
        Me.cmbInputNo.Size = New System.Drawing.Size(171, 24)
        Me.cmbInputNo.TabIndex = 0
        '
        'btnNetworkIN
        '
        Me.btnNetworkIN.AutoSize = True
        Me.btnNetworkIN.BackColor = System.Drawing.Color.Transparent
        Me.btnNetworkIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNetworkIN.Location = New System.Drawing.Point(9, 129)
        Me.btnNetworkIN.Name = "btnNetworkIN"
        Me.btnNetworkIN.Size = New System.Drawing.Size(131, 18)
        Me.btnNetworkIN.TabIndex = 10
        Me.btnNetworkIN.Text = "Enable CobraNet Input"
        Me.btnNetworkIN.UseVisualStyleBackColor = False
        '
        'btnAnalogIN
        '
        Me.btnAnalogIN.AutoSize = True
        Me.btnAnalogIN.BackColor = System.Drawing.Color.Transparent
        Me.btnAnalogIN.Checked = True
        Me.btnAnalogIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnalogIN.Location = New System.Drawing.Point(9, 106)
        Me.btnAnalogIN.Name = "btnAnalogIN"
        Me.btnAnalogIN.Size = New System.Drawing.Size(119, 18)
        Me.btnAnalogIN.TabIndex = 9
        Me.btnAnalogIN.TabStop = True
        Me.btnAnalogIN.Text = "Enable Analog Input"
        Me.btnAnalogIN.UseVisualStyleBackColor = False
        '
        'Manager1
        '
        Me.Manager1.SynchronizingObject = Me
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Location = New System.Drawing.Point(192, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(381, 219)
        Me.TabControl2.TabIndex = 16
        Me.TabControl2.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(373, 193)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "level and equalizer v3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Silver
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(359, 175)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.lblLevel8000)
        Me.GroupBox4.Controls.Add(Me.lblMinus10_2)
        Me.GroupBox4.Controls.Add(Me.lblMinus18_2)
        Me.GroupBox4.Controls.Add(Me.lblZero_2)
        Me.GroupBox4.Controls.Add(Me.lblplus10_2)
        Me.GroupBox4.Controls.Add(Me.lblPlus12_2)
        Me.GroupBox4.Controls.Add(Me.txtEQ8S)
        Me.GroupBox4.Controls.Add(Me.lbl8k)
        Me.GroupBox4.Controls.Add(Me.lbl125)
        Me.GroupBox4.Controls.Add(Me.txtEQ1S)
        Me.GroupBox4.Controls.Add(Me.Button2S)
        Me.GroupBox4.Controls.Add(Me.lbl4k)
        Me.GroupBox4.Controls.Add(Me.lbl2k)
        Me.GroupBox4.Controls.Add(Me.lbl1k)
        Me.GroupBox4.Controls.Add(Me.lbl500)
        Me.GroupBox4.Controls.Add(Me.lbl250)
        Me.GroupBox4.Controls.Add(Me.txtEQ6S)
        Me.GroupBox4.Controls.Add(Me.txtEQ5S)
        Me.GroupBox4.Controls.Add(Me.txtEQ4S)
        Me.GroupBox4.Controls.Add(Me.txtEQ3S)
        Me.GroupBox4.Controls.Add(Me.txtEQ2S)
        Me.GroupBox4.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox4.Controls.Add(Me.txtNoEq)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 166)
        Me.GroupBox4.TabIndex = 75
        Me.GroupBox4.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(11, 138)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 18)
        Me.Label16.TabIndex = 200
        Me.Label16.Text = "0.0"
        '
        'lblLevel8000
        '
        Me.lblLevel8000.AutoSize = True
        Me.lblLevel8000.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel8000.ForeColor = System.Drawing.Color.Black
        Me.lblLevel8000.Location = New System.Drawing.Point(9, 13)
        Me.lblLevel8000.Name = "lblLevel8000"
        Me.lblLevel8000.Size = New System.Drawing.Size(36, 16)
        Me.lblLevel8000.TabIndex = 199
        Me.lblLevel8000.Text = "Level"
        '
        'lblMinus10_2
        '
        Me.lblMinus10_2.AutoSize = True
        Me.lblMinus10_2.BackColor = System.Drawing.Color.Transparent
        Me.lblMinus10_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinus10_2.Location = New System.Drawing.Point(294, 94)
        Me.lblMinus10_2.Name = "lblMinus10_2"
        Me.lblMinus10_2.Size = New System.Drawing.Size(18, 12)
        Me.lblMinus10_2.TabIndex = 198
        Me.lblMinus10_2.Text = "-10"
        '
        'lblMinus18_2
        '
        Me.lblMinus18_2.AutoSize = True
        Me.lblMinus18_2.BackColor = System.Drawing.Color.Transparent
        Me.lblMinus18_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinus18_2.Location = New System.Drawing.Point(294, 116)
        Me.lblMinus18_2.Name = "lblMinus18_2"
        Me.lblMinus18_2.Size = New System.Drawing.Size(18, 12)
        Me.lblMinus18_2.TabIndex = 197
        Me.lblMinus18_2.Text = "-18"
        '
        'lblZero_2
        '
        Me.lblZero_2.AutoSize = True
        Me.lblZero_2.BackColor = System.Drawing.Color.Transparent
        Me.lblZero_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZero_2.Location = New System.Drawing.Point(301, 74)
        Me.lblZero_2.Name = "lblZero_2"
        Me.lblZero_2.Size = New System.Drawing.Size(10, 12)
        Me.lblZero_2.TabIndex = 196
        Me.lblZero_2.Text = "0"
        '
        'lblplus10_2
        '
        Me.lblplus10_2.AutoSize = True
        Me.lblplus10_2.BackColor = System.Drawing.Color.Transparent
        Me.lblplus10_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblplus10_2.Location = New System.Drawing.Point(291, 56)
        Me.lblplus10_2.Name = "lblplus10_2"
        Me.lblplus10_2.Size = New System.Drawing.Size(20, 12)
        Me.lblplus10_2.TabIndex = 195
        Me.lblplus10_2.Text = "+10"
        '
        'lblPlus12_2
        '
        Me.lblPlus12_2.AutoSize = True
        Me.lblPlus12_2.BackColor = System.Drawing.Color.Transparent
        Me.lblPlus12_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlus12_2.Location = New System.Drawing.Point(291, 44)
        Me.lblPlus12_2.Name = "lblPlus12_2"
        Me.lblPlus12_2.Size = New System.Drawing.Size(20, 12)
        Me.lblPlus12_2.TabIndex = 194
        Me.lblPlus12_2.Text = "+12"
        '
        'txtEQ8S
        '
        Me.txtEQ8S.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ8S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ8S.ForeColor = System.Drawing.Color.Black
        Me.txtEQ8S.Location = New System.Drawing.Point(253, 136)
        Me.txtEQ8S.Name = "txtEQ8S"
        Me.txtEQ8S.Size = New System.Drawing.Size(29, 20)
        Me.txtEQ8S.TabIndex = 104
        Me.txtEQ8S.TabStop = False
        Me.txtEQ8S.Text = "0"
        '
        'lbl8k
        '
        Me.lbl8k.AutoSize = True
        Me.lbl8k.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8k.ForeColor = System.Drawing.Color.Black
        Me.lbl8k.Location = New System.Drawing.Point(260, 13)
        Me.lbl8k.Name = "lbl8k"
        Me.lbl8k.Size = New System.Drawing.Size(25, 16)
        Me.lbl8k.TabIndex = 103
        Me.lbl8k.Text = "8k  "
        '
        'lbl125
        '
        Me.lbl125.AutoSize = True
        Me.lbl125.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl125.ForeColor = System.Drawing.Color.Black
        Me.lbl125.Location = New System.Drawing.Point(65, 13)
        Me.lbl125.Name = "lbl125"
        Me.lbl125.Size = New System.Drawing.Size(26, 16)
        Me.lbl125.TabIndex = 101
        Me.lbl125.Text = "125"
        '
        'txtEQ1S
        '
        Me.txtEQ1S.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ1S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ1S.ForeColor = System.Drawing.Color.Black
        Me.txtEQ1S.Location = New System.Drawing.Point(60, 136)
        Me.txtEQ1S.Name = "txtEQ1S"
        Me.txtEQ1S.Size = New System.Drawing.Size(30, 20)
        Me.txtEQ1S.TabIndex = 100
        Me.txtEQ1S.TabStop = False
        Me.txtEQ1S.Text = "0"
        '
        'Button2S
        '
        Me.Button2S.BackColor = System.Drawing.Color.Silver
        Me.Button2S.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2S.ForeColor = System.Drawing.Color.Blue
        Me.Button2S.Location = New System.Drawing.Point(295, 136)
        Me.Button2S.Name = "Button2S"
        Me.Button2S.Size = New System.Drawing.Size(39, 20)
        Me.Button2S.TabIndex = 24
        Me.Button2S.Text = "Flat"
        Me.Button2S.UseVisualStyleBackColor = False
        Me.Button2S.Visible = False
        '
        'lbl4k
        '
        Me.lbl4k.AutoSize = True
        Me.lbl4k.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4k.ForeColor = System.Drawing.Color.Black
        Me.lbl4k.Location = New System.Drawing.Point(228, 13)
        Me.lbl4k.Name = "lbl4k"
        Me.lbl4k.Size = New System.Drawing.Size(25, 16)
        Me.lbl4k.TabIndex = 89
        Me.lbl4k.Text = "4k  "
        '
        'lbl2k
        '
        Me.lbl2k.AutoSize = True
        Me.lbl2k.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2k.ForeColor = System.Drawing.Color.Black
        Me.lbl2k.Location = New System.Drawing.Point(196, 13)
        Me.lbl2k.Name = "lbl2k"
        Me.lbl2k.Size = New System.Drawing.Size(25, 16)
        Me.lbl2k.TabIndex = 88
        Me.lbl2k.Text = "2k  "
        '
        'lbl1k
        '
        Me.lbl1k.AutoSize = True
        Me.lbl1k.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1k.ForeColor = System.Drawing.Color.Black
        Me.lbl1k.Location = New System.Drawing.Point(164, 13)
        Me.lbl1k.Name = "lbl1k"
        Me.lbl1k.Size = New System.Drawing.Size(25, 16)
        Me.lbl1k.TabIndex = 87
        Me.lbl1k.Text = "1k  "
        '
        'lbl500
        '
        Me.lbl500.AutoSize = True
        Me.lbl500.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl500.ForeColor = System.Drawing.Color.Black
        Me.lbl500.Location = New System.Drawing.Point(131, 13)
        Me.lbl500.Name = "lbl500"
        Me.lbl500.Size = New System.Drawing.Size(26, 16)
        Me.lbl500.TabIndex = 86
        Me.lbl500.Text = "500"
        '
        'lbl250
        '
        Me.lbl250.AutoSize = True
        Me.lbl250.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl250.ForeColor = System.Drawing.Color.Black
        Me.lbl250.Location = New System.Drawing.Point(98, 13)
        Me.lbl250.Name = "lbl250"
        Me.lbl250.Size = New System.Drawing.Size(26, 16)
        Me.lbl250.TabIndex = 85
        Me.lbl250.Text = "250"
        '
        'txtEQ6S
        '
        Me.txtEQ6S.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ6S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ6S.ForeColor = System.Drawing.Color.Black
        Me.txtEQ6S.Location = New System.Drawing.Point(221, 136)
        Me.txtEQ6S.Name = "txtEQ6S"
        Me.txtEQ6S.Size = New System.Drawing.Size(29, 20)
        Me.txtEQ6S.TabIndex = 84
        Me.txtEQ6S.TabStop = False
        Me.txtEQ6S.Text = "0"
        '
        'txtEQ5S
        '
        Me.txtEQ5S.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ5S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ5S.ForeColor = System.Drawing.Color.Black
        Me.txtEQ5S.Location = New System.Drawing.Point(189, 136)
        Me.txtEQ5S.Name = "txtEQ5S"
        Me.txtEQ5S.Size = New System.Drawing.Size(29, 20)
        Me.txtEQ5S.TabIndex = 83
        Me.txtEQ5S.TabStop = False
        Me.txtEQ5S.Text = "0"
        '
        'txtEQ4S
        '
        Me.txtEQ4S.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ4S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ4S.ForeColor = System.Drawing.Color.Black
        Me.txtEQ4S.Location = New System.Drawing.Point(157, 136)
        Me.txtEQ4S.Name = "txtEQ4S"
        Me.txtEQ4S.Size = New System.Drawing.Size(29, 20)
        Me.txtEQ4S.TabIndex = 82
        Me.txtEQ4S.TabStop = False
        Me.txtEQ4S.Text = "0"
        '
        'txtEQ3S
        '
        Me.txtEQ3S.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ3S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ3S.ForeColor = System.Drawing.Color.Black
        Me.txtEQ3S.Location = New System.Drawing.Point(125, 136)
        Me.txtEQ3S.Name = "txtEQ3S"
        Me.txtEQ3S.Size = New System.Drawing.Size(29, 20)
        Me.txtEQ3S.TabIndex = 81
        Me.txtEQ3S.TabStop = False
        Me.txtEQ3S.Text = "0"
        '
        'txtEQ2S
        '
        Me.txtEQ2S.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ2S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ2S.ForeColor = System.Drawing.Color.Black
        Me.txtEQ2S.Location = New System.Drawing.Point(93, 136)
        Me.txtEQ2S.Name = "txtEQ2S"
        Me.txtEQ2S.Size = New System.Drawing.Size(29, 20)
        Me.txtEQ2S.TabIndex = 80
        Me.txtEQ2S.TabStop = False
        Me.txtEQ2S.Text = "0"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SliderInputLevel8000, Me.LineShape9, Me.RectangleShape8, Me.RectangleShape7, Me.RectangleShape6, Me.RectangleShape5, Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape2, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(338, 145)
        Me.ShapeContainer2.TabIndex = 105
        Me.ShapeContainer2.TabStop = False
        '
        'SliderInputLevel8000
        '
        Me.SliderInputLevel8000.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SliderInputLevel8000.BorderColor = System.Drawing.Color.Black
        Me.SliderInputLevel8000.FillColor = System.Drawing.Color.DarkGray
        Me.SliderInputLevel8000.FillGradientColor = System.Drawing.Color.Black
        Me.SliderInputLevel8000.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderInputLevel8000.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderInputLevel8000.Location = New System.Drawing.Point(19, 87)
        Me.SliderInputLevel8000.Name = "SliderInputLevel8000"
        Me.SliderInputLevel8000.Size = New System.Drawing.Size(8, 14)
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape9.BorderWidth = 2
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 23
        Me.LineShape9.X2 = 23
        Me.LineShape9.Y1 = 105
        Me.LineShape9.Y2 = 34
        '
        'RectangleShape8
        '
        Me.RectangleShape8.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape8.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape8.Location = New System.Drawing.Point(261, 63)
        Me.RectangleShape8.Name = "RectangleShape8"
        Me.RectangleShape8.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape8.Tag = "1"
        '
        'RectangleShape7
        '
        Me.RectangleShape7.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape7.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape7.Location = New System.Drawing.Point(228, 62)
        Me.RectangleShape7.Name = "RectangleShape7"
        Me.RectangleShape7.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape7.Tag = "1"
        '
        'RectangleShape6
        '
        Me.RectangleShape6.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape6.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape6.Location = New System.Drawing.Point(197, 62)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape6.Tag = "1"
        '
        'RectangleShape5
        '
        Me.RectangleShape5.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape5.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape5.Location = New System.Drawing.Point(164, 61)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.RectangleShape5.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape5.Tag = "1"
        '
        'RectangleShape4
        '
        Me.RectangleShape4.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape4.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape4.Location = New System.Drawing.Point(131, 61)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape4.Tag = "1"
        '
        'RectangleShape3
        '
        Me.RectangleShape3.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape3.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape3.Location = New System.Drawing.Point(97, 61)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape3.Tag = "1"
        '
        'RectangleShape2
        '
        Me.RectangleShape2.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape2.FillGradientColor = System.Drawing.Color.Blue
        Me.RectangleShape2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape2.Location = New System.Drawing.Point(64, 59)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape2.Tag = "1"
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape7.BorderWidth = 2
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 265
        Me.LineShape7.X2 = 265
        Me.LineShape7.Y1 = 106
        Me.LineShape7.Y2 = 27
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape6.BorderWidth = 2
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 232
        Me.LineShape6.X2 = 232
        Me.LineShape6.Y1 = 105
        Me.LineShape6.Y2 = 26
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape5.BorderWidth = 2
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 201
        Me.LineShape5.X2 = 201
        Me.LineShape5.Y1 = 105
        Me.LineShape5.Y2 = 26
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape4.BorderWidth = 2
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 168
        Me.LineShape4.X2 = 168
        Me.LineShape4.Y1 = 104
        Me.LineShape4.Y2 = 25
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape3.BorderWidth = 2
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 135
        Me.LineShape3.X2 = 135
        Me.LineShape3.Y1 = 104
        Me.LineShape3.Y2 = 25
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 101
        Me.LineShape2.X2 = 101
        Me.LineShape2.Y1 = 104
        Me.LineShape2.Y2 = 25
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 68
        Me.LineShape1.X2 = 68
        Me.LineShape1.Y1 = 104
        Me.LineShape1.Y2 = 25
        '
        'txtNoEq
        '
        Me.txtNoEq.BackColor = System.Drawing.Color.Silver
        Me.txtNoEq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNoEq.Location = New System.Drawing.Point(52, 50)
        Me.txtNoEq.Name = "txtNoEq"
        Me.txtNoEq.Multiline = True
        Me.txtNoEq.Size = New System.Drawing.Size(260, 74)
        Me.txtNoEq.TabIndex = 201
        '
        'txtIN
        '
        Me.txtIN.Location = New System.Drawing.Point(600, 22)
        Me.txtIN.Name = "txtIN"
        Me.txtIN.Size = New System.Drawing.Size(79, 20)
        Me.txtIN.TabIndex = 33
        '
        'txtReleaseMon
        '
        Me.txtReleaseMon.Location = New System.Drawing.Point(610, 162)
        Me.txtReleaseMon.Name = "txtReleaseMon"
        Me.txtReleaseMon.Size = New System.Drawing.Size(100, 20)
        Me.txtReleaseMon.TabIndex = 36
        '
        'txtRatioMon
        '
        Me.txtRatioMon.Location = New System.Drawing.Point(610, 123)
        Me.txtRatioMon.Name = "txtRatioMon"
        Me.txtRatioMon.Size = New System.Drawing.Size(100, 20)
        Me.txtRatioMon.TabIndex = 35
        '
        'txtRangeMon
        '
        Me.txtRangeMon.Location = New System.Drawing.Point(610, 204)
        Me.txtRangeMon.Name = "txtRangeMon"
        Me.txtRangeMon.Size = New System.Drawing.Size(100, 20)
        Me.txtRangeMon.TabIndex = 39
        '
        'txtReduction
        '
        Me.txtReduction.Location = New System.Drawing.Point(610, 76)
        Me.txtReduction.Name = "txtReduction"
        Me.txtReduction.Size = New System.Drawing.Size(100, 20)
        Me.txtReduction.TabIndex = 40
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(607, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "input level"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(607, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "reduction"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(607, 188)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(34, 13)
        Me.Label64.TabIndex = 43
        Me.Label64.Text = "range"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(607, 146)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(41, 13)
        Me.Label65.TabIndex = 44
        Me.Label65.Text = "release"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(607, 107)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(27, 13)
        Me.Label66.TabIndex = 45
        Me.Label66.Text = "ratio"
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn1.Location = New System.Drawing.Point(6, 33)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(36, 30)
        Me.btn1.TabIndex = 1
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(50, 33)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(37, 29)
        Me.btn2.TabIndex = 2
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(139, 33)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(37, 29)
        Me.btn4.TabIndex = 4
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(95, 33)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(36, 30)
        Me.btn3.TabIndex = 3
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Location = New System.Drawing.Point(139, 69)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(37, 29)
        Me.btn8.TabIndex = 8
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Location = New System.Drawing.Point(95, 69)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(36, 30)
        Me.btn7.TabIndex = 7
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Location = New System.Drawing.Point(50, 69)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(37, 29)
        Me.btn6.TabIndex = 6
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Location = New System.Drawing.Point(6, 69)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(36, 30)
        Me.btn5.TabIndex = 5
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(95, 180)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(42, 36)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "lower"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(139, 180)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 36)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "raise"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnSelectLeft
        '
        Me.btnSelectLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectLeft.Image = CType(resources.GetObject("btnSelectLeft.Image"), System.Drawing.Image)
        Me.btnSelectLeft.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectLeft.Location = New System.Drawing.Point(7, 180)
        Me.btnSelectLeft.Name = "btnSelectLeft"
        Me.btnSelectLeft.Size = New System.Drawing.Size(42, 36)
        Me.btnSelectLeft.TabIndex = 12
        Me.btnSelectLeft.Text = "select"
        Me.btnSelectLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSelectLeft.UseVisualStyleBackColor = True
        '
        'btnSelectRight
        '
        Me.btnSelectRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectRight.Image = CType(resources.GetObject("btnSelectRight.Image"), System.Drawing.Image)
        Me.btnSelectRight.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectRight.Location = New System.Drawing.Point(51, 180)
        Me.btnSelectRight.Name = "btnSelectRight"
        Me.btnSelectRight.Size = New System.Drawing.Size(42, 36)
        Me.btnSelectRight.TabIndex = 13
        Me.btnSelectRight.Text = "select"
        Me.btnSelectRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSelectRight.UseVisualStyleBackColor = True
        '
        'LineShape14
        '
        Me.LineShape14.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape14.BorderWidth = 2
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 278
        Me.LineShape14.X2 = 278
        Me.LineShape14.Y1 = 156
        Me.LineShape14.Y2 = 77
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape15, Me.LineShape14})
        Me.ShapeContainer4.Size = New System.Drawing.Size(867, 271)
        Me.ShapeContainer4.TabIndex = 156
        Me.ShapeContainer4.TabStop = False
        '
        'RectangleShape15
        '
        Me.RectangleShape15.FillColor = System.Drawing.Color.Black
        Me.RectangleShape15.FillGradientColor = System.Drawing.Color.Black
        Me.RectangleShape15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape15.Location = New System.Drawing.Point(274, 112)
        Me.RectangleShape15.Name = "RectangleShape15"
        Me.RectangleShape15.Size = New System.Drawing.Size(8, 14)
        Me.RectangleShape15.Tag = "1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(67, 153)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox1.TabIndex = 171
        Me.PictureBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(6, 153)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 172
        Me.Label15.Text = "input level"
        '
        'VuInput
        '
        Me.VuInput.BackColor = System.Drawing.Color.Lime
        Me.VuInput.Location = New System.Drawing.Point(68, 156)
        Me.VuInput.Name = "VuInput"
        Me.VuInput.Size = New System.Drawing.Size(2, 8)
        Me.VuInput.TabIndex = 173
        Me.VuInput.TabStop = False
        '
        'TimerButtons
        '
        Me.TimerButtons.Interval = 400
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.GroupBox_CLim)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(373, 193)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "compressor"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox_CLim
        '
        Me.GroupBox_CLim.BackColor = System.Drawing.Color.Silver
        Me.GroupBox_CLim.Controls.Add(Me.GroupBox7)
        Me.GroupBox_CLim.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_CLim.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox_CLim.Name = "GroupBox_CLim"
        Me.GroupBox_CLim.Size = New System.Drawing.Size(367, 198)
        Me.GroupBox_CLim.TabIndex = 18
        Me.GroupBox_CLim.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnAE)
        Me.GroupBox7.Controls.Add(Me.TxtRatio)
        Me.GroupBox7.Controls.Add(Me.chkByPassCL)
        Me.GroupBox7.Controls.Add(Me.btnDefault)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.trkAttack)
        Me.GroupBox7.Controls.Add(Me.txtAttack)
        Me.GroupBox7.Controls.Add(Me.GroupBox5)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.txtRelease)
        Me.GroupBox7.Controls.Add(Me.txtThreshHold)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.trkRelease)
        Me.GroupBox7.Controls.Add(Me.trkRatio)
        Me.GroupBox7.Controls.Add(Me.TrkThreshold)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 11)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(307, 171)
        Me.GroupBox7.TabIndex = 64
        Me.GroupBox7.TabStop = False
        '
        'btnAE
        '
        Me.btnAE.BackColor = System.Drawing.Color.Silver
        Me.btnAE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAE.ForeColor = System.Drawing.Color.Blue
        Me.btnAE.Location = New System.Drawing.Point(175, 146)
        Me.btnAE.Name = "btnAE"
        Me.btnAE.Size = New System.Drawing.Size(125, 20)
        Me.btnAE.TabIndex = 82
        Me.btnAE.Text = "Active Emitter"
        Me.btnAE.UseVisualStyleBackColor = False
        '
        'TxtRatio
        '
        Me.TxtRatio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatio.Location = New System.Drawing.Point(74, 54)
        Me.TxtRatio.Name = "TxtRatio"
        Me.TxtRatio.Size = New System.Drawing.Size(42, 18)
        Me.TxtRatio.TabIndex = 58
        Me.TxtRatio.TabStop = False
        '
        'chkByPassCL
        '
        Me.chkByPassCL.AutoSize = True
        Me.chkByPassCL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkByPassCL.Checked = True
        Me.chkByPassCL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkByPassCL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkByPassCL.ForeColor = System.Drawing.Color.Blue
        Me.chkByPassCL.Location = New System.Drawing.Point(174, 95)
        Me.chkByPassCL.Name = "chkByPassCL"
        Me.chkByPassCL.Size = New System.Drawing.Size(63, 18)
        Me.chkByPassCL.TabIndex = 23
        Me.chkByPassCL.Text = "Bypass"
        Me.chkByPassCL.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.BackColor = System.Drawing.Color.Silver
        Me.btnDefault.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefault.ForeColor = System.Drawing.Color.Blue
        Me.btnDefault.Location = New System.Drawing.Point(175, 119)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(62, 20)
        Me.btnDefault.TabIndex = 24
        Me.btnDefault.Text = "Default"
        Me.btnDefault.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(129, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 14)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Attack"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.lblBelow)
        Me.GroupBox8.Controls.Add(Me.lblKnee)
        Me.GroupBox8.Controls.Add(Me.lblAbove)
        Me.GroupBox8.Controls.Add(Me.txtSoftKnee)
        Me.GroupBox8.Controls.Add(Me.trkSoftKnee)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(5, 93)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(166, 73)
        Me.GroupBox8.TabIndex = 81
        Me.GroupBox8.TabStop = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.Location = New System.Drawing.Point(9, 39)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(55, 14)
        Me.Label48.TabIndex = 84
        Me.Label48.Text = "Soft Knee"
        '
        'lblBelow
        '
        Me.lblBelow.AutoSize = True
        Me.lblBelow.BackColor = System.Drawing.Color.Silver
        Me.lblBelow.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBelow.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblBelow.Location = New System.Drawing.Point(120, 44)
        Me.lblBelow.Name = "lblBelow"
        Me.lblBelow.Size = New System.Drawing.Size(36, 12)
        Me.lblBelow.TabIndex = 83
        Me.lblBelow.Text = "Below"
        '
        'lblKnee
        '
        Me.lblKnee.AutoSize = True
        Me.lblKnee.BackColor = System.Drawing.Color.Silver
        Me.lblKnee.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKnee.ForeColor = System.Drawing.Color.DimGray
        Me.lblKnee.Location = New System.Drawing.Point(120, 29)
        Me.lblKnee.Name = "lblKnee"
        Me.lblKnee.Size = New System.Drawing.Size(36, 12)
        Me.lblKnee.TabIndex = 82
        Me.lblKnee.Text = "Knee  "
        '
        'lblAbove
        '
        Me.lblAbove.AutoSize = True
        Me.lblAbove.BackColor = System.Drawing.Color.Silver
        Me.lblAbove.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbove.ForeColor = System.Drawing.Color.DimGray
        Me.lblAbove.Location = New System.Drawing.Point(120, 14)
        Me.lblAbove.Name = "lblAbove"
        Me.lblAbove.Size = New System.Drawing.Size(38, 12)
        Me.lblAbove.TabIndex = 81
        Me.lblAbove.Text = "Above"
        '
        'txtSoftKnee
        '
        Me.txtSoftKnee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSoftKnee.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoftKnee.Location = New System.Drawing.Point(70, 19)
        Me.txtSoftKnee.Name = "txtSoftKnee"
        Me.txtSoftKnee.Size = New System.Drawing.Size(42, 18)
        Me.txtSoftKnee.TabIndex = 61
        Me.txtSoftKnee.TabStop = False
        '
        'trkSoftKnee
        '
        Me.trkSoftKnee.AutoSize = False
        Me.trkSoftKnee.Location = New System.Drawing.Point(5, 12)
        Me.trkSoftKnee.Maximum = 48
        Me.trkSoftKnee.Name = "trkSoftKnee"
        Me.trkSoftKnee.Size = New System.Drawing.Size(70, 24)
        Me.trkSoftKnee.TabIndex = 20
        Me.trkSoftKnee.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trkAttack
        '
        Me.trkAttack.AutoSize = False
        Me.trkAttack.Location = New System.Drawing.Point(117, 11)
        Me.trkAttack.Maximum = 101
        Me.trkAttack.Minimum = 1
        Me.trkAttack.Name = "trkAttack"
        Me.trkAttack.Size = New System.Drawing.Size(70, 25)
        Me.trkAttack.TabIndex = 21
        Me.trkAttack.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkAttack.Value = 1
        '
        'txtAttack
        '
        Me.txtAttack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAttack.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttack.Location = New System.Drawing.Point(192, 16)
        Me.txtAttack.Name = "txtAttack"
        Me.txtAttack.Size = New System.Drawing.Size(42, 18)
        Me.txtAttack.TabIndex = 59
        Me.txtAttack.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(240, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(60, 135)
        Me.GroupBox5.TabIndex = 71
        Me.GroupBox5.TabStop = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(2, 10)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(55, 14)
        Me.Label49.TabIndex = 80
        Me.Label49.Text = "Reduction"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(6, 96)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 15)
        Me.Label43.TabIndex = 79
        Me.Label43.Text = "28"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 78)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 15)
        Me.Label41.TabIndex = 78
        Me.Label41.Text = "20"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 63)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 15)
        Me.Label40.TabIndex = 77
        Me.Label40.Text = "10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 15)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "32"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 15)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 15)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 15)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "2"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.CompMeter, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(54, 116)
        Me.ShapeContainer1.TabIndex = 81
        Me.ShapeContainer1.TabStop = False
        '
        'CompMeter
        '
        Me.CompMeter.BackColor = System.Drawing.Color.Red
        Me.CompMeter.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.CompMeter.Location = New System.Drawing.Point(29, 12)
        Me.CompMeter.Name = "CompMeter"
        Me.CompMeter.Size = New System.Drawing.Size(18, 7)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.Black
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.Location = New System.Drawing.Point(29, 12)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(18, 100)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 14)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Threshold"
        '
        'txtRelease
        '
        Me.txtRelease.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRelease.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelease.Location = New System.Drawing.Point(192, 54)
        Me.txtRelease.Name = "txtRelease"
        Me.txtRelease.Size = New System.Drawing.Size(42, 18)
        Me.txtRelease.TabIndex = 60
        Me.txtRelease.TabStop = False
        '
        'txtThreshHold
        '
        Me.txtThreshHold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtThreshHold.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThreshHold.Location = New System.Drawing.Point(75, 16)
        Me.txtThreshHold.Name = "txtThreshHold"
        Me.txtThreshHold.Size = New System.Drawing.Size(42, 18)
        Me.txtThreshHold.TabIndex = 57
        Me.txtThreshHold.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(129, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 14)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Release"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(12, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 14)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Ratio"
        '
        'trkRelease
        '
        Me.trkRelease.AutoSize = False
        Me.trkRelease.Location = New System.Drawing.Point(117, 53)
        Me.trkRelease.Maximum = 21
        Me.trkRelease.Minimum = 1
        Me.trkRelease.Name = "trkRelease"
        Me.trkRelease.Size = New System.Drawing.Size(70, 22)
        Me.trkRelease.TabIndex = 22
        Me.trkRelease.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkRelease.Value = 1
        '
        'trkRatio
        '
        Me.trkRatio.AutoSize = False
        Me.trkRatio.Location = New System.Drawing.Point(4, 52)
        Me.trkRatio.Maximum = 100
        Me.trkRatio.Minimum = 1
        Me.trkRatio.Name = "trkRatio"
        Me.trkRatio.Size = New System.Drawing.Size(70, 23)
        Me.trkRatio.TabIndex = 19
        Me.trkRatio.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkRatio.Value = 1
        '
        'TrkThreshold
        '
        Me.TrkThreshold.AutoSize = False
        Me.TrkThreshold.Location = New System.Drawing.Point(4, 11)
        Me.TrkThreshold.Maximum = 87
        Me.TrkThreshold.Minimum = 1
        Me.TrkThreshold.Name = "TrkThreshold"
        Me.TrkThreshold.Size = New System.Drawing.Size(70, 22)
        Me.TrkThreshold.TabIndex = 18
        Me.TrkThreshold.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrkThreshold.Value = 45
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(373, 193)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " level and equalizer v2"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.Controls.Add(Me.GroupBoxEQ)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(-5, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 189)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'GroupBoxEQ
        '
        Me.GroupBoxEQ.Controls.Add(Me.lblInLevel)
        Me.GroupBoxEQ.Controls.Add(Me.Label17)
        Me.GroupBoxEQ.Controls.Add(Me.lblMinus10)
        Me.GroupBoxEQ.Controls.Add(Me.lblMinus18)
        Me.GroupBoxEQ.Controls.Add(Me.lblZero)
        Me.GroupBoxEQ.Controls.Add(Me.lblplus10)
        Me.GroupBoxEQ.Controls.Add(Me.lblPlus12)
        Me.GroupBoxEQ.Controls.Add(Me.Label34)
        Me.GroupBoxEQ.Controls.Add(Me.txtEQ1)
        Me.GroupBoxEQ.Controls.Add(Me.Button2)
        Me.GroupBoxEQ.Controls.Add(Me.Label13)
        Me.GroupBoxEQ.Controls.Add(Me.Label12)
        Me.GroupBoxEQ.Controls.Add(Me.Label11)
        Me.GroupBoxEQ.Controls.Add(Me.Label14)
        Me.GroupBoxEQ.Controls.Add(Me.Label10)
        Me.GroupBoxEQ.Controls.Add(Me.txtEq6)
        Me.GroupBoxEQ.Controls.Add(Me.txtEq5)
        Me.GroupBoxEQ.Controls.Add(Me.txtEq4)
        Me.GroupBoxEQ.Controls.Add(Me.txtEq3)
        Me.GroupBoxEQ.Controls.Add(Me.txtEq2)
        Me.GroupBoxEQ.Controls.Add(Me.ShapeContainer3)
        Me.GroupBoxEQ.Location = New System.Drawing.Point(8, 9)
        Me.GroupBoxEQ.Name = "GroupBoxEQ"
        Me.GroupBoxEQ.Size = New System.Drawing.Size(353, 172)
        Me.GroupBoxEQ.TabIndex = 75
        Me.GroupBoxEQ.TabStop = False
        '
        'lblInLevel
        '
        Me.lblInLevel.BackColor = System.Drawing.Color.Gainsboro
        Me.lblInLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInLevel.Location = New System.Drawing.Point(12, 146)
        Me.lblInLevel.Name = "lblInLevel"
        Me.lblInLevel.Size = New System.Drawing.Size(35, 18)
        Me.lblInLevel.TabIndex = 201
        Me.lblInLevel.Text = "0.0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(10, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 16)
        Me.Label17.TabIndex = 200
        Me.Label17.Text = "Level"
        '
        'lblMinus10
        '
        Me.lblMinus10.AutoSize = True
        Me.lblMinus10.BackColor = System.Drawing.Color.Transparent
        Me.lblMinus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinus10.Location = New System.Drawing.Point(315, 94)
        Me.lblMinus10.Name = "lblMinus10"
        Me.lblMinus10.Size = New System.Drawing.Size(18, 12)
        Me.lblMinus10.TabIndex = 191
        Me.lblMinus10.Text = "-10"
        '
        'lblMinus18
        '
        Me.lblMinus18.AutoSize = True
        Me.lblMinus18.BackColor = System.Drawing.Color.Transparent
        Me.lblMinus18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinus18.Location = New System.Drawing.Point(315, 116)
        Me.lblMinus18.Name = "lblMinus18"
        Me.lblMinus18.Size = New System.Drawing.Size(18, 12)
        Me.lblMinus18.TabIndex = 190
        Me.lblMinus18.Text = "-18"
        '
        'lblZero
        '
        Me.lblZero.AutoSize = True
        Me.lblZero.BackColor = System.Drawing.Color.Transparent
        Me.lblZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZero.Location = New System.Drawing.Point(322, 74)
        Me.lblZero.Name = "lblZero"
        Me.lblZero.Size = New System.Drawing.Size(10, 12)
        Me.lblZero.TabIndex = 189
        Me.lblZero.Text = "0"
        '
        'lblplus10
        '
        Me.lblplus10.AutoSize = True
        Me.lblplus10.BackColor = System.Drawing.Color.Transparent
        Me.lblplus10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblplus10.Location = New System.Drawing.Point(312, 56)
        Me.lblplus10.Name = "lblplus10"
        Me.lblplus10.Size = New System.Drawing.Size(20, 12)
        Me.lblplus10.TabIndex = 188
        Me.lblplus10.Text = "+10"
        '
        'lblPlus12
        '
        Me.lblPlus12.AutoSize = True
        Me.lblPlus12.BackColor = System.Drawing.Color.Transparent
        Me.lblPlus12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlus12.Location = New System.Drawing.Point(312, 44)
        Me.lblPlus12.Name = "lblPlus12"
        Me.lblPlus12.Size = New System.Drawing.Size(20, 12)
        Me.lblPlus12.TabIndex = 187
        Me.lblPlus12.Text = "+12"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(99, 13)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 16)
        Me.Label34.TabIndex = 101
        Me.Label34.Text = "125"
        '
        'txtEQ1
        '
        Me.txtEQ1.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEQ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQ1.ForeColor = System.Drawing.Color.Black
        Me.txtEQ1.Location = New System.Drawing.Point(97, 145)
        Me.txtEQ1.Name = "txtEQ1"
        Me.txtEQ1.Size = New System.Drawing.Size(29, 18)
        Me.txtEQ1.TabIndex = 100
        Me.txtEQ1.TabStop = False
        Me.txtEQ1.Text = "0"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Silver
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(308, 145)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 20)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Flat"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(272, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 16)
        Me.Label13.TabIndex = 89
        Me.Label13.Text = "4k  "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(238, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 16)
        Me.Label12.TabIndex = 88
        Me.Label12.Text = "2k  "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(204, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 16)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "1k  "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(169, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 16)
        Me.Label14.TabIndex = 86
        Me.Label14.Text = "500"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(134, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 16)
        Me.Label10.TabIndex = 85
        Me.Label10.Text = "250"
        '
        'txtEq6
        '
        Me.txtEq6.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEq6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEq6.ForeColor = System.Drawing.Color.Black
        Me.txtEq6.Location = New System.Drawing.Point(270, 145)
        Me.txtEq6.Name = "txtEq6"
        Me.txtEq6.Size = New System.Drawing.Size(31, 18)
        Me.txtEq6.TabIndex = 84
        Me.txtEq6.TabStop = False
        Me.txtEq6.Text = "0"
        '
        'txtEq5
        '
        Me.txtEq5.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEq5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEq5.ForeColor = System.Drawing.Color.Black
        Me.txtEq5.Location = New System.Drawing.Point(236, 145)
        Me.txtEq5.Name = "txtEq5"
        Me.txtEq5.Size = New System.Drawing.Size(29, 18)
        Me.txtEq5.TabIndex = 83
        Me.txtEq5.TabStop = False
        Me.txtEq5.Text = "0"
        '
        'txtEq4
        '
        Me.txtEq4.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEq4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEq4.ForeColor = System.Drawing.Color.Black
        Me.txtEq4.Location = New System.Drawing.Point(202, 145)
        Me.txtEq4.Name = "txtEq4"
        Me.txtEq4.Size = New System.Drawing.Size(29, 18)
        Me.txtEq4.TabIndex = 82
        Me.txtEq4.TabStop = False
        Me.txtEq4.Text = "0"
        '
        'txtEq3
        '
        Me.txtEq3.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEq3.ForeColor = System.Drawing.Color.Black
        Me.txtEq3.Location = New System.Drawing.Point(167, 145)
        Me.txtEq3.Name = "txtEq3"
        Me.txtEq3.Size = New System.Drawing.Size(29, 18)
        Me.txtEq3.TabIndex = 81
        Me.txtEq3.TabStop = False
        Me.txtEq3.Text = "0"
        '
        'txtEq2
        '
        Me.txtEq2.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEq2.ForeColor = System.Drawing.Color.Black
        Me.txtEq2.Location = New System.Drawing.Point(132, 145)
        Me.txtEq2.Name = "txtEq2"
        Me.txtEq2.Size = New System.Drawing.Size(29, 18)
        Me.txtEq2.TabIndex = 80
        Me.txtEq2.TabStop = False
        Me.txtEq2.Text = "0"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.SliderInputLevel, Me.LineShape8, Me.RectangleShape14, Me.RectangleShape13, Me.RectangleShape12, Me.RectangleShape11, Me.RectangleShape10, Me.RectangleShape9, Me.LineShape20, Me.LineShape19, Me.LineShape18, Me.LineShape17, Me.LineShape16, Me.LineShape15})
        Me.ShapeContainer3.Size = New System.Drawing.Size(347, 151)
        Me.ShapeContainer3.TabIndex = 102
        Me.ShapeContainer3.TabStop = False
        '
        'SliderInputLevel
        '
        Me.SliderInputLevel.BackColor = System.Drawing.Color.DarkGray
        Me.SliderInputLevel.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.SliderInputLevel.FillColor = System.Drawing.Color.DimGray
        Me.SliderInputLevel.FillGradientColor = System.Drawing.Color.Black
        Me.SliderInputLevel.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.SliderInputLevel.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.SliderInputLevel.Location = New System.Drawing.Point(20, 89)
        Me.SliderInputLevel.Name = "SliderInputLevel"
        Me.SliderInputLevel.Size = New System.Drawing.Size(8, 14)
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape8.BorderWidth = 2
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 24
        Me.LineShape8.X2 = 24
        Me.LineShape8.Y1 = 108
        Me.LineShape8.Y2 = 38
        '
        'RectangleShape14
        '
        Me.RectangleShape14.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape14.FillGradientColor = System.Drawing.Color.Black
        Me.RectangleShape14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape14.Location = New System.Drawing.Point(273, 57)
        Me.RectangleShape14.Name = "RectangleShape14"
        Me.RectangleShape14.Size = New System.Drawing.Size(8, 14)
        '
        'RectangleShape13
        '
        Me.RectangleShape13.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape13.FillGradientColor = System.Drawing.Color.Black
        Me.RectangleShape13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape13.Location = New System.Drawing.Point(243, 58)
        Me.RectangleShape13.Name = "RectangleShape13"
        Me.RectangleShape13.Size = New System.Drawing.Size(8, 14)
        '
        'RectangleShape12
        '
        Me.RectangleShape12.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape12.FillGradientColor = System.Drawing.Color.Black
        Me.RectangleShape12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape12.Location = New System.Drawing.Point(210, 57)
        Me.RectangleShape12.Name = "RectangleShape12"
        Me.RectangleShape12.Size = New System.Drawing.Size(8, 14)
        '
        'RectangleShape11
        '
        Me.RectangleShape11.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape11.FillGradientColor = System.Drawing.Color.Black
        Me.RectangleShape11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape11.Location = New System.Drawing.Point(176, 58)
        Me.RectangleShape11.Name = "RectangleShape11"
        Me.RectangleShape11.Size = New System.Drawing.Size(8, 14)
        '
        'RectangleShape10
        '
        Me.RectangleShape10.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape10.FillGradientColor = System.Drawing.Color.Black
        Me.RectangleShape10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape10.Location = New System.Drawing.Point(138, 56)
        Me.RectangleShape10.Name = "RectangleShape10"
        Me.RectangleShape10.Size = New System.Drawing.Size(8, 14)
        '
        'RectangleShape9
        '
        Me.RectangleShape9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape9.BorderColor = System.Drawing.Color.Black
        Me.RectangleShape9.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RectangleShape9.FillGradientColor = System.Drawing.Color.Black
        Me.RectangleShape9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RectangleShape9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape9.Location = New System.Drawing.Point(105, 58)
        Me.RectangleShape9.Name = "RectangleShape9"
        Me.RectangleShape9.Size = New System.Drawing.Size(8, 14)
        '
        'LineShape20
        '
        Me.LineShape20.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape20.BorderWidth = 2
        Me.LineShape20.Name = "LineShape20"
        Me.LineShape20.X1 = 109
        Me.LineShape20.X2 = 109
        Me.LineShape20.Y1 = 107
        Me.LineShape20.Y2 = 28
        '
        'LineShape19
        '
        Me.LineShape19.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape19.BorderWidth = 2
        Me.LineShape19.Name = "LineShape19"
        Me.LineShape19.X1 = 142
        Me.LineShape19.X2 = 142
        Me.LineShape19.Y1 = 107
        Me.LineShape19.Y2 = 28
        '
        'LineShape18
        '
        Me.LineShape18.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape18.BorderWidth = 2
        Me.LineShape18.Name = "LineShape18"
        Me.LineShape18.X1 = 180
        Me.LineShape18.X2 = 180
        Me.LineShape18.Y1 = 107
        Me.LineShape18.Y2 = 28
        '
        'LineShape17
        '
        Me.LineShape17.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape17.BorderWidth = 2
        Me.LineShape17.Name = "LineShape17"
        Me.LineShape17.X1 = 214
        Me.LineShape17.X2 = 214
        Me.LineShape17.Y1 = 107
        Me.LineShape17.Y2 = 28
        '
        'LineShape16
        '
        Me.LineShape16.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape16.BorderWidth = 2
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.X1 = 247
        Me.LineShape16.X2 = 247
        Me.LineShape16.Y1 = 107
        Me.LineShape16.Y2 = 28
        '
        'LineShape15
        '
        Me.LineShape15.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape15.BorderWidth = 2
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.X1 = 277
        Me.LineShape15.X2 = 277
        Me.LineShape15.Y1 = 107
        Me.LineShape15.Y2 = 28
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(193, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(381, 219)
        Me.TabControl1.TabIndex = 16
        '
        'txtPointer
        '
        Me.txtPointer.Location = New System.Drawing.Point(687, 22)
        Me.txtPointer.Name = "txtPointer"
        Me.txtPointer.Size = New System.Drawing.Size(38, 20)
        Me.txtPointer.TabIndex = 176
        '
        'txtPointer2
        '
        Me.txtPointer2.Location = New System.Drawing.Point(743, 22)
        Me.txtPointer2.Name = "txtPointer2"
        Me.txtPointer2.Size = New System.Drawing.Size(46, 20)
        Me.txtPointer2.TabIndex = 177
        '
        'txtInputDemo
        '
        Me.txtInputDemo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInputDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDemo.ForeColor = System.Drawing.Color.Black
        Me.txtInputDemo.Location = New System.Drawing.Point(6, 226)
        Me.txtInputDemo.Margin = New System.Windows.Forms.Padding(2)
        Me.txtInputDemo.Multiline = True
        Me.txtInputDemo.Name = "txtInputDemo"
        Me.txtInputDemo.Size = New System.Drawing.Size(568, 42)
        Me.txtInputDemo.TabIndex = 261
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(382, 193)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "level and equalizer v4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Silver
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(371, 181)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.txt4EQ1)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.txt4EQ8)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.txt4EQ2)
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.txt4EQ7)
        Me.GroupBox6.Controls.Add(Me.txt4EQ6)
        Me.GroupBox6.Controls.Add(Me.txt4EQ5)
        Me.GroupBox6.Controls.Add(Me.txt4EQ4)
        Me.GroupBox6.Controls.Add(Me.txt4EQ3)
        Me.GroupBox6.Controls.Add(Me.ShapeContainer5)
        Me.GroupBox6.Controls.Add(Me.TextBox8)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 9)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(358, 166)
        Me.GroupBox6.TabIndex = 75
        Me.GroupBox6.TabStop = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(42, 58)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(10, 12)
        Me.Label52.TabIndex = 206
        Me.Label52.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(36, 112)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(23, 12)
        Me.Label47.TabIndex = 205
        Me.Label47.Text = "-100"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(37, 33)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(20, 12)
        Me.Label35.TabIndex = 204
        Me.Label35.Text = "+12"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 138)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 18)
        Me.Label18.TabIndex = 200
        Me.Label18.Text = "0.0"
        '
        'txt4EQ1
        '
        Me.txt4EQ1.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ1.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ1.Location = New System.Drawing.Point(52, 138)
        Me.txt4EQ1.Name = "txt4EQ1"
        Me.txt4EQ1.ReadOnly = True
        Me.txt4EQ1.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ1.TabIndex = 203
        Me.txt4EQ1.TabStop = False
        Me.txt4EQ1.Text = "0"
        Me.txt4EQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(63, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 16)
        Me.Label33.TabIndex = 202
        Me.Label33.Text = "80"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(9, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 16)
        Me.Label20.TabIndex = 199
        Me.Label20.Text = "Level"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(317, 94)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(18, 12)
        Me.Label21.TabIndex = 198
        Me.Label21.Text = "-10"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(317, 116)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 12)
        Me.Label22.TabIndex = 197
        Me.Label22.Text = "-18"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(324, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 12)
        Me.Label23.TabIndex = 196
        Me.Label23.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(314, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 12)
        Me.Label24.TabIndex = 195
        Me.Label24.Text = "+10"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(314, 44)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 12)
        Me.Label25.TabIndex = 194
        Me.Label25.Text = "+12"
        '
        'txt4EQ8
        '
        Me.txt4EQ8.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ8.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ8.Location = New System.Drawing.Point(283, 138)
        Me.txt4EQ8.Name = "txt4EQ8"
        Me.txt4EQ8.ReadOnly = True
        Me.txt4EQ8.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ8.TabIndex = 104
        Me.txt4EQ8.TabStop = False
        Me.txt4EQ8.Text = "0"
        Me.txt4EQ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(290, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 16)
        Me.Label26.TabIndex = 103
        Me.Label26.Text = "8k  "
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(95, 13)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 16)
        Me.Label27.TabIndex = 101
        Me.Label27.Text = "125"
        '
        'txt4EQ2
        '
        Me.txt4EQ2.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ2.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ2.Location = New System.Drawing.Point(85, 138)
        Me.txt4EQ2.Name = "txt4EQ2"
        Me.txt4EQ2.ReadOnly = True
        Me.txt4EQ2.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ2.TabIndex = 100
        Me.txt4EQ2.TabStop = False
        Me.txt4EQ2.Text = "0"
        Me.txt4EQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Silver
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Blue
        Me.Button4.Location = New System.Drawing.Point(319, 137)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(34, 20)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = "Flat"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(258, 13)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 16)
        Me.Label28.TabIndex = 89
        Me.Label28.Text = "4k  "
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(226, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 16)
        Me.Label29.TabIndex = 88
        Me.Label29.Text = "2k  "
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(194, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 16)
        Me.Label30.TabIndex = 87
        Me.Label30.Text = "1k  "
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(161, 13)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 16)
        Me.Label31.TabIndex = 86
        Me.Label31.Text = "500"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(128, 13)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 16)
        Me.Label32.TabIndex = 85
        Me.Label32.Text = "250"
        '
        'txt4EQ7
        '
        Me.txt4EQ7.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ7.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ7.Location = New System.Drawing.Point(250, 138)
        Me.txt4EQ7.Name = "txt4EQ7"
        Me.txt4EQ7.ReadOnly = True
        Me.txt4EQ7.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ7.TabIndex = 84
        Me.txt4EQ7.TabStop = False
        Me.txt4EQ7.Text = "0"
        Me.txt4EQ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4EQ6
        '
        Me.txt4EQ6.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ6.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ6.Location = New System.Drawing.Point(217, 138)
        Me.txt4EQ6.Name = "txt4EQ6"
        Me.txt4EQ6.ReadOnly = True
        Me.txt4EQ6.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ6.TabIndex = 83
        Me.txt4EQ6.TabStop = False
        Me.txt4EQ6.Text = "0"
        Me.txt4EQ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4EQ5
        '
        Me.txt4EQ5.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ5.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ5.Location = New System.Drawing.Point(184, 138)
        Me.txt4EQ5.Name = "txt4EQ5"
        Me.txt4EQ5.ReadOnly = True
        Me.txt4EQ5.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ5.TabIndex = 82
        Me.txt4EQ5.TabStop = False
        Me.txt4EQ5.Text = "0"
        Me.txt4EQ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4EQ4
        '
        Me.txt4EQ4.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ4.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ4.Location = New System.Drawing.Point(151, 138)
        Me.txt4EQ4.Name = "txt4EQ4"
        Me.txt4EQ4.ReadOnly = True
        Me.txt4EQ4.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ4.TabIndex = 81
        Me.txt4EQ4.TabStop = False
        Me.txt4EQ4.Text = "0"
        Me.txt4EQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4EQ3
        '
        Me.txt4EQ3.BackColor = System.Drawing.Color.Gainsboro
        Me.txt4EQ3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt4EQ3.ForeColor = System.Drawing.Color.Black
        Me.txt4EQ3.Location = New System.Drawing.Point(118, 138)
        Me.txt4EQ3.Name = "txt4EQ3"
        Me.txt4EQ3.ReadOnly = True
        Me.txt4EQ3.Size = New System.Drawing.Size(33, 20)
        Me.txt4EQ3.TabIndex = 80
        Me.txt4EQ3.TabStop = False
        Me.txt4EQ3.Text = "0"
        Me.txt4EQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Rec7, Me.Rec1, Me.RecSliderLvl, Me.LineShape26, Me.LineShape25, Me.Rec8, Me.Rec6, Me.Rec5, Me.Rec4, Me.Rec3, Me.Rec2, Me.LineShape11, Me.LineShape12, Me.LineShape13, Me.LineShape21, Me.LineShape22, Me.LineShape23, Me.LineShape24})
        Me.ShapeContainer5.Size = New System.Drawing.Size(352, 145)
        Me.ShapeContainer5.TabIndex = 105
        Me.ShapeContainer5.TabStop = False
        '
        'Rec7
        '
        Me.Rec7.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec7.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec7.Location = New System.Drawing.Point(258, 58)
        Me.Rec7.Name = "Rec7"
        Me.Rec7.Size = New System.Drawing.Size(8, 14)
        Me.Rec7.Tag = "1"
        '
        'Rec1
        '
        Me.Rec1.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec1.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec1.Location = New System.Drawing.Point(62, 58)
        Me.Rec1.Name = "Rec1"
        Me.Rec1.Size = New System.Drawing.Size(8, 14)
        Me.Rec1.Tag = "1"
        '
        'RecSliderLvl
        '
        Me.RecSliderLvl.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RecSliderLvl.BorderColor = System.Drawing.Color.Black
        Me.RecSliderLvl.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.RecSliderLvl.FillGradientColor = System.Drawing.Color.Black
        Me.RecSliderLvl.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.RecSliderLvl.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RecSliderLvl.Location = New System.Drawing.Point(22, 58)
        Me.RecSliderLvl.Name = "RecSliderLvl"
        Me.RecSliderLvl.Size = New System.Drawing.Size(8, 14)
        '
        'LineShape26
        '
        Me.LineShape26.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape26.BorderWidth = 2
        Me.LineShape26.Name = "LineShape26"
        Me.LineShape26.X1 = 26
        Me.LineShape26.X2 = 26
        Me.LineShape26.Y1 = 110
        Me.LineShape26.Y2 = 16
        '
        'LineShape25
        '
        Me.LineShape25.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape25.BorderWidth = 2
        Me.LineShape25.Name = "LineShape25"
        Me.LineShape25.X1 = 66
        Me.LineShape25.X2 = 66
        Me.LineShape25.Y1 = 105
        Me.LineShape25.Y2 = 26
        '
        'Rec8
        '
        Me.Rec8.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec8.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec8.Location = New System.Drawing.Point(291, 63)
        Me.Rec8.Name = "Rec8"
        Me.Rec8.Size = New System.Drawing.Size(8, 14)
        Me.Rec8.Tag = "1"
        '
        'Rec6
        '
        Me.Rec6.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec6.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec6.Location = New System.Drawing.Point(227, 62)
        Me.Rec6.Name = "Rec6"
        Me.Rec6.Size = New System.Drawing.Size(8, 14)
        Me.Rec6.Tag = "1"
        '
        'Rec5
        '
        Me.Rec5.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec5.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec5.Location = New System.Drawing.Point(194, 61)
        Me.Rec5.Name = "Rec5"
        Me.Rec5.Size = New System.Drawing.Size(8, 14)
        Me.Rec5.Tag = "1"
        '
        'Rec4
        '
        Me.Rec4.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec4.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec4.Location = New System.Drawing.Point(161, 61)
        Me.Rec4.Name = "Rec4"
        Me.Rec4.Size = New System.Drawing.Size(8, 14)
        Me.Rec4.Tag = "1"
        '
        'Rec3
        '
        Me.Rec3.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec3.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec3.Location = New System.Drawing.Point(127, 61)
        Me.Rec3.Name = "Rec3"
        Me.Rec3.Size = New System.Drawing.Size(8, 14)
        Me.Rec3.Tag = "1"
        '
        'Rec2
        '
        Me.Rec2.FillColor = System.Drawing.Color.DeepSkyBlue
        Me.Rec2.FillGradientColor = System.Drawing.Color.Blue
        Me.Rec2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.Rec2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Rec2.Location = New System.Drawing.Point(94, 48)
        Me.Rec2.Name = "Rec2"
        Me.Rec2.Size = New System.Drawing.Size(8, 14)
        Me.Rec2.Tag = "1"
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape11.BorderWidth = 2
        Me.LineShape11.Name = "LineShape7"
        Me.LineShape11.X1 = 295
        Me.LineShape11.X2 = 295
        Me.LineShape11.Y1 = 106
        Me.LineShape11.Y2 = 27
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape12.BorderWidth = 2
        Me.LineShape12.Name = "LineShape6"
        Me.LineShape12.X1 = 262
        Me.LineShape12.X2 = 262
        Me.LineShape12.Y1 = 105
        Me.LineShape12.Y2 = 26
        '
        'LineShape13
        '
        Me.LineShape13.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape13.BorderWidth = 2
        Me.LineShape13.Name = "LineShape5"
        Me.LineShape13.X1 = 231
        Me.LineShape13.X2 = 231
        Me.LineShape13.Y1 = 105
        Me.LineShape13.Y2 = 26
        '
        'LineShape21
        '
        Me.LineShape21.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape21.BorderWidth = 2
        Me.LineShape21.Name = "LineShape4"
        Me.LineShape21.X1 = 198
        Me.LineShape21.X2 = 198
        Me.LineShape21.Y1 = 104
        Me.LineShape21.Y2 = 25
        '
        'LineShape22
        '
        Me.LineShape22.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape22.BorderWidth = 2
        Me.LineShape22.Name = "LineShape3"
        Me.LineShape22.X1 = 165
        Me.LineShape22.X2 = 165
        Me.LineShape22.Y1 = 104
        Me.LineShape22.Y2 = 25
        '
        'LineShape23
        '
        Me.LineShape23.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape23.BorderWidth = 2
        Me.LineShape23.Name = "LineShape2"
        Me.LineShape23.X1 = 131
        Me.LineShape23.X2 = 131
        Me.LineShape23.Y1 = 104
        Me.LineShape23.Y2 = 25
        '
        'LineShape24
        '
        Me.LineShape24.BorderColor = System.Drawing.Color.DarkSlateBlue
        Me.LineShape24.BorderWidth = 2
        Me.LineShape24.Name = "LineShape1"
        Me.LineShape24.X1 = 98
        Me.LineShape24.X2 = 98
        Me.LineShape24.Y1 = 104
        Me.LineShape24.Y2 = 25
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Silver
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Location = New System.Drawing.Point(70, 50)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Multiline = True
        Me.TextBox8.Size = New System.Drawing.Size(260, 74)
        Me.TextBox8.TabIndex = 201
        Me.TextBox8.Text = "Level controls for channels 7 and 8 are linked for A / B soundmasking broadcasts " & _
            " or stereo music broadcasts.  "
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage4)
        Me.TabControl4.Location = New System.Drawing.Point(189, 3)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(390, 219)
        Me.TabControl4.TabIndex = 174
        Me.TabControl4.TabStop = False
        '
        'txtAttackSroll
        '
        Me.txtAttackSroll.Location = New System.Drawing.Point(716, 76)
        Me.txtAttackSroll.Name = "txtAttackSroll"
        Me.txtAttackSroll.Size = New System.Drawing.Size(100, 20)
        Me.txtAttackSroll.TabIndex = 262
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(713, 60)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 13)
        Me.Label36.TabIndex = 263
        Me.Label36.Text = "attack scroll"
        '
        'frmInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 271)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtAttackSroll)
        Me.Controls.Add(Me.txtInputDemo)
        Me.Controls.Add(Me.txtPointer2)
        Me.Controls.Add(Me.txtPointer)
        Me.Controls.Add(Me.VuInput)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnNetworkIN)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnAnalogIN)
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
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtReduction)
        Me.Controls.Add(Me.txtRangeMon)
        Me.Controls.Add(Me.txtReleaseMon)
        Me.Controls.Add(Me.txtRatioMon)
        Me.Controls.Add(Me.txtIN)
        Me.Controls.Add(Me.cmbInputNo)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TabControl4)
        Me.Controls.Add(Me.ShapeContainer4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(591, 304)
        Me.Name = "frmInput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inputs"
        Me.TopMost = True
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VuInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox_CLim.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.trkSoftKnee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAttack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.trkRelease, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrkThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxEQ.ResumeLayout(False)
        Me.GroupBoxEQ.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
