Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblE.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE.ForeColor = System.Drawing.Color.White
        Me.lblE.Location = New System.Drawing.Point(16, 103)
        Me.lblE.Name = "lblE"
        Me.lblE.Size = New System.Drawing.Size(14, 14)
        Me.lblE.TabIndex = 201
        Me.lblE.Text = "E"
        '
        'lblH
        '
        Me.lblH.BackColor = System.Drawing.Color.ForestGreen
        Me.lblH.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblH.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblH.ForeColor = System.Drawing.Color.White
        Me.lblH.Location = New System.Drawing.Point(15, 157)
        Me.lblH.Name = "lblH"
        Me.lblH.Size = New System.Drawing.Size(14, 14)
        Me.lblH.TabIndex = 200
        Me.lblH.Text = "H"
        '
        'lblG
        '
        Me.lblG.BackColor = System.Drawing.Color.ForestGreen
        Me.lblG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblG.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG.ForeColor = System.Drawing.Color.White
        Me.lblG.Location = New System.Drawing.Point(15, 139)
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(14, 14)
        Me.lblG.TabIndex = 199
        Me.lblG.Text = "G"
        '
        'lblF
        '
        Me.lblF.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblF.BackColor = System.Drawing.Color.ForestGreen
        Me.lblF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblF.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF.ForeColor = System.Drawing.Color.White
        Me.lblF.Location = New System.Drawing.Point(16, 120)
        Me.lblF.Name = "lblF"
        Me.lblF.Size = New System.Drawing.Size(14, 14)
        Me.lblF.TabIndex = 198
        Me.lblF.Text = "F"
        '
        'VUMskD
        '
        Me.VUMskD.BackColor = System.Drawing.Color.Lime
        Me.VUMskD.Location = New System.Drawing.Point(36, 88)
        Me.VUMskD.Name = "VUMskD"
        Me.VUMskD.Size = New System.Drawing.Size(2, 8)
        Me.VUMskD.TabIndex = 197
        Me.VUMskD.TabStop = False
        '
        'VUMskC
        '
        Me.VUMskC.BackColor = System.Drawing.Color.Lime
        Me.VUMskC.Location = New System.Drawing.Point(36, 69)
        Me.VUMskC.Name = "VUMskC"
        Me.VUMskC.Size = New System.Drawing.Size(2, 8)
        Me.VUMskC.TabIndex = 196
        Me.VUMskC.TabStop = False
        '
        'VUMskA
        '
        Me.VUMskA.BackColor = System.Drawing.Color.Lime
        Me.VUMskA.Location = New System.Drawing.Point(36, 34)
        Me.VUMskA.Name = "VUMskA"
        Me.VUMskA.Size = New System.Drawing.Size(2, 8)
        Me.VUMskA.TabIndex = 195
        Me.VUMskA.TabStop = False
        '
        'VUMskB
        '
        Me.VUMskB.BackColor = System.Drawing.Color.Lime
        Me.VUMskB.Location = New System.Drawing.Point(36, 51)
        Me.VUMskB.Name = "VUMskB"
        Me.VUMskB.Size = New System.Drawing.Size(2, 8)
        Me.VUMskB.TabIndex = 194
        Me.VUMskB.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.Black
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox19.Location = New System.Drawing.Point(33, 67)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(106, 14)
        Me.PictureBox19.TabIndex = 189
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.Black
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox20.Location = New System.Drawing.Point(33, 85)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(106, 14)
        Me.PictureBox20.TabIndex = 190
        Me.PictureBox20.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Black
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox17.Location = New System.Drawing.Point(33, 31)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(106, 14)
        Me.PictureBox17.TabIndex = 187
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.Black
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox18.Location = New System.Drawing.Point(33, 48)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(106, 14)
        Me.PictureBox18.TabIndex = 188
        Me.PictureBox18.TabStop = False
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.BackColor = System.Drawing.Color.ForestGreen
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(16, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 14)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "A"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(79, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(15, 13)
        Me.Label29.TabIndex = 89
        Me.Label29.Text = "50"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(39, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(15, 13)
        Me.Label30.TabIndex = 88
        Me.Label30.Text = "10"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(59, 17)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 87
        Me.Label33.Text = "25"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(99, 17)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 13)
        Me.Label38.TabIndex = 84
        Me.Label38.Text = "75"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(119, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(27, 13)
        Me.Label52.TabIndex = 80
        Me.Label52.Text = "100%"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.ForestGreen
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(15, 85)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 14)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "D"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.ForestGreen
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(15, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 14)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "C"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.BackColor = System.Drawing.Color.ForestGreen
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(16, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 14)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "B"
        '
        'txtMainDemo
        '
        Me.txtMainDemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMainDemo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMainDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainDemo.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtMainDemo.Location = New System.Drawing.Point(56, 722)
        Me.txtMainDemo.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtMainDemo.Multiline = True
        Me.txtMainDemo.Name = "txtMainDemo"
        Me.txtMainDemo.Size = New System.Drawing.Size(824, 20)
        Me.txtMainDemo.TabIndex = 263
        Me.txtMainDemo.TabStop = False
        '
        'txtReadTime
        '
        Me.txtReadTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtReadTime.BackColor = System.Drawing.Color.Gainsboro
        Me.txtReadTime.ForeColor = System.Drawing.Color.DimGray
        Me.txtReadTime.Location = New System.Drawing.Point(56, 724)
        Me.txtReadTime.Name = "txtReadTime"
        Me.txtReadTime.ReadOnly = True
        Me.txtReadTime.Size = New System.Drawing.Size(66, 20)
        Me.txtReadTime.TabIndex = 178
        Me.txtReadTime.TabStop = False
        '
        'txtProfileInfo
        '
        Me.txtProfileInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtProfileInfo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtProfileInfo.ForeColor = System.Drawing.Color.DimGray
        Me.txtProfileInfo.Location = New System.Drawing.Point(467, 703)
        Me.txtProfileInfo.Name = "txtProfileInfo"
        Me.txtProfileInfo.ReadOnly = True
        Me.txtProfileInfo.Size = New System.Drawing.Size(122, 20)
        Me.txtProfileInfo.TabIndex = 165
        Me.txtProfileInfo.TabStop = False
        '
        'txtScheduleBar
        '
        Me.txtScheduleBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtScheduleBar.BackColor = System.Drawing.Color.Gainsboro
        Me.txtScheduleBar.ForeColor = System.Drawing.Color.DimGray
        Me.txtScheduleBar.Location = New System.Drawing.Point(187, 703)
        Me.txtScheduleBar.Name = "txtScheduleBar"
        Me.txtScheduleBar.ReadOnly = True
        Me.txtScheduleBar.Size = New System.Drawing.Size(281, 20)
        Me.txtScheduleBar.TabIndex = 162
        Me.txtScheduleBar.TabStop = False
        '
        'txtCmdReply
        '
        Me.txtCmdReply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCmdReply.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCmdReply.ForeColor = System.Drawing.Color.DimGray
        Me.txtCmdReply.Location = New System.Drawing.Point(315, 724)
        Me.txtCmdReply.Name = "txtCmdReply"
        Me.txtCmdReply.ReadOnly = True
        Me.txtCmdReply.Size = New System.Drawing.Size(173, 20)
        Me.txtCmdReply.TabIndex = 177
        Me.txtCmdReply.TabStop = False
        '
        'txtCommand
        '
        Me.txtCommand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCommand.BackColor = System.Drawing.Color.Gainsboro
        Me.txtCommand.ForeColor = System.Drawing.Color.DimGray
        Me.txtCommand.Location = New System.Drawing.Point(174, 724)
        Me.txtCommand.Name = "txtCommand"
        Me.txtCommand.ReadOnly = True
        Me.txtCommand.Size = New System.Drawing.Size(142, 20)
        Me.txtCommand.TabIndex = 176
        Me.txtCommand.TabStop = False
        '
        'txtRemoteStat6
        '
        Me.txtRemoteStat6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRemoteStat6.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRemoteStat6.ForeColor = System.Drawing.Color.DimGray
        Me.txtRemoteStat6.Location = New System.Drawing.Point(121, 724)
        Me.txtRemoteStat6.Name = "txtRemoteStat6"
        Me.txtRemoteStat6.ReadOnly = True
        Me.txtRemoteStat6.Size = New System.Drawing.Size(54, 20)
        Me.txtRemoteStat6.TabIndex = 174
        Me.txtRemoteStat6.TabStop = False
        '
        'txtRemoteStat5
        '
        Me.txtRemoteStat5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemoteStat5.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRemoteStat5.ForeColor = System.Drawing.Color.DimGray
        Me.txtRemoteStat5.Location = New System.Drawing.Point(708, 724)
        Me.txtRemoteStat5.Name = "txtRemoteStat5"
        Me.txtRemoteStat5.ReadOnly = True
        Me.txtRemoteStat5.Size = New System.Drawing.Size(119, 20)
        Me.txtRemoteStat5.TabIndex = 173
        Me.txtRemoteStat5.TabStop = False
        '
        'txtRemoteStat4
        '
        Me.txtRemoteStat4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRemoteStat4.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRemoteStat4.ForeColor = System.Drawing.Color.DimGray
        Me.txtRemoteStat4.Location = New System.Drawing.Point(654, 724)
        Me.txtRemoteStat4.Name = "txtRemoteStat4"
        Me.txtRemoteStat4.ReadOnly = True
        Me.txtRemoteStat4.Size = New System.Drawing.Size(55, 20)
        Me.txtRemoteStat4.TabIndex = 172
        Me.txtRemoteStat4.TabStop = False
        '
        'txtRemoteStat3
        '
        Me.txtRemoteStat3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRemoteStat3.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRemoteStat3.ForeColor = System.Drawing.Color.DimGray
        Me.txtRemoteStat3.Location = New System.Drawing.Point(608, 724)
        Me.txtRemoteStat3.Name = "txtRemoteStat3"
        Me.txtRemoteStat3.ReadOnly = True
        Me.txtRemoteStat3.Size = New System.Drawing.Size(47, 20)
        Me.txtRemoteStat3.TabIndex = 171
        Me.txtRemoteStat3.TabStop = False
        '
        'txtRemoteStat2
        '
        Me.txtRemoteStat2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRemoteStat2.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRemoteStat2.ForeColor = System.Drawing.Color.DimGray
        Me.txtRemoteStat2.Location = New System.Drawing.Point(554, 724)
        Me.txtRemoteStat2.Name = "txtRemoteStat2"
        Me.txtRemoteStat2.ReadOnly = True
        Me.txtRemoteStat2.Size = New System.Drawing.Size(55, 20)
        Me.txtRemoteStat2.TabIndex = 170
        Me.txtRemoteStat2.TabStop = False
        '
        'txtRemoteStat1
        '
        Me.txtRemoteStat1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRemoteStat1.BackColor = System.Drawing.Color.Gainsboro
        Me.txtRemoteStat1.ForeColor = System.Drawing.Color.DimGray
        Me.txtRemoteStat1.Location = New System.Drawing.Point(487, 724)
        Me.txtRemoteStat1.Name = "txtRemoteStat1"
        Me.txtRemoteStat1.ReadOnly = True
        Me.txtRemoteStat1.Size = New System.Drawing.Size(68, 20)
        Me.txtRemoteStat1.TabIndex = 168
        Me.txtRemoteStat1.TabStop = False
        '
        'lblRemote
        '
        Me.lblRemote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRemote.AutoSize = True
        Me.lblRemote.BackColor = System.Drawing.Color.Transparent
        Me.lblRemote.ForeColor = System.Drawing.Color.Black
        Me.lblRemote.Location = New System.Drawing.Point(6, 727)
        Me.lblRemote.Name = "lblRemote"
        Me.lblRemote.Size = New System.Drawing.Size(44, 13)
        Me.lblRemote.TabIndex = 167
        Me.lblRemote.Text = "Remote"
        '
        'txtZoneCount
        '
        Me.txtZoneCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtZoneCount.BackColor = System.Drawing.Color.Gainsboro
        Me.txtZoneCount.ForeColor = System.Drawing.Color.DimGray
        Me.txtZoneCount.Location = New System.Drawing.Point(898, 597)
        Me.txtZoneCount.Name = "txtZoneCount"
        Me.txtZoneCount.ReadOnly = True
        Me.txtZoneCount.Size = New System.Drawing.Size(73, 20)
        Me.txtZoneCount.TabIndex = 158
        Me.txtZoneCount.TabStop = False
        Me.txtZoneCount.Visible = False
        '
        'txtErrCount
        '
        Me.txtErrCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtErrCount.BackColor = System.Drawing.Color.Gainsboro
        Me.txtErrCount.ForeColor = System.Drawing.Color.Green
        Me.txtErrCount.Location = New System.Drawing.Point(588, 684)
        Me.txtErrCount.Name = "txtErrCount"
        Me.txtErrCount.ReadOnly = True
        Me.txtErrCount.Size = New System.Drawing.Size(50, 20)
        Me.txtErrCount.TabIndex = 166
        Me.txtErrCount.TabStop = False
        Me.txtErrCount.Text = " 0 Errors"
        '
        'LabelTimers
        '
        Me.LabelTimers.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTimers.AutoSize = True
        Me.LabelTimers.BackColor = System.Drawing.Color.Transparent
        Me.LabelTimers.ForeColor = System.Drawing.Color.Black
        Me.LabelTimers.Location = New System.Drawing.Point(6, 706)
        Me.LabelTimers.Name = "LabelTimers"
        Me.LabelTimers.Size = New System.Drawing.Size(38, 13)
        Me.LabelTimers.TabIndex = 163
        Me.LabelTimers.Text = "Timers"
        '
        'txtSecLevel
        '
        Me.txtSecLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSecLevel.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSecLevel.ForeColor = System.Drawing.Color.DimGray
        Me.txtSecLevel.Location = New System.Drawing.Point(819, 703)
        Me.txtSecLevel.Name = "txtSecLevel"
        Me.txtSecLevel.ReadOnly = True
        Me.txtSecLevel.Size = New System.Drawing.Size(61, 20)
        Me.txtSecLevel.TabIndex = 160
        Me.txtSecLevel.TabStop = False
        '
        'txtDirty
        '
        Me.txtDirty.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDirty.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDirty.ForeColor = System.Drawing.Color.DimGray
        Me.txtDirty.Location = New System.Drawing.Point(703, 684)
        Me.txtDirty.Name = "txtDirty"
        Me.txtDirty.ReadOnly = True
        Me.txtDirty.Size = New System.Drawing.Size(177, 20)
        Me.txtDirty.TabIndex = 157
        Me.txtDirty.TabStop = False
        '
        'txtQty
        '
        Me.txtQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtQty.BackColor = System.Drawing.Color.Gainsboro
        Me.txtQty.ForeColor = System.Drawing.Color.DimGray
        Me.txtQty.Location = New System.Drawing.Point(637, 684)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(68, 20)
        Me.txtQty.TabIndex = 155
        Me.txtQty.TabStop = False
        '
        'txtStatusBar
        '
        Me.txtStatusBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtStatusBar.BackColor = System.Drawing.Color.Gainsboro
        Me.txtStatusBar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusBar.Location = New System.Drawing.Point(56, 684)
        Me.txtStatusBar.Name = "txtStatusBar"
        Me.txtStatusBar.ReadOnly = True
        Me.txtStatusBar.Size = New System.Drawing.Size(242, 20)
        Me.txtStatusBar.TabIndex = 152
        Me.txtStatusBar.TabStop = False
        '
        'txtTime
        '
        Me.txtTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTime.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTime.ForeColor = System.Drawing.Color.DimGray
        Me.txtTime.Location = New System.Drawing.Point(56, 703)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.ReadOnly = True
        Me.txtTime.Size = New System.Drawing.Size(132, 20)
        Me.txtTime.TabIndex = 153
        Me.txtTime.TabStop = False
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(6, 685)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 13)
        Me.Label28.TabIndex = 162
        Me.Label28.Text = "Network"
        '
        'txtSlowStartInfo
        '
        Me.txtSlowStartInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSlowStartInfo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSlowStartInfo.ForeColor = System.Drawing.Color.DimGray
        Me.txtSlowStartInfo.Location = New System.Drawing.Point(588, 703)
        Me.txtSlowStartInfo.Name = "txtSlowStartInfo"
        Me.txtSlowStartInfo.ReadOnly = True
        Me.txtSlowStartInfo.Size = New System.Drawing.Size(239, 20)
        Me.txtSlowStartInfo.TabIndex = 164
        Me.txtSlowStartInfo.TabStop = False
        '
        'txtKey
        '
        Me.txtKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtKey.BackColor = System.Drawing.Color.Gainsboro
        Me.txtKey.Location = New System.Drawing.Point(810, 685)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(35, 20)
        Me.txtKey.TabIndex = 154
        Me.txtKey.TabStop = False
        '
        'TimerMain1
        '
        Me.TimerMain1.Interval = 500
        '
        'Manager1
        '
        Me.Manager1.SynchronizingObject = Me
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Creek.jpg")
        Me.ImageList1.Images.SetKeyName(1, "IMG_20110704_195126.jpg")
        Me.ImageList1.Images.SetKeyName(2, "los-angeles-skyline.jpg")
        Me.ImageList1.Images.SetKeyName(3, "Tulips.jpg")
        '
        'TimerDisplay
        '
        Me.TimerDisplay.Enabled = True
        Me.TimerDisplay.Interval = 120000
        '
        'TimerSchedules
        '
        Me.TimerSchedules.Interval = 20000
        '
        'TimerButtonRepeat
        '
        Me.TimerButtonRepeat.Interval = 400
        '
        'TimerContactClosure
        '
        Me.TimerContactClosure.Interval = 1000
        '
        'RemoteCmdTimer
        '
        Me.RemoteCmdTimer.Interval = 5000
        '
        'RemoteMonTimer
        '
        Me.RemoteMonTimer.Interval = 240000
        '
        'TextpointerIP
        '
        Me.TextpointerIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextpointerIP.BackColor = System.Drawing.Color.Gainsboro
        Me.TextpointerIP.Location = New System.Drawing.Point(897, 571)
        Me.TextpointerIP.Name = "TextpointerIP"
        Me.TextpointerIP.Size = New System.Drawing.Size(73, 20)
        Me.TextpointerIP.TabIndex = 155
        Me.TextpointerIP.TabStop = False
        Me.TextpointerIP.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripGenerators, Me.ToolStripInputs, Me.ToolStripOutputs, Me.ToolStripDeviceConfig})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(187, 92)
        '
        'ToolStripGenerators
        '
        Me.ToolStripGenerators.Name = "ToolStripGenerators"
        Me.ToolStripGenerators.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripGenerators.Text = "Masking Generators"
        '
        'ToolStripInputs
        '
        Me.ToolStripInputs.Name = "ToolStripInputs"
        Me.ToolStripInputs.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripInputs.Text = "Audio Inputs"
        '
        'ToolStripOutputs
        '
        Me.ToolStripOutputs.Name = "ToolStripOutputs"
        Me.ToolStripOutputs.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripOutputs.Text = "Speakers / Outputs"
        '
        'ToolStripDeviceConfig
        '
        Me.ToolStripDeviceConfig.Name = "ToolStripDeviceConfig"
        Me.ToolStripDeviceConfig.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripDeviceConfig.Text = "Device Configuration"
        '
        'txtConDevInfo
        '
        Me.txtConDevInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtConDevInfo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtConDevInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConDevInfo.ForeColor = System.Drawing.Color.Green
        Me.txtConDevInfo.Location = New System.Drawing.Point(294, 684)
        Me.txtConDevInfo.Name = "txtConDevInfo"
        Me.txtConDevInfo.Size = New System.Drawing.Size(295, 20)
        Me.txtConDevInfo.TabIndex = 264
        Me.txtConDevInfo.TabStop = False
        '
        'TimerWCC
        '
        Me.TimerWCC.Interval = 500
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(884, 753)
        Me.Controls.Add(Me.txtSecLevel)
        Me.Controls.Add(Me.txtDirty)
        Me.Controls.Add(Me.txtConDevInfo)
        Me.Controls.Add(Me.txtErrCount)
        Me.Controls.Add(Me.GroupBoxHome)
        Me.Controls.Add(Me.txtMainDemo)
        Me.Controls.Add(Me.txtStatusBar)
        Me.Controls.Add(Me.txtScheduleBar)
        Me.Controls.Add(Me.txtProfileInfo)
        Me.Controls.Add(Me.txtSlowStartInfo)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.TextpointerIP)
        Me.Controls.Add(Me.txtReadTime)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.txtCmdReply)
        Me.Controls.Add(Me.txtCommand)
        Me.Controls.Add(Me.txtRemoteStat6)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.txtRemoteStat5)
        Me.Controls.Add(Me.txtRemoteStat4)
        Me.Controls.Add(Me.txtRemoteStat3)
        Me.Controls.Add(Me.txtRemoteStat2)
        Me.Controls.Add(Me.txtRemoteStat1)
        Me.Controls.Add(Me.lblRemote)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.LabelTimers)
        Me.Controls.Add(Me.txtZoneCount)
        Me.Controls.Add(Me.txtQty)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(900, 564)
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SoldevanPRO"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBoxHome.ResumeLayout(False)
        Me.GroupBoxEasyButtons.ResumeLayout(False)
        Me.GrpAdjustAll.ResumeLayout(False)
        Me.GrpAdjustAll.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PboxAtlanta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDeviceList.ResumeLayout(False)
        Me.GroupBoxDeviceList.PerformLayout()
        Me.GroupBoxList.ResumeLayout(False)
        Me.GroupBoxList.PerformLayout()
        Me.GroupBoxOut.ResumeLayout(False)
        Me.GroupBoxOut.PerformLayout()
        CType(Me.VUout8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUout7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUout6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUout5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUout4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUout3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vuOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUout2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxIn.ResumeLayout(False)
        Me.GroupBoxIn.PerformLayout()
        CType(Me.VUin8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUin7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUin6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUin5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUin4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUin3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUin2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUin1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMask.ResumeLayout(False)
        Me.GroupBoxMask.PerformLayout()
        CType(Me.VUMskH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUMskG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUMskF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUMskE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUMskD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUMskC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUMskA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VUMskB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
