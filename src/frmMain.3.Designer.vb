Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnShowMenu.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnShowMenu.Location = New System.Drawing.Point(812, 10)
        Me.btnShowMenu.Name = "btnShowMenu"
        Me.btnShowMenu.Size = New System.Drawing.Size(48, 39)
        Me.btnShowMenu.TabIndex = 26
        Me.btnShowMenu.Text = "menu"
        Me.btnShowMenu.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnShowMenu.UseVisualStyleBackColor = True
        '
        'btnHideMenu
        '
        Me.btnHideMenu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnHideMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHideMenu.ForeColor = System.Drawing.Color.Black
        Me.btnHideMenu.Image = CType(resources.GetObject("btnHideMenu.Image"), System.Drawing.Image)
        Me.btnHideMenu.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnHideMenu.Location = New System.Drawing.Point(811, 10)
        Me.btnHideMenu.Name = "btnHideMenu"
        Me.btnHideMenu.Size = New System.Drawing.Size(48, 39)
        Me.btnHideMenu.TabIndex = 27
        Me.btnHideMenu.Text = "hide menu"
        Me.btnHideMenu.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnHideMenu.UseVisualStyleBackColor = True
        Me.btnHideMenu.Visible = False
        '
        'btnShowVU
        '
        Me.btnShowVU.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowVU.ForeColor = System.Drawing.Color.Black
        Me.btnShowVU.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnShowVU.Location = New System.Drawing.Point(754, 10)
        Me.btnShowVU.Name = "btnShowVU"
        Me.btnShowVU.Size = New System.Drawing.Size(48, 39)
        Me.btnShowVU.TabIndex = 25
        Me.btnShowVU.Text = "show monitor"
        Me.btnShowVU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShowVU.UseVisualStyleBackColor = True
        '
        'btnHideMeters
        '
        Me.btnHideMeters.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHideMeters.ForeColor = System.Drawing.Color.Black
        Me.btnHideMeters.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnHideMeters.Location = New System.Drawing.Point(753, 10)
        Me.btnHideMeters.Name = "btnHideMeters"
        Me.btnHideMeters.Size = New System.Drawing.Size(48, 39)
        Me.btnHideMeters.TabIndex = 28
        Me.btnHideMeters.Text = "hide monitor"
        Me.btnHideMeters.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHideMeters.UseVisualStyleBackColor = True
        '
        'GroupBoxList
        '
        Me.GroupBoxList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBoxList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxList.Controls.Add(Me.ListView1)
        Me.GroupBoxList.Controls.Add(Me.TextBox1)
        Me.GroupBoxList.Controls.Add(Me.ListBox_IP)
        Me.GroupBoxList.Location = New System.Drawing.Point(3, 58)
        Me.GroupBoxList.Name = "GroupBoxList"
        Me.GroupBoxList.Size = New System.Drawing.Size(860, 401)
        Me.GroupBoxList.TabIndex = 169
        Me.GroupBoxList.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoArrange = False
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.CausesValidation = False
        Me.ListView1.CheckBoxes = True
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeaderVS, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader9, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader11, Me.ColumnHeaderErrors, Me.ColumnErCode, Me.ColumnUpTime, Me.ColumnConductor, Me.ColumnAE})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.Black
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(15, 13)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(845, 383)
        Me.ListView1.TabIndex = 29
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "IP address"
        Me.ColumnHeader1.Width = 95
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "location"
        Me.ColumnHeader2.Width = 67
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "controller"
        Me.ColumnHeader3.Width = 51
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "control group"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeaderVS
        '
        Me.ColumnHeaderVS.Text = "loudspeaker  zones"
        Me.ColumnHeaderVS.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "sched."
        Me.ColumnHeader5.Width = 47
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "current attenuation"
        Me.ColumnHeader6.Width = 112
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "modified"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "last modification"
        Me.ColumnHeader12.Width = 130
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "notes"
        Me.ColumnHeader9.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "trans."
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "rec."
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "s. start"
        '
        'ColumnHeaderErrors
        '
        Me.ColumnHeaderErrors.Text = "Codes"
        Me.ColumnHeaderErrors.Width = 200
        '
        'ColumnErCode
        '
        Me.ColumnErCode.Text = "Last Code"
        '
        'ColumnUpTime
        '
        Me.ColumnUpTime.Text = "Up Time"
        Me.ColumnUpTime.Width = 100
        '
        'ColumnConductor
        '
        Me.ColumnConductor.Text = "Conductor"
        '
        'ColumnAE
        '
        Me.ColumnAE.Text = "spkr. type"
        Me.ColumnAE.Width = 100
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox1.Location = New System.Drawing.Point(6, 538)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 156
        Me.TextBox1.TabStop = False
        Me.TextBox1.Visible = False
        '
        'ListBox_IP
        '
        Me.ListBox_IP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_IP.FormattingEnabled = True
        Me.ListBox_IP.ItemHeight = 15
        Me.ListBox_IP.Location = New System.Drawing.Point(16, 13)
        Me.ListBox_IP.Name = "ListBox_IP"
        Me.ListBox_IP.ScrollAlwaysVisible = True
        Me.ListBox_IP.Size = New System.Drawing.Size(159, 469)
        Me.ListBox_IP.TabIndex = 12
        '
        'GroupBoxOut
        '
        Me.GroupBoxOut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxOut.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxOut.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBoxOut.Controls.Add(Me.VUout8)
        Me.GroupBoxOut.Controls.Add(Me.VUout7)
        Me.GroupBoxOut.Controls.Add(Me.VUout6)
        Me.GroupBoxOut.Controls.Add(Me.VUout5)
        Me.GroupBoxOut.Controls.Add(Me.VUout4)
        Me.GroupBoxOut.Controls.Add(Me.VUout3)
        Me.GroupBoxOut.Controls.Add(Me.vuOut1)
        Me.GroupBoxOut.Controls.Add(Me.VUout2)
        Me.GroupBoxOut.Controls.Add(Me.Label15)
        Me.GroupBoxOut.Controls.Add(Me.Label16)
        Me.GroupBoxOut.Controls.Add(Me.Label23)
        Me.GroupBoxOut.Controls.Add(Me.Label24)
        Me.GroupBoxOut.Controls.Add(Me.Label25)
        Me.GroupBoxOut.Controls.Add(Me.RadioButton2)
        Me.GroupBoxOut.Controls.Add(Me.RadioButton1)
        Me.GroupBoxOut.Controls.Add(Me.Label74)
        Me.GroupBoxOut.Controls.Add(Me.Label81)
        Me.GroupBoxOut.Controls.Add(Me.Label75)
        Me.GroupBoxOut.Controls.Add(Me.Label76)
        Me.GroupBoxOut.Controls.Add(Me.Label77)
        Me.GroupBoxOut.Controls.Add(Me.Label78)
        Me.GroupBoxOut.Controls.Add(Me.Label79)
        Me.GroupBoxOut.Controls.Add(Me.Label80)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox1)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox2)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox8)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox7)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox6)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox5)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox4)
        Me.GroupBoxOut.Controls.Add(Me.PictureBox3)
        Me.GroupBoxOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxOut.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxOut.Location = New System.Drawing.Point(399, 195)
        Me.GroupBoxOut.Name = "GroupBoxOut"
        Me.GroupBoxOut.Size = New System.Drawing.Size(475, 179)
        Me.GroupBoxOut.TabIndex = 143
        Me.GroupBoxOut.TabStop = False
        Me.GroupBoxOut.Text = "output monitor"
        '
        'VUout8
        '
        Me.VUout8.BackColor = System.Drawing.Color.Lime
        Me.VUout8.Location = New System.Drawing.Point(105, 161)
        Me.VUout8.Name = "VUout8"
        Me.VUout8.Size = New System.Drawing.Size(2, 8)
        Me.VUout8.TabIndex = 178
        Me.VUout8.TabStop = False
        '
        'VUout7
        '
        Me.VUout7.BackColor = System.Drawing.Color.Lime
        Me.VUout7.Location = New System.Drawing.Point(105, 142)
        Me.VUout7.Name = "VUout7"
        Me.VUout7.Size = New System.Drawing.Size(2, 8)
        Me.VUout7.TabIndex = 177
        Me.VUout7.TabStop = False
        '
        'VUout6
        '
        Me.VUout6.BackColor = System.Drawing.Color.Lime
        Me.VUout6.Location = New System.Drawing.Point(105, 124)
        Me.VUout6.Name = "VUout6"
        Me.VUout6.Size = New System.Drawing.Size(2, 8)
        Me.VUout6.TabIndex = 176
        Me.VUout6.TabStop = False
        '
        'VUout5
        '
        Me.VUout5.BackColor = System.Drawing.Color.Lime
        Me.VUout5.Location = New System.Drawing.Point(105, 106)
        Me.VUout5.Name = "VUout5"
        Me.VUout5.Size = New System.Drawing.Size(2, 8)
        Me.VUout5.TabIndex = 175
        Me.VUout5.TabStop = False
        '
        'VUout4
        '
        Me.VUout4.BackColor = System.Drawing.Color.Lime
        Me.VUout4.Location = New System.Drawing.Point(105, 88)
        Me.VUout4.Name = "VUout4"
        Me.VUout4.Size = New System.Drawing.Size(2, 8)
        Me.VUout4.TabIndex = 174
        Me.VUout4.TabStop = False
        '
        'VUout3
        '
        Me.VUout3.BackColor = System.Drawing.Color.Lime
        Me.VUout3.Location = New System.Drawing.Point(105, 69)
        Me.VUout3.Name = "VUout3"
        Me.VUout3.Size = New System.Drawing.Size(2, 8)
        Me.VUout3.TabIndex = 173
        Me.VUout3.TabStop = False
        '
        'vuOut1
        '
        Me.vuOut1.BackColor = System.Drawing.Color.Lime
        Me.vuOut1.Location = New System.Drawing.Point(105, 34)
        Me.vuOut1.Name = "vuOut1"
        Me.vuOut1.Size = New System.Drawing.Size(2, 8)
        Me.vuOut1.TabIndex = 171
        Me.vuOut1.TabStop = False
        '
        'VUout2
        '
        Me.VUout2.BackColor = System.Drawing.Color.Lime
        Me.VUout2.Location = New System.Drawing.Point(105, 51)
        Me.VUout2.Name = "VUout2"
        Me.VUout2.Size = New System.Drawing.Size(2, 8)
        Me.VUout2.TabIndex = 170
        Me.VUout2.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(153, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 139
        Me.Label15.Text = "50"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(110, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 138
        Me.Label16.Text = "10"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(133, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 137
        Me.Label23.Text = "25"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(171, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 13)
        Me.Label24.TabIndex = 136
        Me.Label24.Text = "75"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(188, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 135
        Me.Label25.Text = "100%"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(12, 50)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(63, 16)
        Me.RadioButton2.TabIndex = 21
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "CobraNet"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(12, 30)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton1.TabIndex = 20
        Me.RadioButton1.Text = "analog"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.ForestGreen
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(87, 159)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(14, 14)
        Me.Label74.TabIndex = 121
        Me.Label74.Text = "8"
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.ForestGreen
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(87, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(14, 14)
        Me.Label81.TabIndex = 114
        Me.Label81.Text = "1"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.ForestGreen
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(87, 141)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(14, 14)
        Me.Label75.TabIndex = 120
        Me.Label75.Text = "7"
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.ForestGreen
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(87, 123)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(14, 14)
        Me.Label76.TabIndex = 119
        Me.Label76.Text = "6"
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.ForestGreen
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(87, 105)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(14, 14)
        Me.Label77.TabIndex = 118
        Me.Label77.Text = "5"
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.ForestGreen
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(87, 86)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(14, 14)
        Me.Label78.TabIndex = 117
        Me.Label78.Text = "4"
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.ForestGreen
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(87, 67)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(14, 14)
        Me.Label79.TabIndex = 116
        Me.Label79.Text = "3"
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.ForestGreen
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(87, 49)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(14, 14)
        Me.Label80.TabIndex = 115
        Me.Label80.Text = "2"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(102, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox1.TabIndex = 169
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(102, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox2.TabIndex = 172
        Me.PictureBox2.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Black
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox8.Location = New System.Drawing.Point(102, 159)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox8.TabIndex = 184
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Black
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox7.Location = New System.Drawing.Point(102, 139)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox7.TabIndex = 183
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Black
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox6.Location = New System.Drawing.Point(102, 121)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox6.TabIndex = 182
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Black
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox5.Location = New System.Drawing.Point(102, 103)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox5.TabIndex = 181
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Black
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Location = New System.Drawing.Point(102, 85)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox4.TabIndex = 180
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Black
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Location = New System.Drawing.Point(102, 67)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox3.TabIndex = 179
        Me.PictureBox3.TabStop = False
        '
        'GroupBoxIn
        '
        Me.GroupBoxIn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxIn.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBoxIn.Controls.Add(Me.VUin8)
        Me.GroupBoxIn.Controls.Add(Me.VUin7)
        Me.GroupBoxIn.Controls.Add(Me.VUin6)
        Me.GroupBoxIn.Controls.Add(Me.VUin5)
        Me.GroupBoxIn.Controls.Add(Me.VUin4)
        Me.GroupBoxIn.Controls.Add(Me.VUin3)
        Me.GroupBoxIn.Controls.Add(Me.VUin2)
        Me.GroupBoxIn.Controls.Add(Me.VUin1)
        Me.GroupBoxIn.Controls.Add(Me.Label11)
        Me.GroupBoxIn.Controls.Add(Me.Label12)
        Me.GroupBoxIn.Controls.Add(Me.Label14)
        Me.GroupBoxIn.Controls.Add(Me.Label21)
        Me.GroupBoxIn.Controls.Add(Me.Label22)
        Me.GroupBoxIn.Controls.Add(Me.Label8)
        Me.GroupBoxIn.Controls.Add(Me.Label7)
        Me.GroupBoxIn.Controls.Add(Me.Label6)
        Me.GroupBoxIn.Controls.Add(Me.Label5)
        Me.GroupBoxIn.Controls.Add(Me.Label4)
        Me.GroupBoxIn.Controls.Add(Me.Label3)
        Me.GroupBoxIn.Controls.Add(Me.Label2)
        Me.GroupBoxIn.Controls.Add(Me.Label1)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox9)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox10)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox11)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox12)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox13)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox14)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox15)
        Me.GroupBoxIn.Controls.Add(Me.PictureBox16)
        Me.GroupBoxIn.Controls.Add(Me.lblIn8)
        Me.GroupBoxIn.Controls.Add(Me.lblIn7)
        Me.GroupBoxIn.Controls.Add(Me.lblIn6)
        Me.GroupBoxIn.Controls.Add(Me.lblIn5)
        Me.GroupBoxIn.Controls.Add(Me.lblIn4)
        Me.GroupBoxIn.Controls.Add(Me.lblIn3)
        Me.GroupBoxIn.Controls.Add(Me.lblIn2)
        Me.GroupBoxIn.Controls.Add(Me.lblIn1)
        Me.GroupBoxIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxIn.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxIn.Location = New System.Drawing.Point(171, 195)
        Me.GroupBoxIn.Name = "GroupBoxIn"
        Me.GroupBoxIn.Size = New System.Drawing.Size(228, 179)
        Me.GroupBoxIn.TabIndex = 142
        Me.GroupBoxIn.TabStop = False
        Me.GroupBoxIn.Text = "input monitor"
        '
        'VUin8
        '
        Me.VUin8.BackColor = System.Drawing.Color.Lime
        Me.VUin8.Location = New System.Drawing.Point(111, 161)
        Me.VUin8.Name = "VUin8"
        Me.VUin8.Size = New System.Drawing.Size(2, 8)
        Me.VUin8.TabIndex = 200
        Me.VUin8.TabStop = False
        '
        'VUin7
        '
        Me.VUin7.BackColor = System.Drawing.Color.Lime
        Me.VUin7.Location = New System.Drawing.Point(111, 143)
        Me.VUin7.Name = "VUin7"
        Me.VUin7.Size = New System.Drawing.Size(2, 8)
        Me.VUin7.TabIndex = 199
        Me.VUin7.TabStop = False
        '
        'VUin6
        '
        Me.VUin6.BackColor = System.Drawing.Color.Lime
        Me.VUin6.Location = New System.Drawing.Point(111, 124)
        Me.VUin6.Name = "VUin6"
        Me.VUin6.Size = New System.Drawing.Size(2, 8)
        Me.VUin6.TabIndex = 198
        Me.VUin6.TabStop = False
        '
        'VUin5
        '
        Me.VUin5.BackColor = System.Drawing.Color.Lime
        Me.VUin5.Location = New System.Drawing.Point(111, 107)
        Me.VUin5.Name = "VUin5"
        Me.VUin5.Size = New System.Drawing.Size(2, 8)
        Me.VUin5.TabIndex = 197
        Me.VUin5.TabStop = False
        '
        'VUin4
        '
        Me.VUin4.BackColor = System.Drawing.Color.Lime
        Me.VUin4.Location = New System.Drawing.Point(111, 88)
        Me.VUin4.Name = "VUin4"
        Me.VUin4.Size = New System.Drawing.Size(2, 8)
        Me.VUin4.TabIndex = 196
        Me.VUin4.TabStop = False
        '
        'VUin3
        '
        Me.VUin3.BackColor = System.Drawing.Color.Lime
        Me.VUin3.Location = New System.Drawing.Point(111, 70)
        Me.VUin3.Name = "VUin3"
        Me.VUin3.Size = New System.Drawing.Size(2, 8)
        Me.VUin3.TabIndex = 195
        Me.VUin3.TabStop = False
        '
        'VUin2
        '
        Me.VUin2.BackColor = System.Drawing.Color.Lime
        Me.VUin2.Location = New System.Drawing.Point(111, 51)
        Me.VUin2.Name = "VUin2"
        Me.VUin2.Size = New System.Drawing.Size(2, 8)
        Me.VUin2.TabIndex = 194
        Me.VUin2.TabStop = False
        '
        'VUin1
        '
        Me.VUin1.BackColor = System.Drawing.Color.Lime
        Me.VUin1.Location = New System.Drawing.Point(111, 34)
        Me.VUin1.Name = "VUin1"
        Me.VUin1.Size = New System.Drawing.Size(2, 8)
        Me.VUin1.TabIndex = 193
        Me.VUin1.TabStop = False
        '
        'lblIn8
        '
        Me.lblIn8.AutoSize = True
        Me.lblIn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn8.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn8.Location = New System.Drawing.Point(18, 159)
        Me.lblIn8.Name = "lblIn8"
        Me.lblIn8.Size = New System.Drawing.Size(0, 12)
        Me.lblIn8.TabIndex = 166
        '
        'lblIn7
        '
        Me.lblIn7.AutoSize = True
        Me.lblIn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn7.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn7.Location = New System.Drawing.Point(18, 141)
        Me.lblIn7.Name = "lblIn7"
        Me.lblIn7.Size = New System.Drawing.Size(0, 12)
        Me.lblIn7.TabIndex = 165
        '
        'lblIn6
        '
        Me.lblIn6.AutoSize = True
        Me.lblIn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn6.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn6.Location = New System.Drawing.Point(18, 123)
        Me.lblIn6.Name = "lblIn6"
        Me.lblIn6.Size = New System.Drawing.Size(0, 12)
        Me.lblIn6.TabIndex = 164
        '
        'lblIn5
        '
        Me.lblIn5.AutoSize = True
        Me.lblIn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn5.Location = New System.Drawing.Point(18, 105)
        Me.lblIn5.Name = "lblIn5"
        Me.lblIn5.Size = New System.Drawing.Size(0, 12)
        Me.lblIn5.TabIndex = 163
        '
        'lblIn4
        '
        Me.lblIn4.AutoSize = True
        Me.lblIn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn4.Location = New System.Drawing.Point(18, 86)
        Me.lblIn4.Name = "lblIn4"
        Me.lblIn4.Size = New System.Drawing.Size(0, 12)
        Me.lblIn4.TabIndex = 162
        '
        'lblIn3
        '
        Me.lblIn3.AutoSize = True
        Me.lblIn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn3.Location = New System.Drawing.Point(18, 67)
        Me.lblIn3.Name = "lblIn3"
        Me.lblIn3.Size = New System.Drawing.Size(0, 12)
        Me.lblIn3.TabIndex = 161
        '
        'lblIn2
        '
        Me.lblIn2.AutoSize = True
        Me.lblIn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn2.Location = New System.Drawing.Point(18, 49)
        Me.lblIn2.Name = "lblIn2"
        Me.lblIn2.Size = New System.Drawing.Size(0, 12)
        Me.lblIn2.TabIndex = 160
        '
        'lblIn1
        '
        Me.lblIn1.AutoSize = True
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblIn1.Location = New System.Drawing.Point(18, 31)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(0, 12)
        Me.lblIn1.TabIndex = 159
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(154, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 94
        Me.Label11.Text = "50"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(112, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 93
        Me.Label12.Text = "10"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(133, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 13)
        Me.Label14.TabIndex = 92
        Me.Label14.Text = "25"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(175, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 91
        Me.Label21.Text = "75"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(196, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 90
        Me.Label22.Text = "100%"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.ForestGreen
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(93, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 14)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "8"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.ForestGreen
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(93, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 14)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "7"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.ForestGreen
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(93, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 14)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "6"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.ForestGreen
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(93, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 14)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "5"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.ForestGreen
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(93, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 14)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.ForestGreen
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(93, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 14)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.ForestGreen
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(93, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 14)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "2"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.ForestGreen
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(93, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 14)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "1"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Black
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox9.Location = New System.Drawing.Point(108, 31)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox9.TabIndex = 185
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Black
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox10.Location = New System.Drawing.Point(108, 48)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox10.TabIndex = 186
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Black
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox11.Location = New System.Drawing.Point(108, 159)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox11.TabIndex = 192
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Black
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox12.Location = New System.Drawing.Point(108, 139)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox12.TabIndex = 191
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Black
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox13.Location = New System.Drawing.Point(108, 121)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox13.TabIndex = 190
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Black
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox14.Location = New System.Drawing.Point(108, 103)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox14.TabIndex = 189
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Black
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox15.Location = New System.Drawing.Point(108, 85)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox15.TabIndex = 188
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Black
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox16.Location = New System.Drawing.Point(108, 67)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(109, 14)
        Me.PictureBox16.TabIndex = 187
        Me.PictureBox16.TabStop = False
        '
        'GroupBoxMask
        '
        Me.GroupBoxMask.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxMask.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBoxMask.Controls.Add(Me.VUMskH)
        Me.GroupBoxMask.Controls.Add(Me.VUMskG)
        Me.GroupBoxMask.Controls.Add(Me.VUMskF)
        Me.GroupBoxMask.Controls.Add(Me.VUMskE)
        Me.GroupBoxMask.Controls.Add(Me.pbG)
        Me.GroupBoxMask.Controls.Add(Me.pbH)
        Me.GroupBoxMask.Controls.Add(Me.pbE)
        Me.GroupBoxMask.Controls.Add(Me.pbF)
        Me.GroupBoxMask.Controls.Add(Me.lblE)
        Me.GroupBoxMask.Controls.Add(Me.lblH)
        Me.GroupBoxMask.Controls.Add(Me.lblG)
        Me.GroupBoxMask.Controls.Add(Me.lblF)
        Me.GroupBoxMask.Controls.Add(Me.VUMskD)
        Me.GroupBoxMask.Controls.Add(Me.VUMskC)
        Me.GroupBoxMask.Controls.Add(Me.VUMskA)
        Me.GroupBoxMask.Controls.Add(Me.VUMskB)
        Me.GroupBoxMask.Controls.Add(Me.PictureBox19)
        Me.GroupBoxMask.Controls.Add(Me.PictureBox20)
        Me.GroupBoxMask.Controls.Add(Me.PictureBox17)
        Me.GroupBoxMask.Controls.Add(Me.PictureBox18)
        Me.GroupBoxMask.Controls.Add(Me.Label20)
        Me.GroupBoxMask.Controls.Add(Me.Label29)
        Me.GroupBoxMask.Controls.Add(Me.Label30)
        Me.GroupBoxMask.Controls.Add(Me.Label33)
        Me.GroupBoxMask.Controls.Add(Me.Label38)
        Me.GroupBoxMask.Controls.Add(Me.Label52)
        Me.GroupBoxMask.Controls.Add(Me.Label17)
        Me.GroupBoxMask.Controls.Add(Me.Label18)
        Me.GroupBoxMask.Controls.Add(Me.Label19)
        Me.GroupBoxMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxMask.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxMask.Location = New System.Drawing.Point(8, 194)
        Me.GroupBoxMask.Name = "GroupBoxMask"
        Me.GroupBoxMask.Size = New System.Drawing.Size(163, 179)
        Me.GroupBoxMask.TabIndex = 142
        Me.GroupBoxMask.TabStop = False
        Me.GroupBoxMask.Text = "Masking Generators"
        '
        'VUMskH
        '
        Me.VUMskH.BackColor = System.Drawing.Color.Lime
        Me.VUMskH.Location = New System.Drawing.Point(35, 159)
        Me.VUMskH.Name = "VUMskH"
        Me.VUMskH.Size = New System.Drawing.Size(2, 8)
        Me.VUMskH.TabIndex = 209
        Me.VUMskH.TabStop = False
        '
        'VUMskG
        '
        Me.VUMskG.BackColor = System.Drawing.Color.Lime
        Me.VUMskG.Location = New System.Drawing.Point(35, 141)
        Me.VUMskG.Name = "VUMskG"
        Me.VUMskG.Size = New System.Drawing.Size(2, 8)
        Me.VUMskG.TabIndex = 208
        Me.VUMskG.TabStop = False
        '
        'VUMskF
        '
        Me.VUMskF.BackColor = System.Drawing.Color.Lime
        Me.VUMskF.Location = New System.Drawing.Point(35, 121)
        Me.VUMskF.Name = "VUMskF"
        Me.VUMskF.Size = New System.Drawing.Size(2, 8)
        Me.VUMskF.TabIndex = 207
        Me.VUMskF.TabStop = False
        '
        'VUMskE
        '
        Me.VUMskE.BackColor = System.Drawing.Color.Lime
        Me.VUMskE.Location = New System.Drawing.Point(35, 105)
        Me.VUMskE.Name = "VUMskE"
        Me.VUMskE.Size = New System.Drawing.Size(2, 8)
        Me.VUMskE.TabIndex = 206
        Me.VUMskE.TabStop = False
        '
        'pbG
        '
        Me.pbG.BackColor = System.Drawing.Color.Black
        Me.pbG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbG.Location = New System.Drawing.Point(33, 139)
        Me.pbG.Name = "pbG"
        Me.pbG.Size = New System.Drawing.Size(106, 14)
        Me.pbG.TabIndex = 204
        Me.pbG.TabStop = False
        '
        'pbH
        '
        Me.pbH.BackColor = System.Drawing.Color.Black
        Me.pbH.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbH.Location = New System.Drawing.Point(33, 157)
        Me.pbH.Name = "pbH"
        Me.pbH.Size = New System.Drawing.Size(106, 14)
        Me.pbH.TabIndex = 205
        Me.pbH.TabStop = False
        '
        'pbE
        '
        Me.pbE.BackColor = System.Drawing.Color.Black
        Me.pbE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbE.Location = New System.Drawing.Point(33, 103)
        Me.pbE.Name = "pbE"
        Me.pbE.Size = New System.Drawing.Size(106, 14)
        Me.pbE.TabIndex = 202
        Me.pbE.TabStop = False
        '
        'pbF
        '
        Me.pbF.BackColor = System.Drawing.Color.Black
        Me.pbF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbF.Location = New System.Drawing.Point(33, 120)
        Me.pbF.Name = "pbF"
        Me.pbF.Size = New System.Drawing.Size(106, 14)
        Me.pbF.TabIndex = 203
        Me.pbF.TabStop = False
        '
        'lblE
        '
        Me.lblE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblE.BackColor = System.Drawing.Color.ForestGreen
        Me.lblE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub
End Class
