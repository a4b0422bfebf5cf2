Partial Class frmNetSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNetSetup))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnZoneUp = New System.Windows.Forms.Button()
        Me.btnZoneDown = New System.Windows.Forms.Button()
        Me.chkEnableSchedule = New System.Windows.Forms.CheckBox()
        Me.GBoxEditSchedule = New System.Windows.Forms.GroupBox()
        Me.cmbAdvanced = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnAdvanced = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbStartTime = New System.Windows.Forms.ComboBox()
        Me.cmbDays = New System.Windows.Forms.ComboBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.cmbDuration = New System.Windows.Forms.ComboBox()
        Me.cmbAttenuation = New System.Windows.Forms.ComboBox()
        Me.cmbEndTime = New System.Windows.Forms.ComboBox()
        Me.btnDefaultMasking = New System.Windows.Forms.Button()
        Me.ListViewMasking = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grpAdvanced = New System.Windows.Forms.GroupBox()
        Me.ListViewProfiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkLoadProfileOnStart = New System.Windows.Forms.CheckBox()
        Me.lblCurrentProfile = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.grpBoxProfile = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDescriptionProfile = New System.Windows.Forms.TextBox()
        Me.cmbProfileTime = New System.Windows.Forms.ComboBox()
        Me.cmbProfileDay = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ProfileID = New System.Windows.Forms.TextBox()
        Me.cmbProfileSaveFirmware = New System.Windows.Forms.ComboBox()
        Me.cmbProfileEnabled = New System.Windows.Forms.ComboBox()
        Me.btnCancelProfile = New System.Windows.Forms.Button()
        Me.btnSaveProfile = New System.Windows.Forms.Button()
        Me.btnDownProfile = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.btnEditProfile = New System.Windows.Forms.Button()
        Me.btnRefreshProfiles = New System.Windows.Forms.Button()
        Me.btnDefaultProfiles = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grpSecondIP = New System.Windows.Forms.GroupBox()
        Me.txtExceptions2 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtIP2End3 = New System.Windows.Forms.TextBox()
        Me.txtIP2End2 = New System.Windows.Forms.TextBox()
        Me.txtIP2End1 = New System.Windows.Forms.TextBox()
        Me.txtIP2Start3 = New System.Windows.Forms.TextBox()
        Me.txtIP2Start2 = New System.Windows.Forms.TextBox()
        Me.txtIP2Start1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtIP2Start4 = New System.Windows.Forms.TextBox()
        Me.txtIP2End4 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chkUse2ndIP = New System.Windows.Forms.CheckBox()
        Me.txtExceptions = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIPEnd3 = New System.Windows.Forms.TextBox()
        Me.txtIPEnd2 = New System.Windows.Forms.TextBox()
        Me.txtIPEnd1 = New System.Windows.Forms.TextBox()
        Me.txtIPStart3 = New System.Windows.Forms.TextBox()
        Me.txtIPStart2 = New System.Windows.Forms.TextBox()
        Me.txtIPStart1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIPStart4 = New System.Windows.Forms.TextBox()
        Me.txtIPEnd4 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.gBoxStartUp = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkSoftStart = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnSaveSoftStart = New System.Windows.Forms.Button()
        Me.cmdStartUp = New System.Windows.Forms.Button()
        Me.cmbAttenuationStartUp = New System.Windows.Forms.ComboBox()
        Me.DTPSoftStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbDaysDuration = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.grpSetup = New System.Windows.Forms.GroupBox()
        Me.chkShowVirtualOnly = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.chkVSZones = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.chkShowLimiter = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnSaveSettings = New System.Windows.Forms.Button()
        Me.chkRepeatEQ = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkPasswords = New System.Windows.Forms.CheckBox()
        Me.btnSavePasswords = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAdminPassword = New System.Windows.Forms.TextBox()
        Me.txtBasicPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnRebuildINI = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnRebuildProfiles = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.grpContactClosures = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cbCCDevice = New System.Windows.Forms.ComboBox()
        Me.btnSaveCC = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmbInterval = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbBaudRate = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbCommPort = New System.Windows.Forms.ComboBox()
        Me.chkContactClosure = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkShowDebug = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbCmdInterval = New System.Windows.Forms.ComboBox()
        Me.cmbMonInterval = New System.Windows.Forms.ComboBox()
        Me.btnSaveRemote = New System.Windows.Forms.Button()
        Me.chkEnableControlData = New System.Windows.Forms.CheckBox()
        Me.txtRemotePath = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chkEnableRemote = New System.Windows.Forms.CheckBox()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GBoxEditSchedule.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.grpAdvanced.SuspendLayout()
        Me.grpBoxProfile.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpSecondIP.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.gBoxStartUp.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpSetup.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.grpContactClosures.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(242, 302)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(86, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Exit Setup"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(562, 266)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Masking Schedules"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnEdit)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.btnZoneUp)
        Me.GroupBox2.Controls.Add(Me.btnZoneDown)
        Me.GroupBox2.Controls.Add(Me.chkEnableSchedule)
        Me.GroupBox2.Controls.Add(Me.GBoxEditSchedule)
        Me.GroupBox2.Controls.Add(Me.btnDefaultMasking)
        Me.GroupBox2.Controls.Add(Me.ListViewMasking)
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(550, 251)
        Me.GroupBox2.TabIndex = 196
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Soundmasking schedules"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(10, 19)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(96, 36)
        Me.btnEdit.TabIndex = 198
        Me.btnEdit.Text = "Edit masking schedules"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(116, 19)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(47, 36)
        Me.btnSave.TabIndex = 197
        Me.btnSave.Text = "save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(166, 19)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(49, 36)
        Me.btnCancel.TabIndex = 196
        Me.btnCancel.Text = "cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnZoneUp
        '
        Me.btnZoneUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnZoneUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoneUp.ForeColor = System.Drawing.Color.Black
        Me.btnZoneUp.Image = CType(resources.GetObject("btnZoneUp.Image"), System.Drawing.Image)
        Me.btnZoneUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoneUp.Location = New System.Drawing.Point(224, 19)
        Me.btnZoneUp.Name = "btnZoneUp"
        Me.btnZoneUp.Size = New System.Drawing.Size(39, 36)
        Me.btnZoneUp.TabIndex = 193
        Me.btnZoneUp.Text = "up"
        Me.btnZoneUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnZoneUp.UseVisualStyleBackColor = True
        '
        'btnZoneDown
        '
        Me.btnZoneDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoneDown.ForeColor = System.Drawing.Color.Black
        Me.btnZoneDown.Image = CType(resources.GetObject("btnZoneDown.Image"), System.Drawing.Image)
        Me.btnZoneDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoneDown.Location = New System.Drawing.Point(269, 19)
        Me.btnZoneDown.Name = "btnZoneDown"
        Me.btnZoneDown.Size = New System.Drawing.Size(39, 36)
        Me.btnZoneDown.TabIndex = 192
        Me.btnZoneDown.Text = "down"
        Me.btnZoneDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnZoneDown.UseVisualStyleBackColor = True
        '
        'chkEnableSchedule
        '
        Me.chkEnableSchedule.AutoSize = True
        Me.chkEnableSchedule.BackColor = System.Drawing.Color.Transparent
        Me.chkEnableSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableSchedule.ForeColor = System.Drawing.Color.DarkGreen
        Me.chkEnableSchedule.Location = New System.Drawing.Point(319, 25)
        Me.chkEnableSchedule.Name = "chkEnableSchedule"
        Me.chkEnableSchedule.Size = New System.Drawing.Size(157, 17)
        Me.chkEnableSchedule.TabIndex = 191
        Me.chkEnableSchedule.Text = "Enable Masking Timers"
        Me.chkEnableSchedule.UseVisualStyleBackColor = False
        '
        'GBoxEditSchedule
        '
        Me.GBoxEditSchedule.Controls.Add(Me.cmbAdvanced)
        Me.GBoxEditSchedule.Controls.Add(Me.Label34)
        Me.GBoxEditSchedule.Controls.Add(Me.btnAdvanced)
        Me.GBoxEditSchedule.Controls.Add(Me.Label8)
        Me.GBoxEditSchedule.Controls.Add(Me.Label9)
        Me.GBoxEditSchedule.Controls.Add(Me.Label10)
        Me.GBoxEditSchedule.Controls.Add(Me.Label11)
        Me.GBoxEditSchedule.Controls.Add(Me.Label12)
        Me.GBoxEditSchedule.Controls.Add(Me.Label13)
        Me.GBoxEditSchedule.Controls.Add(Me.cmbStartTime)
        Me.GBoxEditSchedule.Controls.Add(Me.cmbDays)
        Me.GBoxEditSchedule.Controls.Add(Me.txtID)
        Me.GBoxEditSchedule.Controls.Add(Me.cmbDuration)
        Me.GBoxEditSchedule.Controls.Add(Me.cmbAttenuation)
        Me.GBoxEditSchedule.Controls.Add(Me.cmbEndTime)
        Me.GBoxEditSchedule.Location = New System.Drawing.Point(10, 181)
        Me.GBoxEditSchedule.Name = "GBoxEditSchedule"
        Me.GBoxEditSchedule.Size = New System.Drawing.Size(524, 61)
        Me.GBoxEditSchedule.TabIndex = 199
        Me.GBoxEditSchedule.TabStop = False
        Me.GBoxEditSchedule.Text = "soundmasking schedule edit"
        Me.GBoxEditSchedule.Visible = False
        '
        'cmbAdvanced
        '
        Me.cmbAdvanced.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAdvanced.Enabled = False
        Me.cmbAdvanced.Location = New System.Drawing.Point(425, 31)
        Me.cmbAdvanced.Name = "cmbAdvanced"
        Me.cmbAdvanced.Size = New System.Drawing.Size(46, 21)
        Me.cmbAdvanced.TabIndex = 33
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(423, 14)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 13)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "advanced schedule"
        '
        'btnAdvanced
        '
        Me.btnAdvanced.Location = New System.Drawing.Point(475, 31)
        Me.btnAdvanced.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAdvanced.MinimumSize = New System.Drawing.Size(45, 22)
        Me.btnAdvanced.Name = "btnAdvanced"
        Me.btnAdvanced.Size = New System.Drawing.Size(45, 22)
        Me.btnAdvanced.TabIndex = 31
        Me.btnAdvanced.Text = "edit"
        Me.btnAdvanced.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(50, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Days"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(363, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "duration"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(296, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "attenuation"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(220, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "End Time"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(140, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Start Time"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "ID"
        '
        'cmbStartTime
        '
        Me.cmbStartTime.FormatString = "t"
        Me.cmbStartTime.FormattingEnabled = True
        Me.cmbStartTime.Location = New System.Drawing.Point(140, 31)
        Me.cmbStartTime.Name = "cmbStartTime"
        Me.cmbStartTime.Size = New System.Drawing.Size(70, 21)
        Me.cmbStartTime.TabIndex = 24
        '
        'cmbDays
        '
        Me.cmbDays.FormatString = "t"
        Me.cmbDays.FormattingEnabled = True
        Me.cmbDays.Location = New System.Drawing.Point(50, 31)
        Me.cmbDays.Name = "cmbDays"
        Me.cmbDays.Size = New System.Drawing.Size(84, 21)
        Me.cmbDays.TabIndex = 22
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtID.Location = New System.Drawing.Point(11, 31)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(30, 20)
        Me.txtID.TabIndex = 21
        '
        'cmbDuration
        '
        Me.cmbDuration.FormattingEnabled = True
        Me.cmbDuration.Location = New System.Drawing.Point(366, 31)
        Me.cmbDuration.Name = "cmbDuration"
        Me.cmbDuration.Size = New System.Drawing.Size(46, 21)
        Me.cmbDuration.TabIndex = 20
        '
        'cmbAttenuation
        '
        Me.cmbAttenuation.Enabled = False
        Me.cmbAttenuation.FormattingEnabled = True
        Me.cmbAttenuation.Location = New System.Drawing.Point(299, 31)
        Me.cmbAttenuation.Name = "cmbAttenuation"
        Me.cmbAttenuation.Size = New System.Drawing.Size(57, 21)
        Me.cmbAttenuation.TabIndex = 19
        '
        'cmbEndTime
        '
        Me.cmbEndTime.FormatString = "t"
        Me.cmbEndTime.FormattingEnabled = True
        Me.cmbEndTime.Location = New System.Drawing.Point(220, 31)
        Me.cmbEndTime.Name = "cmbEndTime"
        Me.cmbEndTime.Size = New System.Drawing.Size(70, 21)
        Me.cmbEndTime.TabIndex = 18
        '
        'btnDefaultMasking
        '
        Me.btnDefaultMasking.Location = New System.Drawing.Point(233, 25)
        Me.btnDefaultMasking.Name = "btnDefaultMasking"
        Me.btnDefaultMasking.Size = New System.Drawing.Size(57, 24)
        Me.btnDefaultMasking.TabIndex = 201
        Me.btnDefaultMasking.Text = "Restore Factory Default"
        Me.btnDefaultMasking.UseVisualStyleBackColor = True
        Me.btnDefaultMasking.Visible = False
        '
        'ListViewMasking
        '
        Me.ListViewMasking.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListViewMasking.FullRowSelect = True
        Me.ListViewMasking.Location = New System.Drawing.Point(10, 61)
        Me.ListViewMasking.MultiSelect = False
        Me.ListViewMasking.Name = "ListViewMasking"
        Me.ListViewMasking.Size = New System.Drawing.Size(525, 181)
        Me.ListViewMasking.TabIndex = 202
        Me.ListViewMasking.UseCompatibleStateImageBehavior = False
        Me.ListViewMasking.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 77
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Days"
        Me.ColumnHeader2.Width = 77
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Start Time"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "End Time"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Attenuation"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Duration"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Advanced"
        Me.ColumnHeader7.Width = 100
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(446, 53)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(37, 23)
        Me.Button1.TabIndex = 194
        Me.Button1.Text = "refresh"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grpAdvanced)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(562, 266)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Profile Schedules"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'grpAdvanced
        '
        Me.grpAdvanced.Controls.Add(Me.ListViewProfiles)
        Me.grpAdvanced.Controls.Add(Me.lblTime)
        Me.grpAdvanced.Controls.Add(Me.Label23)
        Me.grpAdvanced.Controls.Add(Me.chkLoadProfileOnStart)
        Me.grpAdvanced.Controls.Add(Me.lblCurrentProfile)
        Me.grpAdvanced.Controls.Add(Me.Label20)
        Me.grpAdvanced.Controls.Add(Me.grpBoxProfile)
        Me.grpAdvanced.Controls.Add(Me.btnCancelProfile)
        Me.grpAdvanced.Controls.Add(Me.btnSaveProfile)
        Me.grpAdvanced.Controls.Add(Me.btnDownProfile)
        Me.grpAdvanced.Controls.Add(Me.Button9)
        Me.grpAdvanced.Controls.Add(Me.btnEditProfile)
        Me.grpAdvanced.Controls.Add(Me.btnRefreshProfiles)
        Me.grpAdvanced.Controls.Add(Me.btnDefaultProfiles)
        Me.grpAdvanced.ForeColor = System.Drawing.Color.Blue
        Me.grpAdvanced.Location = New System.Drawing.Point(6, 6)
        Me.grpAdvanced.Name = "grpAdvanced"
        Me.grpAdvanced.Size = New System.Drawing.Size(550, 255)
        Me.grpAdvanced.TabIndex = 161
        Me.grpAdvanced.TabStop = False
        Me.grpAdvanced.Text = "System Profile Schedules"
        '
        'ListViewProfiles
        '
        Me.ListViewProfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.ListViewProfiles.FullRowSelect = True
        Me.ListViewProfiles.Location = New System.Drawing.Point(9, 65)
        Me.ListViewProfiles.Name = "ListViewProfiles"
        Me.ListViewProfiles.Size = New System.Drawing.Size(535, 178)
        Me.ListViewProfiles.TabIndex = 208
        Me.ListViewProfiles.UseCompatibleStateImageBehavior = False
        Me.ListViewProfiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ID"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Name"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Save Firmware"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Start Time"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Days"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Timed"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(383, 18)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(0, 13)
        Me.lblTime.TabIndex = 207
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(296, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(155, 13)
        Me.Label23.TabIndex = 206
        Me.Label23.Text = "Load scheduled profile on start."
        '
        'chkLoadProfileOnStart
        '
        Me.chkLoadProfileOnStart.AutoSize = True
        Me.chkLoadProfileOnStart.Location = New System.Drawing.Point(463, 39)
        Me.chkLoadProfileOnStart.Name = "chkLoadProfileOnStart"
        Me.chkLoadProfileOnStart.Size = New System.Drawing.Size(15, 14)
        Me.chkLoadProfileOnStart.TabIndex = 162
        Me.chkLoadProfileOnStart.UseVisualStyleBackColor = True
        '
        'lblCurrentProfile
        '
        Me.lblCurrentProfile.AutoSize = True
        Me.lblCurrentProfile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCurrentProfile.Location = New System.Drawing.Point(437, 16)
        Me.lblCurrentProfile.MaximumSize = New System.Drawing.Size(50, 2)
        Me.lblCurrentProfile.MinimumSize = New System.Drawing.Size(40, 18)
        Me.lblCurrentProfile.Name = "lblCurrentProfile"
        Me.lblCurrentProfile.Size = New System.Drawing.Size(40, 18)
        Me.lblCurrentProfile.TabIndex = 205
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(296, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 13)
        Me.Label20.TabIndex = 204
        Me.Label20.Text = "Current Profile at"
        '
        'grpBoxProfile
        '
        Me.grpBoxProfile.Controls.Add(Me.Label6)
        Me.grpBoxProfile.Controls.Add(Me.txtDescriptionProfile)
        Me.grpBoxProfile.Controls.Add(Me.cmbProfileTime)
        Me.grpBoxProfile.Controls.Add(Me.cmbProfileDay)
        Me.grpBoxProfile.Controls.Add(Me.Label7)
        Me.grpBoxProfile.Controls.Add(Me.Label18)
        Me.grpBoxProfile.Controls.Add(Me.Label19)
        Me.grpBoxProfile.Controls.Add(Me.Label21)
        Me.grpBoxProfile.Controls.Add(Me.Label22)
        Me.grpBoxProfile.Controls.Add(Me.ProfileID)
        Me.grpBoxProfile.Controls.Add(Me.cmbProfileSaveFirmware)
        Me.grpBoxProfile.Controls.Add(Me.cmbProfileEnabled)
        Me.grpBoxProfile.Location = New System.Drawing.Point(10, 183)
        Me.grpBoxProfile.Name = "grpBoxProfile"
        Me.grpBoxProfile.Size = New System.Drawing.Size(467, 60)
        Me.grpBoxProfile.TabIndex = 203
        Me.grpBoxProfile.TabStop = False
        Me.grpBoxProfile.Text = "profile schedule edit"
        Me.grpBoxProfile.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 169
        Me.Label6.Text = "Description"
        '
        'txtDescriptionProfile
        '
        Me.txtDescriptionProfile.Location = New System.Drawing.Point(32, 31)
        Me.txtDescriptionProfile.Name = "txtDescriptionProfile"
        Me.txtDescriptionProfile.Size = New System.Drawing.Size(136, 20)
        Me.txtDescriptionProfile.TabIndex = 168
        '
        'cmbProfileTime
        '
        Me.cmbProfileTime.FormattingEnabled = True
        Me.cmbProfileTime.Location = New System.Drawing.Point(240, 30)
        Me.cmbProfileTime.Name = "cmbProfileTime"
        Me.cmbProfileTime.Size = New System.Drawing.Size(80, 21)
        Me.cmbProfileTime.TabIndex = 167
        '
        'cmbProfileDay
        '
        Me.cmbProfileDay.FormattingEnabled = True
        Me.cmbProfileDay.Location = New System.Drawing.Point(325, 31)
        Me.cmbProfileDay.Name = "cmbProfileDay"
        Me.cmbProfileDay.Size = New System.Drawing.Size(78, 21)
        Me.cmbProfileDay.TabIndex = 166
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(322, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Days"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(176, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "firmware"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(404, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Timed"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(239, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Start Time"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(18, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "ID"
        '
        'ProfileID
        '
        Me.ProfileID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ProfileID.Enabled = False
        Me.ProfileID.Location = New System.Drawing.Point(6, 31)
        Me.ProfileID.Name = "ProfileID"
        Me.ProfileID.Size = New System.Drawing.Size(20, 20)
        Me.ProfileID.TabIndex = 21
        '
        'cmbProfileSaveFirmware
        '
        Me.cmbProfileSaveFirmware.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfileSaveFirmware.FormatString = "t"
        Me.cmbProfileSaveFirmware.FormattingEnabled = True
        Me.cmbProfileSaveFirmware.Items.AddRange(New Object() {"True", "False"})
        Me.cmbProfileSaveFirmware.Location = New System.Drawing.Point(177, 31)
        Me.cmbProfileSaveFirmware.Name = "cmbProfileSaveFirmware"
        Me.cmbProfileSaveFirmware.Size = New System.Drawing.Size(56, 21)
        Me.cmbProfileSaveFirmware.TabIndex = 20
        '
        'cmbProfileEnabled
        '
        Me.cmbProfileEnabled.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfileEnabled.FormatString = "t"
        Me.cmbProfileEnabled.FormattingEnabled = True
        Me.cmbProfileEnabled.Location = New System.Drawing.Point(406, 31)
        Me.cmbProfileEnabled.Name = "cmbProfileEnabled"
        Me.cmbProfileEnabled.Size = New System.Drawing.Size(55, 21)
        Me.cmbProfileEnabled.TabIndex = 19
        '
        'btnCancelProfile
        '
        Me.btnCancelProfile.Enabled = False
        Me.btnCancelProfile.Location = New System.Drawing.Point(149, 19)
        Me.btnCancelProfile.Name = "btnCancelProfile"
        Me.btnCancelProfile.Size = New System.Drawing.Size(49, 36)
        Me.btnCancelProfile.TabIndex = 200
        Me.btnCancelProfile.Text = "cancel"
        Me.btnCancelProfile.UseVisualStyleBackColor = True
        '
        'btnSaveProfile
        '
        Me.btnSaveProfile.Enabled = False
        Me.btnSaveProfile.Location = New System.Drawing.Point(97, 19)
        Me.btnSaveProfile.Name = "btnSaveProfile"
        Me.btnSaveProfile.Size = New System.Drawing.Size(47, 36)
        Me.btnSaveProfile.TabIndex = 199
        Me.btnSaveProfile.Text = "save"
        Me.btnSaveProfile.UseVisualStyleBackColor = True
        '
        'btnDownProfile
        '
        Me.btnDownProfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownProfile.ForeColor = System.Drawing.Color.Black
        Me.btnDownProfile.Image = CType(resources.GetObject("btnDownProfile.Image"), System.Drawing.Image)
        Me.btnDownProfile.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDownProfile.Location = New System.Drawing.Point(250, 19)
        Me.btnDownProfile.Name = "btnDownProfile"
        Me.btnDownProfile.Size = New System.Drawing.Size(39, 36)
        Me.btnDownProfile.TabIndex = 198
        Me.btnDownProfile.Text = "down"
        Me.btnDownProfile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDownProfile.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.Location = New System.Drawing.Point(204, 19)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(39, 36)
        Me.Button9.TabIndex = 197
        Me.Button9.Text = "up"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = True
        '
        'btnEditProfile
        '
        Me.btnEditProfile.Location = New System.Drawing.Point(10, 19)
        Me.btnEditProfile.Name = "btnEditProfile"
        Me.btnEditProfile.Size = New System.Drawing.Size(80, 36)
        Me.btnEditProfile.TabIndex = 196
        Me.btnEditProfile.Text = "Edit profile schedules"
        Me.btnEditProfile.UseVisualStyleBackColor = True
        '
        'btnRefreshProfiles
        '
        Me.btnRefreshProfiles.Location = New System.Drawing.Point(82, 26)
        Me.btnRefreshProfiles.Name = "btnRefreshProfiles"
        Me.btnRefreshProfiles.Size = New System.Drawing.Size(51, 23)
        Me.btnRefreshProfiles.TabIndex = 201
        Me.btnRefreshProfiles.Text = "refresh"
        Me.btnRefreshProfiles.UseVisualStyleBackColor = True
        Me.btnRefreshProfiles.Visible = False
        '
        'btnDefaultProfiles
        '
        Me.btnDefaultProfiles.Location = New System.Drawing.Point(218, 27)
        Me.btnDefaultProfiles.Name = "btnDefaultProfiles"
        Me.btnDefaultProfiles.Size = New System.Drawing.Size(52, 24)
        Me.btnDefaultProfiles.TabIndex = 209
        Me.btnDefaultProfiles.Text = "Restore Factory Default"
        Me.btnDefaultProfiles.UseVisualStyleBackColor = True
        Me.btnDefaultProfiles.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(562, 266)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Network IPs"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grpSecondIP)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.chkUse2ndIP)
        Me.GroupBox1.Controls.Add(Me.txtExceptions)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtIPEnd3)
        Me.GroupBox1.Controls.Add(Me.txtIPEnd2)
        Me.GroupBox1.Controls.Add(Me.txtIPEnd1)
        Me.GroupBox1.Controls.Add(Me.txtIPStart3)
        Me.GroupBox1.Controls.Add(Me.txtIPStart2)
        Me.GroupBox1.Controls.Add(Me.txtIPStart1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtIPStart4)
        Me.GroupBox1.Controls.Add(Me.txtIPEnd4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(550, 249)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Network IP Range"
        '
        'grpSecondIP
        '
        Me.grpSecondIP.Controls.Add(Me.txtExceptions2)
        Me.grpSecondIP.Controls.Add(Me.Label24)
        Me.grpSecondIP.Controls.Add(Me.txtIP2End3)
        Me.grpSecondIP.Controls.Add(Me.txtIP2End2)
        Me.grpSecondIP.Controls.Add(Me.txtIP2End1)
        Me.grpSecondIP.Controls.Add(Me.txtIP2Start3)
        Me.grpSecondIP.Controls.Add(Me.txtIP2Start2)
        Me.grpSecondIP.Controls.Add(Me.txtIP2Start1)
        Me.grpSecondIP.Controls.Add(Me.Label25)
        Me.grpSecondIP.Controls.Add(Me.Label26)
        Me.grpSecondIP.Controls.Add(Me.txtIP2Start4)
        Me.grpSecondIP.Controls.Add(Me.txtIP2End4)
        Me.grpSecondIP.Enabled = False
        Me.grpSecondIP.Location = New System.Drawing.Point(6, 112)
        Me.grpSecondIP.Name = "grpSecondIP"
        Me.grpSecondIP.Size = New System.Drawing.Size(538, 131)
        Me.grpSecondIP.TabIndex = 162
        Me.grpSecondIP.TabStop = False
        Me.grpSecondIP.Text = "2nd IP range "
        '
        'txtExceptions2
        '
        Me.txtExceptions2.Location = New System.Drawing.Point(118, 94)
        Me.txtExceptions2.Name = "txtExceptions2"
        Me.txtExceptions2.Size = New System.Drawing.Size(162, 20)
        Me.txtExceptions2.TabIndex = 43
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(14, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 13)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = "exclusions (2)"
        '
        'txtIP2End3
        '
        Me.txtIP2End3.Enabled = False
        Me.txtIP2End3.Location = New System.Drawing.Point(202, 62)
        Me.txtIP2End3.Name = "txtIP2End3"
        Me.txtIP2End3.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2End3.TabIndex = 41
        '
        'txtIP2End2
        '
        Me.txtIP2End2.Enabled = False
        Me.txtIP2End2.Location = New System.Drawing.Point(160, 62)
        Me.txtIP2End2.Name = "txtIP2End2"
        Me.txtIP2End2.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2End2.TabIndex = 40
        '
        'txtIP2End1
        '
        Me.txtIP2End1.Enabled = False
        Me.txtIP2End1.Location = New System.Drawing.Point(118, 62)
        Me.txtIP2End1.Name = "txtIP2End1"
        Me.txtIP2End1.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2End1.TabIndex = 39
        '
        'txtIP2Start3
        '
        Me.txtIP2Start3.Location = New System.Drawing.Point(202, 32)
        Me.txtIP2Start3.Name = "txtIP2Start3"
        Me.txtIP2Start3.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2Start3.TabIndex = 38
        '
        'txtIP2Start2
        '
        Me.txtIP2Start2.Location = New System.Drawing.Point(160, 32)
        Me.txtIP2Start2.Name = "txtIP2Start2"
        Me.txtIP2Start2.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2Start2.TabIndex = 37
        '
        'txtIP2Start1
        '
        Me.txtIP2Start1.Location = New System.Drawing.Point(118, 32)
        Me.txtIP2Start1.Name = "txtIP2Start1"
        Me.txtIP2Start1.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2Start1.TabIndex = 36
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(14, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 13)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "starting IP (2)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(14, 64)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 13)
        Me.Label26.TabIndex = 35
        Me.Label26.Text = "ending IP (2)"
        '
        'txtIP2Start4
        '
        Me.txtIP2Start4.Location = New System.Drawing.Point(244, 32)
        Me.txtIP2Start4.Name = "txtIP2Start4"
        Me.txtIP2Start4.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2Start4.TabIndex = 32
        '
        'txtIP2End4
        '
        Me.txtIP2End4.Location = New System.Drawing.Point(244, 61)
        Me.txtIP2End4.Name = "txtIP2End4"
        Me.txtIP2End4.Size = New System.Drawing.Size(36, 20)
        Me.txtIP2End4.TabIndex = 33
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(385, 25)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(126, 36)
        Me.Button2.TabIndex = 188
        Me.Button2.Text = "save IP configuration"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'chkUse2ndIP
        '
        Me.chkUse2ndIP.AutoSize = True
        Me.chkUse2ndIP.Location = New System.Drawing.Point(388, 81)
        Me.chkUse2ndIP.Name = "chkUse2ndIP"
        Me.chkUse2ndIP.Size = New System.Drawing.Size(123, 17)
        Me.chkUse2ndIP.TabIndex = 163
        Me.chkUse2ndIP.Text = "Enable 2nd IP range"
        Me.chkUse2ndIP.UseVisualStyleBackColor = True
        '
        'txtExceptions
        '
        Me.txtExceptions.Location = New System.Drawing.Point(123, 86)
        Me.txtExceptions.Name = "txtExceptions"
        Me.txtExceptions.Size = New System.Drawing.Size(162, 20)
        Me.txtExceptions.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(19, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "exclusions"
        '
        'txtIPEnd3
        '
        Me.txtIPEnd3.Enabled = False
        Me.txtIPEnd3.Location = New System.Drawing.Point(207, 54)
        Me.txtIPEnd3.Name = "txtIPEnd3"
        Me.txtIPEnd3.Size = New System.Drawing.Size(36, 20)
        Me.txtIPEnd3.TabIndex = 17
        '
        'txtIPEnd2
        '
        Me.txtIPEnd2.Enabled = False
        Me.txtIPEnd2.Location = New System.Drawing.Point(165, 54)
        Me.txtIPEnd2.Name = "txtIPEnd2"
        Me.txtIPEnd2.Size = New System.Drawing.Size(36, 20)
        Me.txtIPEnd2.TabIndex = 16
        '
        'txtIPEnd1
        '
        Me.txtIPEnd1.Enabled = False
        Me.txtIPEnd1.Location = New System.Drawing.Point(123, 54)
        Me.txtIPEnd1.Name = "txtIPEnd1"
        Me.txtIPEnd1.Size = New System.Drawing.Size(36, 20)
        Me.txtIPEnd1.TabIndex = 15
        '
        'txtIPStart3
        '
        Me.txtIPStart3.Location = New System.Drawing.Point(207, 24)
        Me.txtIPStart3.Name = "txtIPStart3"
        Me.txtIPStart3.Size = New System.Drawing.Size(36, 20)
        Me.txtIPStart3.TabIndex = 14
        '
        'txtIPStart2
        '
        Me.txtIPStart2.Location = New System.Drawing.Point(165, 24)
        Me.txtIPStart2.Name = "txtIPStart2"
        Me.txtIPStart2.Size = New System.Drawing.Size(36, 20)
        Me.txtIPStart2.TabIndex = 13
        '
        'txtIPStart1
        '
        Me.txtIPStart1.Location = New System.Drawing.Point(123, 24)
        Me.txtIPStart1.Name = "txtIPStart1"
        Me.txtIPStart1.Size = New System.Drawing.Size(36, 20)
        Me.txtIPStart1.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "starting IP"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(19, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "ending IP"
        '
        'txtIPStart4
        '
        Me.txtIPStart4.Location = New System.Drawing.Point(249, 24)
        Me.txtIPStart4.Name = "txtIPStart4"
        Me.txtIPStart4.Size = New System.Drawing.Size(36, 20)
        Me.txtIPStart4.TabIndex = 5
        '
        'txtIPEnd4
        '
        Me.txtIPEnd4.Location = New System.Drawing.Point(249, 53)
        Me.txtIPEnd4.Name = "txtIPEnd4"
        Me.txtIPEnd4.Size = New System.Drawing.Size(36, 20)
        Me.txtIPEnd4.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(6, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(570, 292)
        Me.TabControl1.TabIndex = 161
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.gBoxStartUp)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(562, 266)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Soft Start Schedules"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'gBoxStartUp
        '
        Me.gBoxStartUp.Controls.Add(Me.Label30)
        Me.gBoxStartUp.Controls.Add(Me.chkSoftStart)
        Me.gBoxStartUp.Controls.Add(Me.Button3)
        Me.gBoxStartUp.Controls.Add(Me.btnSaveSoftStart)
        Me.gBoxStartUp.Controls.Add(Me.cmdStartUp)
        Me.gBoxStartUp.Controls.Add(Me.cmbAttenuationStartUp)
        Me.gBoxStartUp.Controls.Add(Me.DTPSoftStartDate)
        Me.gBoxStartUp.Controls.Add(Me.Label14)
        Me.gBoxStartUp.Controls.Add(Me.Label15)
        Me.gBoxStartUp.Controls.Add(Me.Label16)
        Me.gBoxStartUp.Controls.Add(Me.cmbDaysDuration)
        Me.gBoxStartUp.ForeColor = System.Drawing.Color.DarkGreen
        Me.gBoxStartUp.Location = New System.Drawing.Point(6, 6)
        Me.gBoxStartUp.Name = "gBoxStartUp"
        Me.gBoxStartUp.Size = New System.Drawing.Size(550, 250)
        Me.gBoxStartUp.TabIndex = 202
        Me.gBoxStartUp.TabStop = False
        Me.gBoxStartUp.Text = "Soft Start"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(239, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(240, 13)
        Me.Label30.TabIndex = 204
        Me.Label30.Text = "Enabling Soft Start also activates Masking Timers"
        '
        'chkSoftStart
        '
        Me.chkSoftStart.AutoSize = True
        Me.chkSoftStart.BackColor = System.Drawing.Color.Transparent
        Me.chkSoftStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSoftStart.ForeColor = System.Drawing.Color.DarkGreen
        Me.chkSoftStart.Location = New System.Drawing.Point(241, 18)
        Me.chkSoftStart.Name = "chkSoftStart"
        Me.chkSoftStart.Size = New System.Drawing.Size(123, 17)
        Me.chkSoftStart.TabIndex = 203
        Me.chkSoftStart.Text = "Enable Soft Start"
        Me.chkSoftStart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSoftStart.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(166, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(49, 36)
        Me.Button3.TabIndex = 203
        Me.Button3.Text = "cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnSaveSoftStart
        '
        Me.btnSaveSoftStart.Enabled = False
        Me.btnSaveSoftStart.Location = New System.Drawing.Point(116, 19)
        Me.btnSaveSoftStart.Name = "btnSaveSoftStart"
        Me.btnSaveSoftStart.Size = New System.Drawing.Size(47, 36)
        Me.btnSaveSoftStart.TabIndex = 202
        Me.btnSaveSoftStart.Text = "save"
        Me.btnSaveSoftStart.UseVisualStyleBackColor = True
        '
        'cmdStartUp
        '
        Me.cmdStartUp.Location = New System.Drawing.Point(10, 19)
        Me.cmdStartUp.Name = "cmdStartUp"
        Me.cmdStartUp.Size = New System.Drawing.Size(96, 36)
        Me.cmdStartUp.TabIndex = 201
        Me.cmdStartUp.Text = "Edit soft start schedule"
        Me.cmdStartUp.UseVisualStyleBackColor = True
        '
        'cmbAttenuationStartUp
        '
        Me.cmbAttenuationStartUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttenuationStartUp.Enabled = False
        Me.cmbAttenuationStartUp.FormattingEnabled = True
        Me.cmbAttenuationStartUp.Location = New System.Drawing.Point(226, 95)
        Me.cmbAttenuationStartUp.Name = "cmbAttenuationStartUp"
        Me.cmbAttenuationStartUp.Size = New System.Drawing.Size(57, 21)
        Me.cmbAttenuationStartUp.TabIndex = 45
        '
        'DTPSoftStartDate
        '
        Me.DTPSoftStartDate.Enabled = False
        Me.DTPSoftStartDate.Location = New System.Drawing.Point(8, 95)
        Me.DTPSoftStartDate.Name = "DTPSoftStartDate"
        Me.DTPSoftStartDate.Size = New System.Drawing.Size(200, 20)
        Me.DTPSoftStartDate.TabIndex = 44
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(301, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "duration in days"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(223, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "attenuation"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(165, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Soft Start Schedule 1 - Start Date"
        '
        'cmbDaysDuration
        '
        Me.cmbDaysDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDaysDuration.Enabled = False
        Me.cmbDaysDuration.FormattingEnabled = True
        Me.cmbDaysDuration.Location = New System.Drawing.Point(304, 96)
        Me.cmbDaysDuration.Name = "cmbDaysDuration"
        Me.cmbDaysDuration.Size = New System.Drawing.Size(46, 21)
        Me.cmbDaysDuration.TabIndex = 33
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpSetup)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(562, 266)
        Me.TabPage5.TabIndex = 6
        Me.TabPage5.Text = "System"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'grpSetup
        '
        Me.grpSetup.Controls.Add(Me.chkShowVirtualOnly)
        Me.grpSetup.Controls.Add(Me.TextBox4)
        Me.grpSetup.Controls.Add(Me.TextBox3)
        Me.grpSetup.Controls.Add(Me.chkVSZones)
        Me.grpSetup.Controls.Add(Me.TextBox2)
        Me.grpSetup.Controls.Add(Me.chkShowLimiter)
        Me.grpSetup.Controls.Add(Me.TextBox1)
        Me.grpSetup.Controls.Add(Me.btnSaveSettings)
        Me.grpSetup.Controls.Add(Me.chkRepeatEQ)
        Me.grpSetup.ForeColor = System.Drawing.Color.Blue
        Me.grpSetup.Location = New System.Drawing.Point(346, 12)
        Me.grpSetup.Name = "grpSetup"
        Me.grpSetup.Size = New System.Drawing.Size(210, 240)
        Me.grpSetup.TabIndex = 162
        Me.grpSetup.TabStop = False
        Me.grpSetup.Text = "System Preferences"
        '
        'chkShowVirtualOnly
        '
        Me.chkShowVirtualOnly.AutoSize = True
        Me.chkShowVirtualOnly.Location = New System.Drawing.Point(15, 150)
        Me.chkShowVirtualOnly.Name = "chkShowVirtualOnly"
        Me.chkShowVirtualOnly.Size = New System.Drawing.Size(15, 14)
        Me.chkShowVirtualOnly.TabIndex = 197
        Me.chkShowVirtualOnly.UseVisualStyleBackColor = True
        Me.chkShowVirtualOnly.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(38, 150)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(166, 38)
        Me.TextBox4.TabIndex = 196
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "Display Loudspeaker Zones ONLY"
        Me.TextBox4.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(38, 112)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(166, 29)
        Me.TextBox3.TabIndex = 195
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Enable Loudspeaker Zones"
        '
        'chkVSZones
        '
        Me.chkVSZones.AutoSize = True
        Me.chkVSZones.Location = New System.Drawing.Point(15, 112)
        Me.chkVSZones.Name = "chkVSZones"
        Me.chkVSZones.Size = New System.Drawing.Size(15, 14)
        Me.chkVSZones.TabIndex = 194
        Me.chkVSZones.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(38, 62)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(166, 40)
        Me.TextBox2.TabIndex = 193
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Show Input Filter and PoE Limiter Controls "
        '
        'chkShowLimiter
        '
        Me.chkShowLimiter.AutoSize = True
        Me.chkShowLimiter.Location = New System.Drawing.Point(15, 63)
        Me.chkShowLimiter.Name = "chkShowLimiter"
        Me.chkShowLimiter.Size = New System.Drawing.Size(15, 14)
        Me.chkShowLimiter.TabIndex = 192
        Me.chkShowLimiter.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(38, 20)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(166, 35)
        Me.TextBox1.TabIndex = 191
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Enable touch key Repeat for masking EQ "
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Enabled = False
        Me.btnSaveSettings.Location = New System.Drawing.Point(15, 194)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(189, 36)
        Me.btnSaveSettings.TabIndex = 190
        Me.btnSaveSettings.Text = "save preferences"
        Me.btnSaveSettings.UseVisualStyleBackColor = True
        '
        'chkRepeatEQ
        '
        Me.chkRepeatEQ.AutoSize = True
        Me.chkRepeatEQ.ForeColor = System.Drawing.Color.Black
        Me.chkRepeatEQ.Location = New System.Drawing.Point(15, 20)
        Me.chkRepeatEQ.Name = "chkRepeatEQ"
        Me.chkRepeatEQ.Size = New System.Drawing.Size(15, 14)
        Me.chkRepeatEQ.TabIndex = 1
        Me.chkRepeatEQ.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkPasswords)
        Me.GroupBox4.Controls.Add(Me.btnSavePasswords)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txtAdminPassword)
        Me.GroupBox4.Controls.Add(Me.txtBasicPassword)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(334, 113)
        Me.GroupBox4.TabIndex = 161
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passwords"
        '
        'chkPasswords
        '
        Me.chkPasswords.AutoSize = True
        Me.chkPasswords.ForeColor = System.Drawing.Color.Black
        Me.chkPasswords.Location = New System.Drawing.Point(182, 33)
        Me.chkPasswords.Name = "chkPasswords"
        Me.chkPasswords.Size = New System.Drawing.Size(113, 17)
        Me.chkPasswords.TabIndex = 190
        Me.chkPasswords.Text = "Enable Passwords"
        Me.chkPasswords.UseVisualStyleBackColor = True
        '
        'btnSavePasswords
        '
        Me.btnSavePasswords.Enabled = False
        Me.btnSavePasswords.Location = New System.Drawing.Point(182, 65)
        Me.btnSavePasswords.Name = "btnSavePasswords"
        Me.btnSavePasswords.Size = New System.Drawing.Size(142, 36)
        Me.btnSavePasswords.TabIndex = 189
        Me.btnSavePasswords.Text = "save passwords"
        Me.btnSavePasswords.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(9, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "admin password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 163
        Me.Label4.Text = "user password"
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.Location = New System.Drawing.Point(10, 81)
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.Size = New System.Drawing.Size(100, 20)
        Me.txtAdminPassword.TabIndex = 162
        '
        'txtBasicPassword
        '
        Me.txtBasicPassword.Location = New System.Drawing.Point(11, 35)
        Me.txtBasicPassword.Name = "txtBasicPassword"
        Me.txtBasicPassword.Size = New System.Drawing.Size(100, 20)
        Me.txtBasicPassword.TabIndex = 161
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnRebuildINI)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.btnRebuildProfiles)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(6, 131)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(334, 121)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "System Files Restore"
        '
        'btnRebuildINI
        '
        Me.btnRebuildINI.ForeColor = System.Drawing.Color.Black
        Me.btnRebuildINI.Location = New System.Drawing.Point(182, 37)
        Me.btnRebuildINI.Name = "btnRebuildINI"
        Me.btnRebuildINI.Size = New System.Drawing.Size(142, 23)
        Me.btnRebuildINI.TabIndex = 3
        Me.btnRebuildINI.Text = "Replace INI file"
        Me.btnRebuildINI.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(12, 75)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(155, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Replace SoftStart schedules"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(12, 37)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(155, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Replace Masking schedules"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btnRebuildProfiles
        '
        Me.btnRebuildProfiles.ForeColor = System.Drawing.Color.Black
        Me.btnRebuildProfiles.Location = New System.Drawing.Point(182, 75)
        Me.btnRebuildProfiles.Name = "btnRebuildProfiles"
        Me.btnRebuildProfiles.Size = New System.Drawing.Size(142, 23)
        Me.btnRebuildProfiles.TabIndex = 0
        Me.btnRebuildProfiles.Text = "Replace Profile schedules"
        Me.btnRebuildProfiles.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.grpContactClosures)
        Me.TabPage7.Controls.Add(Me.GroupBox5)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(562, 266)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Remote"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'grpContactClosures
        '
        Me.grpContactClosures.Controls.Add(Me.Label35)
        Me.grpContactClosures.Controls.Add(Me.cbCCDevice)
        Me.grpContactClosures.Controls.Add(Me.btnSaveCC)
        Me.grpContactClosures.Controls.Add(Me.Label29)
        Me.grpContactClosures.Controls.Add(Me.cmbInterval)
        Me.grpContactClosures.Controls.Add(Me.Label28)
        Me.grpContactClosures.Controls.Add(Me.cmbBaudRate)
        Me.grpContactClosures.Controls.Add(Me.Label27)
        Me.grpContactClosures.Controls.Add(Me.Label17)
        Me.grpContactClosures.Controls.Add(Me.cmbCommPort)
        Me.grpContactClosures.Controls.Add(Me.chkContactClosure)
        Me.grpContactClosures.Location = New System.Drawing.Point(11, 128)
        Me.grpContactClosures.Name = "grpContactClosures"
        Me.grpContactClosures.Size = New System.Drawing.Size(545, 129)
        Me.grpContactClosures.TabIndex = 2
        Me.grpContactClosures.TabStop = False
        Me.grpContactClosures.Text = "contact closure"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(262, 53)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(138, 13)
        Me.Label35.TabIndex = 197
        Me.Label35.Text = "contact closure device type"
        '
        'cbCCDevice
        '
        Me.cbCCDevice.FormattingEnabled = True
        Me.cbCCDevice.Items.AddRange(New Object() {"Superlogics", "Weeder Technologies"})
        Me.cbCCDevice.Location = New System.Drawing.Point(263, 29)
        Me.cbCCDevice.Name = "cbCCDevice"
        Me.cbCCDevice.Size = New System.Drawing.Size(144, 21)
        Me.cbCCDevice.TabIndex = 196
        '
        'btnSaveCC
        '
        Me.btnSaveCC.ForeColor = System.Drawing.Color.Blue
        Me.btnSaveCC.Location = New System.Drawing.Point(431, 29)
        Me.btnSaveCC.Name = "btnSaveCC"
        Me.btnSaveCC.Size = New System.Drawing.Size(98, 26)
        Me.btnSaveCC.TabIndex = 195
        Me.btnSaveCC.Text = "save settings"
        Me.btnSaveCC.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 49)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 13)
        Me.Label29.TabIndex = 194
        Me.Label29.Text = "Label29"
        '
        'cmbInterval
        '
        Me.cmbInterval.FormattingEnabled = True
        Me.cmbInterval.Items.AddRange(New Object() {"1", "3", "5", "10", "20", "30", "60"})
        Me.cmbInterval.Location = New System.Drawing.Point(120, 91)
        Me.cmbInterval.Name = "cmbInterval"
        Me.cmbInterval.Size = New System.Drawing.Size(51, 21)
        Me.cmbInterval.TabIndex = 193
        Me.cmbInterval.Text = "10"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 94)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 13)
        Me.Label28.TabIndex = 192
        Me.Label28.Text = "Interval in seconds"
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.Items.AddRange(New Object() {"9600", "115200"})
        Me.cmbBaudRate.Location = New System.Drawing.Point(387, 91)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(71, 21)
        Me.cmbBaudRate.TabIndex = 191
        Me.cmbBaudRate.Text = "115200"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(326, 94)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 190
        Me.Label27.Text = "Baud Rate"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(198, 94)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Comm Port"
        '
        'cmbCommPort
        '
        Me.cmbCommPort.FormattingEnabled = True
        Me.cmbCommPort.Location = New System.Drawing.Point(263, 91)
        Me.cmbCommPort.Name = "cmbCommPort"
        Me.cmbCommPort.Size = New System.Drawing.Size(51, 21)
        Me.cmbCommPort.TabIndex = 1
        '
        'chkContactClosure
        '
        Me.chkContactClosure.AutoSize = True
        Me.chkContactClosure.Location = New System.Drawing.Point(17, 29)
        Me.chkContactClosure.Name = "chkContactClosure"
        Me.chkContactClosure.Size = New System.Drawing.Size(182, 17)
        Me.chkContactClosure.TabIndex = 0
        Me.chkContactClosure.Text = "Enable contact closure detection"
        Me.chkContactClosure.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkShowDebug)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.cmbCmdInterval)
        Me.GroupBox5.Controls.Add(Me.cmbMonInterval)
        Me.GroupBox5.Controls.Add(Me.btnSaveRemote)
        Me.GroupBox5.Controls.Add(Me.chkEnableControlData)
        Me.GroupBox5.Controls.Add(Me.txtRemotePath)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.chkEnableRemote)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(545, 113)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "remote access"
        '
        'chkShowDebug
        '
        Me.chkShowDebug.AutoSize = True
        Me.chkShowDebug.Location = New System.Drawing.Point(17, 75)
        Me.chkShowDebug.Name = "chkShowDebug"
        Me.chkShowDebug.Size = New System.Drawing.Size(189, 17)
        Me.chkShowDebug.TabIndex = 201
        Me.chkShowDebug.Text = "show control data on home screen"
        Me.chkShowDebug.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(134, 53)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 13)
        Me.Label33.TabIndex = 200
        Me.Label33.Text = "Interval in seconds"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(134, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(92, 13)
        Me.Label32.TabIndex = 199
        Me.Label32.Text = "Interval in minutes"
        '
        'cmbCmdInterval
        '
        Me.cmbCmdInterval.FormattingEnabled = True
        Me.cmbCmdInterval.Items.AddRange(New Object() {"3", "5", "10", "15", "30", "60", "120"})
        Me.cmbCmdInterval.Location = New System.Drawing.Point(236, 52)
        Me.cmbCmdInterval.Name = "cmbCmdInterval"
        Me.cmbCmdInterval.Size = New System.Drawing.Size(51, 21)
        Me.cmbCmdInterval.TabIndex = 198
        Me.cmbCmdInterval.Text = "10"
        '
        'cmbMonInterval
        '
        Me.cmbMonInterval.FormattingEnabled = True
        Me.cmbMonInterval.Items.AddRange(New Object() {"1", "2", "5", "10", "15", "20", "30", "60"})
        Me.cmbMonInterval.Location = New System.Drawing.Point(236, 17)
        Me.cmbMonInterval.Name = "cmbMonInterval"
        Me.cmbMonInterval.Size = New System.Drawing.Size(51, 21)
        Me.cmbMonInterval.TabIndex = 197
        Me.cmbMonInterval.Text = "10"
        '
        'btnSaveRemote
        '
        Me.btnSaveRemote.ForeColor = System.Drawing.Color.Blue
        Me.btnSaveRemote.Location = New System.Drawing.Point(431, 49)
        Me.btnSaveRemote.Name = "btnSaveRemote"
        Me.btnSaveRemote.Size = New System.Drawing.Size(98, 29)
        Me.btnSaveRemote.TabIndex = 196
        Me.btnSaveRemote.Text = "save settings"
        Me.btnSaveRemote.UseVisualStyleBackColor = True
        '
        'chkEnableControlData
        '
        Me.chkEnableControlData.AutoSize = True
        Me.chkEnableControlData.Location = New System.Drawing.Point(17, 52)
        Me.chkEnableControlData.Name = "chkEnableControlData"
        Me.chkEnableControlData.Size = New System.Drawing.Size(93, 17)
        Me.chkEnableControlData.TabIndex = 167
        Me.chkEnableControlData.Text = "enable control"
        Me.chkEnableControlData.UseVisualStyleBackColor = True
        '
        'txtRemotePath
        '
        Me.txtRemotePath.Location = New System.Drawing.Point(387, 19)
        Me.txtRemotePath.Name = "txtRemotePath"
        Me.txtRemotePath.Size = New System.Drawing.Size(140, 20)
        Me.txtRemotePath.TabIndex = 166
        Me.txtRemotePath.Text = "c:\data"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(318, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 13)
        Me.Label31.TabIndex = 165
        Me.Label31.Text = "data source"
        '
        'chkEnableRemote
        '
        Me.chkEnableRemote.AutoSize = True
        Me.chkEnableRemote.Location = New System.Drawing.Point(17, 19)
        Me.chkEnableRemote.Name = "chkEnableRemote"
        Me.chkEnableRemote.Size = New System.Drawing.Size(95, 17)
        Me.chkEnableRemote.TabIndex = 163
        Me.chkEnableRemote.Text = "enable monitor"
        Me.chkEnableRemote.UseVisualStyleBackColor = True
        '
        'frmNetSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 337)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmNetSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Privacy Manager Setup"
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GBoxEditSchedule.ResumeLayout(False)
        Me.GBoxEditSchedule.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.grpAdvanced.ResumeLayout(False)
        Me.grpAdvanced.PerformLayout()
        Me.grpBoxProfile.ResumeLayout(False)
        Me.grpBoxProfile.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpSecondIP.ResumeLayout(False)
        Me.grpSecondIP.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.gBoxStartUp.ResumeLayout(False)
        Me.gBoxStartUp.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.grpSetup.ResumeLayout(False)
        Me.grpSetup.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.grpContactClosures.ResumeLayout(False)
        Me.grpContactClosures.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
