Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'ShowScheduleInformationToolStripMenuItem
        '
        Me.ShowScheduleInformationToolStripMenuItem.Name = "ShowScheduleInformationToolStripMenuItem"
        Me.ShowScheduleInformationToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowScheduleInformationToolStripMenuItem.Text = "current attenuation"
        '
        'ToolStripShowSoftStart
        '
        Me.ToolStripShowSoftStart.CheckOnClick = True
        Me.ToolStripShowSoftStart.Name = "ToolStripShowSoftStart"
        Me.ToolStripShowSoftStart.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripShowSoftStart.Text = "soft start status"
        '
        'ShowModifiedStatusToolStripMenuItem
        '
        Me.ShowModifiedStatusToolStripMenuItem.CheckOnClick = True
        Me.ShowModifiedStatusToolStripMenuItem.Name = "ShowModifiedStatusToolStripMenuItem"
        Me.ShowModifiedStatusToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowModifiedStatusToolStripMenuItem.Text = "modified status"
        '
        'DisplayNetworkErrorsToolStripMenuItem
        '
        Me.DisplayNetworkErrorsToolStripMenuItem.CheckOnClick = True
        Me.DisplayNetworkErrorsToolStripMenuItem.Name = "DisplayNetworkErrorsToolStripMenuItem"
        Me.DisplayNetworkErrorsToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.DisplayNetworkErrorsToolStripMenuItem.Text = "network diagnostics"
        '
        'VSToolStripMenuItem
        '
        Me.VSToolStripMenuItem.CheckOnClick = True
        Me.VSToolStripMenuItem.Name = "VSToolStripMenuItem"
        Me.VSToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.VSToolStripMenuItem.Text = "loudspeaker zones"
        '
        'ToolStripAE
        '
        Me.ToolStripAE.CheckOnClick = True
        Me.ToolStripAE.Name = "ToolStripAE"
        Me.ToolStripAE.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripAE.Text = "speaker type"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(275, 6)
        '
        'BigDeviceListToolStripMenuItem
        '
        Me.BigDeviceListToolStripMenuItem.CheckOnClick = True
        Me.BigDeviceListToolStripMenuItem.Name = "BigDeviceListToolStripMenuItem"
        Me.BigDeviceListToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.BigDeviceListToolStripMenuItem.Text = "expand device list"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(275, 6)
        '
        'OrderByLocationToolStripMenuItem
        '
        Me.OrderByLocationToolStripMenuItem.CheckOnClick = True
        Me.OrderByLocationToolStripMenuItem.Name = "OrderByLocationToolStripMenuItem"
        Me.OrderByLocationToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.OrderByLocationToolStripMenuItem.Text = "order by location"
        '
        'OrderByIPToolStripMenuItem
        '
        Me.OrderByIPToolStripMenuItem.Checked = True
        Me.OrderByIPToolStripMenuItem.CheckOnClick = True
        Me.OrderByIPToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OrderByIPToolStripMenuItem.Name = "OrderByIPToolStripMenuItem"
        Me.OrderByIPToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.OrderByIPToolStripMenuItem.Text = "order by IP"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripMenuItem10, Me.DemoModeToolStripMenuItem, Me.ExitDemoModeToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(167, 6)
        '
        'DemoModeToolStripMenuItem
        '
        Me.DemoModeToolStripMenuItem.Name = "DemoModeToolStripMenuItem"
        Me.DemoModeToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.DemoModeToolStripMenuItem.Text = "Enter Demo Mode"
        '
        'ExitDemoModeToolStripMenuItem
        '
        Me.ExitDemoModeToolStripMenuItem.Name = "ExitDemoModeToolStripMenuItem"
        Me.ExitDemoModeToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ExitDemoModeToolStripMenuItem.Text = "Exit Demo Mode"
        Me.ExitDemoModeToolStripMenuItem.Visible = False
        '
        'GroupBoxHome
        '
        Me.GroupBoxHome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxHome.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBoxHome.Controls.Add(Me.GroupBoxEasyButtons)
        Me.GroupBoxHome.Controls.Add(Me.GroupBoxDeviceList)
        Me.GroupBoxHome.Controls.Add(Me.GroupBoxOut)
        Me.GroupBoxHome.Controls.Add(Me.GroupBoxIn)
        Me.GroupBoxHome.Controls.Add(Me.GroupBoxMask)
        Me.GroupBoxHome.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBoxHome.Location = New System.Drawing.Point(0, 23)
        Me.GroupBoxHome.Name = "GroupBoxHome"
        Me.GroupBoxHome.Size = New System.Drawing.Size(880, 656)
        Me.GroupBoxHome.TabIndex = 142
        Me.GroupBoxHome.TabStop = False
        '
        'GroupBoxEasyButtons
        '
        Me.GroupBoxEasyButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEasyButtons.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnAdjustLoudspeakerZone)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnMute)
        Me.GroupBoxEasyButtons.Controls.Add(Me.GrpAdjustAll)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnAdjustSpeaker)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnAdjustZone)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile8)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile7)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile5)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile6)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile4)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile3)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile1)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnProfile2)
        Me.GroupBoxEasyButtons.Controls.Add(Me.btnAdjustAllMasking)
        Me.GroupBoxEasyButtons.Controls.Add(Me.PboxAtlanta)
        Me.GroupBoxEasyButtons.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxEasyButtons.Location = New System.Drawing.Point(6, 10)
        Me.GroupBoxEasyButtons.Name = "GroupBoxEasyButtons"
        Me.GroupBoxEasyButtons.Size = New System.Drawing.Size(868, 177)
        Me.GroupBoxEasyButtons.TabIndex = 156
        Me.GroupBoxEasyButtons.TabStop = False
        Me.GroupBoxEasyButtons.Visible = False
        '
        'btnAdjustLoudspeakerZone
        '
        Me.btnAdjustLoudspeakerZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdjustLoudspeakerZone.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAdjustLoudspeakerZone.Location = New System.Drawing.Point(18, 133)
        Me.btnAdjustLoudspeakerZone.Name = "btnAdjustLoudspeakerZone"
        Me.btnAdjustLoudspeakerZone.Size = New System.Drawing.Size(211, 30)
        Me.btnAdjustLoudspeakerZone.TabIndex = 15
        Me.btnAdjustLoudspeakerZone.Text = "Adjust volume for a Loudspeaker Zone"
        Me.btnAdjustLoudspeakerZone.UseVisualStyleBackColor = True
        Me.btnAdjustLoudspeakerZone.Visible = False
        '
        'btnMute
        '
        Me.btnMute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMute.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnMute.Location = New System.Drawing.Point(247, 21)
        Me.btnMute.Name = "btnMute"
        Me.btnMute.Size = New System.Drawing.Size(98, 30)
        Me.btnMute.TabIndex = 14
        Me.btnMute.Text = "Mute masking"
        Me.btnMute.UseVisualStyleBackColor = True
        Me.btnMute.Visible = False
        '
        'GrpAdjustAll
        '
        Me.GrpAdjustAll.BackColor = System.Drawing.Color.Gainsboro
        Me.GrpAdjustAll.Controls.Add(Me.lblChangeResult)
        Me.GrpAdjustAll.Controls.Add(Me.Label9)
        Me.GrpAdjustAll.Controls.Add(Me.lblPtr)
        Me.GrpAdjustAll.Controls.Add(Me.lblValue2Hold)
        Me.GrpAdjustAll.Controls.Add(Me.btnMuteSpkr)
        Me.GrpAdjustAll.Controls.Add(Me.lblZones)
        Me.GrpAdjustAll.Controls.Add(Me.btnMuteZone)
        Me.GrpAdjustAll.Controls.Add(Me.chkAllEight)
        Me.GrpAdjustAll.Controls.Add(Me.txtLoc)
        Me.GrpAdjustAll.Controls.Add(Me.lblSelect8000)
        Me.GrpAdjustAll.Controls.Add(Me.lblSelectSpeaker)
        Me.GrpAdjustAll.Controls.Add(Me.labelLoc)
        Me.GrpAdjustAll.Controls.Add(Me.LabelIP)
        Me.GrpAdjustAll.Controls.Add(Me.lblSpeakerNo)
        Me.GrpAdjustAll.Controls.Add(Me.btnSpkrDown)
        Me.GrpAdjustAll.Controls.Add(Me.btnSpkrUp)
        Me.GrpAdjustAll.Controls.Add(Me.btn8000down)
        Me.GrpAdjustAll.Controls.Add(Me.btn8000up)
        Me.GrpAdjustAll.Controls.Add(Me.GroupBox5)
        Me.GrpAdjustAll.Controls.Add(Me.btnSubmit)
        Me.GrpAdjustAll.Controls.Add(Me.btnDone)
        Me.GrpAdjustAll.Controls.Add(Me.lbl8000s)
        Me.GrpAdjustAll.Controls.Add(Me.cmbZoneAdj)
        Me.GrpAdjustAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpAdjustAll.ForeColor = System.Drawing.Color.Black
        Me.GrpAdjustAll.Location = New System.Drawing.Point(402, 17)
        Me.GrpAdjustAll.Name = "GrpAdjustAll"
        Me.GrpAdjustAll.Size = New System.Drawing.Size(449, 152)
        Me.GrpAdjustAll.TabIndex = 12
        Me.GrpAdjustAll.TabStop = False
        Me.GrpAdjustAll.Text = "adjust masking for all zones"
        Me.GrpAdjustAll.Visible = False
        '
        'lblChangeResult
        '
        Me.lblChangeResult.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblChangeResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblChangeResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChangeResult.ForeColor = System.Drawing.Color.Black
        Me.lblChangeResult.Location = New System.Drawing.Point(297, 117)
        Me.lblChangeResult.Name = "lblChangeResult"
        Me.lblChangeResult.Size = New System.Drawing.Size(37, 21)
        Me.lblChangeResult.TabIndex = 38
        Me.lblChangeResult.Text = "0"
        Me.lblChangeResult.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(144, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 21)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "0"
        Me.Label9.Visible = False
        '
        'lblPtr
        '
        Me.lblPtr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPtr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtr.ForeColor = System.Drawing.Color.Black
        Me.lblPtr.Location = New System.Drawing.Point(94, 117)
        Me.lblPtr.Name = "lblPtr"
        Me.lblPtr.Size = New System.Drawing.Size(37, 21)
        Me.lblPtr.TabIndex = 36
        Me.lblPtr.Text = "0"
        Me.lblPtr.Visible = False
        '
        'lblValue2Hold
        '
        Me.lblValue2Hold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblValue2Hold.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblValue2Hold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValue2Hold.ForeColor = System.Drawing.Color.Black
        Me.lblValue2Hold.Location = New System.Drawing.Point(12, 116)
        Me.lblValue2Hold.Name = "lblValue2Hold"
        Me.lblValue2Hold.Size = New System.Drawing.Size(76, 21)
        Me.lblValue2Hold.TabIndex = 35
        Me.lblValue2Hold.Text = "0"
        Me.lblValue2Hold.Visible = False
        '
        'btnMuteSpkr
        '
        Me.btnMuteSpkr.Enabled = False
        Me.btnMuteSpkr.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMuteSpkr.ForeColor = System.Drawing.Color.Black
        Me.btnMuteSpkr.Image = CType(resources.GetObject("btnMuteSpkr.Image"), System.Drawing.Image)
        Me.btnMuteSpkr.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnMuteSpkr.Location = New System.Drawing.Point(286, 75)
        Me.btnMuteSpkr.Name = "btnMuteSpkr"
        Me.btnMuteSpkr.Size = New System.Drawing.Size(48, 30)
        Me.btnMuteSpkr.TabIndex = 34
        Me.btnMuteSpkr.Text = "mute"
        Me.btnMuteSpkr.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnMuteSpkr.UseVisualStyleBackColor = True
        '
        'lblZones
        '
        Me.lblZones.AutoSize = True
        Me.lblZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZones.ForeColor = System.Drawing.Color.Black
        Me.lblZones.Location = New System.Drawing.Point(13, 43)
        Me.lblZones.Name = "lblZones"
        Me.lblZones.Size = New System.Drawing.Size(39, 13)
        Me.lblZones.TabIndex = 33
        Me.lblZones.Text = "Group:"
        '
        'btnMuteZone
        '
        Me.btnMuteZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMuteZone.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnMuteZone.Location = New System.Drawing.Point(316, 84)
        Me.btnMuteZone.Name = "btnMuteZone"
        Me.btnMuteZone.Size = New System.Drawing.Size(124, 30)
        Me.btnMuteZone.TabIndex = 30
        Me.btnMuteZone.Text = "Mute Control Group"
        Me.btnMuteZone.UseVisualStyleBackColor = True
        Me.btnMuteZone.Visible = False
        '
        'chkAllEight
        '
        Me.chkAllEight.AutoSize = True
        Me.chkAllEight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllEight.Location = New System.Drawing.Point(355, 69)
        Me.chkAllEight.Name = "chkAllEight"
        Me.chkAllEight.Size = New System.Drawing.Size(89, 17)
        Me.chkAllEight.TabIndex = 29
        Me.chkAllEight.Text = "Speakers 1-8"
        Me.chkAllEight.UseVisualStyleBackColor = True
        '
        'txtLoc
        '
        Me.txtLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoc.Location = New System.Drawing.Point(39, 49)
        Me.txtLoc.Name = "txtLoc"
        Me.txtLoc.Size = New System.Drawing.Size(96, 20)
        Me.txtLoc.TabIndex = 26
        '
        'lblSelect8000
        '
        Me.lblSelect8000.AutoSize = True
        Me.lblSelect8000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect8000.ForeColor = System.Drawing.Color.Black
        Me.lblSelect8000.Location = New System.Drawing.Point(196, 17)
        Me.lblSelect8000.Name = "lblSelect8000"
        Me.lblSelect8000.Size = New System.Drawing.Size(82, 13)
        Me.lblSelect8000.TabIndex = 24
        Me.lblSelect8000.Text = "Select DS8000:"
        '
        'lblSelectSpeaker
        '
        Me.lblSelectSpeaker.AutoSize = True
        Me.lblSelectSpeaker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectSpeaker.ForeColor = System.Drawing.Color.Black
        Me.lblSelectSpeaker.Location = New System.Drawing.Point(347, 17)
        Me.lblSelectSpeaker.Name = "lblSelectSpeaker"
        Me.lblSelectSpeaker.Size = New System.Drawing.Size(94, 13)
        Me.lblSelectSpeaker.TabIndex = 23
        Me.lblSelectSpeaker.Text = "Select Speaker(s):"
        '
        'labelLoc
        '
        Me.labelLoc.AutoSize = True
        Me.labelLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelLoc.ForeColor = System.Drawing.Color.Black
        Me.labelLoc.Location = New System.Drawing.Point(9, 49)
        Me.labelLoc.Name = "labelLoc"
        Me.labelLoc.Size = New System.Drawing.Size(28, 13)
        Me.labelLoc.TabIndex = 22
        Me.labelLoc.Text = "Loc."
        '
        'LabelIP
        '
        Me.LabelIP.AutoSize = True
        Me.LabelIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIP.ForeColor = System.Drawing.Color.Black
        Me.LabelIP.Location = New System.Drawing.Point(9, 26)
        Me.LabelIP.Name = "LabelIP"
        Me.LabelIP.Size = New System.Drawing.Size(17, 13)
        Me.LabelIP.TabIndex = 21
        Me.LabelIP.Text = "IP"
        '
        'lblSpeakerNo
        '
        Me.lblSpeakerNo.BackColor = System.Drawing.Color.White
        Me.lblSpeakerNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeakerNo.Location = New System.Drawing.Point(298, 40)
        Me.lblSpeakerNo.Name = "lblSpeakerNo"
        Me.lblSpeakerNo.Size = New System.Drawing.Size(49, 19)
        Me.lblSpeakerNo.TabIndex = 19
        Me.lblSpeakerNo.Text = "1"
        '
        'btnSpkrDown
        '
        Me.btnSpkrDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpkrDown.ForeColor = System.Drawing.Color.Black
        Me.btnSpkrDown.Image = CType(resources.GetObject("btnSpkrDown.Image"), System.Drawing.Image)
        Me.btnSpkrDown.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSpkrDown.Location = New System.Drawing.Point(401, 35)
        Me.btnSpkrDown.Name = "btnSpkrDown"
        Me.btnSpkrDown.Size = New System.Drawing.Size(39, 30)
        Me.btnSpkrDown.TabIndex = 16
        Me.btnSpkrDown.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSpkrDown.UseVisualStyleBackColor = True
        '
        'btnSpkrUp
        '
        Me.btnSpkrUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSpkrUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpkrUp.ForeColor = System.Drawing.Color.Black
        Me.btnSpkrUp.Image = CType(resources.GetObject("btnSpkrUp.Image"), System.Drawing.Image)
        Me.btnSpkrUp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSpkrUp.Location = New System.Drawing.Point(355, 35)
        Me.btnSpkrUp.Name = "btnSpkrUp"
        Me.btnSpkrUp.Size = New System.Drawing.Size(39, 30)
        Me.btnSpkrUp.TabIndex = 15
        Me.btnSpkrUp.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSpkrUp.UseVisualStyleBackColor = True
        '
        'btn8000down
        '
        Me.btn8000down.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8000down.ForeColor = System.Drawing.Color.Black
        Me.btn8000down.Image = CType(resources.GetObject("btn8000down.Image"), System.Drawing.Image)
        Me.btn8000down.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn8000down.Location = New System.Drawing.Point(243, 35)
        Me.btn8000down.Name = "btn8000down"
        Me.btn8000down.Size = New System.Drawing.Size(39, 30)
        Me.btn8000down.TabIndex = 14
        Me.btn8000down.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn8000down.UseVisualStyleBackColor = True
        '
        'btn8000up
        '
        Me.btn8000up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn8000up.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8000up.ForeColor = System.Drawing.Color.Black
        Me.btn8000up.Image = CType(resources.GetObject("btn8000up.Image"), System.Drawing.Image)
        Me.btn8000up.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn8000up.Location = New System.Drawing.Point(198, 35)
        Me.btn8000up.Name = "btn8000up"
        Me.btn8000up.Size = New System.Drawing.Size(39, 30)
        Me.btn8000up.TabIndex = 13
        Me.btn8000up.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn8000up.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblCurrent2)
        Me.GroupBox5.Controls.Add(Me.lblCurrentSpeaker)
        Me.GroupBox5.Controls.Add(Me.lblCurrent)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.lbldBChange)
        Me.GroupBox5.Controls.Add(Me.btnMaskingDOWN)
        Me.GroupBox5.Controls.Add(Me.btnMaskingUP)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 65)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(272, 49)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        '
        'lblCurrent2
        '
        Me.lblCurrent2.AutoSize = True
        Me.lblCurrent2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent2.ForeColor = System.Drawing.Color.Black
        Me.lblCurrent2.Location = New System.Drawing.Point(3, 23)
        Me.lblCurrent2.Name = "lblCurrent2"
        Me.lblCurrent2.Size = New System.Drawing.Size(36, 13)
        Me.lblCurrent2.TabIndex = 16
        Me.lblCurrent2.Text = "offset:"
        '
        'lblCurrentSpeaker
        '
        Me.lblCurrentSpeaker.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCurrentSpeaker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentSpeaker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentSpeaker.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentSpeaker.Location = New System.Drawing.Point(48, 14)
        Me.lblCurrentSpeaker.Name = "lblCurrentSpeaker"
        Me.lblCurrentSpeaker.Size = New System.Drawing.Size(47, 21)
        Me.lblCurrentSpeaker.TabIndex = 15
        Me.lblCurrentSpeaker.Text = "0"
        '
        'lblCurrent
        '
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent.ForeColor = System.Drawing.Color.Black
        Me.lblCurrent.Location = New System.Drawing.Point(3, 8)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(40, 13)
        Me.lblCurrent.TabIndex = 14
        Me.lblCurrent.Text = "current"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(144, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 15)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "dB"
        '
        'lbldBChange
        '
        Me.lbldBChange.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbldBChange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldBChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldBChange.ForeColor = System.Drawing.Color.Blue
        Me.lbldBChange.Location = New System.Drawing.Point(101, 14)
        Me.lbldBChange.Name = "lbldBChange"
        Me.lbldBChange.Size = New System.Drawing.Size(37, 21)
        Me.lbldBChange.TabIndex = 11
        Me.lbldBChange.Text = "0"
        '
        'btnMaskingDOWN
        '
        Me.btnMaskingDOWN.Enabled = False
        Me.btnMaskingDOWN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaskingDOWN.ForeColor = System.Drawing.Color.Black
        Me.btnMaskingDOWN.Image = CType(resources.GetObject("btnMaskingDOWN.Image"), System.Drawing.Image)
        Me.btnMaskingDOWN.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnMaskingDOWN.Location = New System.Drawing.Point(233, 10)
        Me.btnMaskingDOWN.Name = "btnMaskingDOWN"
        Me.btnMaskingDOWN.Size = New System.Drawing.Size(39, 30)
        Me.btnMaskingDOWN.TabIndex = 10
        Me.btnMaskingDOWN.Text = "lower"
        Me.btnMaskingDOWN.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnMaskingDOWN.UseVisualStyleBackColor = True
        '
        'btnMaskingUP
        '
        Me.btnMaskingUP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMaskingUP.Enabled = False
        Me.btnMaskingUP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaskingUP.ForeColor = System.Drawing.Color.Black
        Me.btnMaskingUP.Image = CType(resources.GetObject("btnMaskingUP.Image"), System.Drawing.Image)
        Me.btnMaskingUP.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnMaskingUP.Location = New System.Drawing.Point(188, 10)
        Me.btnMaskingUP.Name = "btnMaskingUP"
        Me.btnMaskingUP.Size = New System.Drawing.Size(39, 30)
        Me.btnMaskingUP.TabIndex = 9
        Me.btnMaskingUP.Text = "raise"
        Me.btnMaskingUP.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnMaskingUP.UseVisualStyleBackColor = True
        '
        'btnSubmit
        '
        Me.btnSubmit.Enabled = False
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.ForeColor = System.Drawing.Color.Black
        Me.btnSubmit.Location = New System.Drawing.Point(199, 116)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(95, 30)
        Me.btnSubmit.TabIndex = 7
        Me.btnSubmit.Text = "submit change"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.ForeColor = System.Drawing.Color.Black
        Me.btnDone.Location = New System.Drawing.Point(355, 115)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(82, 32)
        Me.btnDone.TabIndex = 5
        Me.btnDone.Text = "done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'lbl8000s
        '
        Me.lbl8000s.BackColor = System.Drawing.Color.White
        Me.lbl8000s.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl8000s.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8000s.ForeColor = System.Drawing.Color.Black
        Me.lbl8000s.Location = New System.Drawing.Point(39, 26)
        Me.lbl8000s.Name = "lbl8000s"
        Me.lbl8000s.Size = New System.Drawing.Size(96, 19)
        Me.lbl8000s.TabIndex = 18
        Me.lbl8000s.Text = "lbl8000s"
        '
        'cmbZoneAdj
        '
        Me.cmbZoneAdj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmbZoneAdj.Enabled = False
        Me.cmbZoneAdj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbZoneAdj.FormattingEnabled = True
        Me.cmbZoneAdj.Location = New System.Drawing.Point(58, 41)
        Me.cmbZoneAdj.Name = "cmbZoneAdj"
        Me.cmbZoneAdj.Size = New System.Drawing.Size(134, 21)
        Me.cmbZoneAdj.TabIndex = 28
        '
        'btnAdjustSpeaker
        '
        Me.btnAdjustSpeaker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdjustSpeaker.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAdjustSpeaker.Location = New System.Drawing.Point(18, 94)
        Me.btnAdjustSpeaker.Name = "btnAdjustSpeaker"
        Me.btnAdjustSpeaker.Size = New System.Drawing.Size(211, 30)
        Me.btnAdjustSpeaker.TabIndex = 3
        Me.btnAdjustSpeaker.Text = "Adjust volume for a single loudspeaker"
        Me.btnAdjustSpeaker.UseVisualStyleBackColor = True
        Me.btnAdjustSpeaker.Visible = False
        '
        'btnAdjustZone
        '
        Me.btnAdjustZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdjustZone.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAdjustZone.Location = New System.Drawing.Point(17, 56)
        Me.btnAdjustZone.Name = "btnAdjustZone"
        Me.btnAdjustZone.Size = New System.Drawing.Size(211, 30)
        Me.btnAdjustZone.TabIndex = 2
        Me.btnAdjustZone.Text = "Adjust sound masking for a Control Group"
        Me.btnAdjustZone.UseVisualStyleBackColor = True
        Me.btnAdjustZone.Visible = False
        '
        'btnProfile8
        '
        Me.btnProfile8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile8.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile8.Location = New System.Drawing.Point(708, 121)
        Me.btnProfile8.Name = "btnProfile8"
        Me.btnProfile8.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile8.TabIndex = 11
        Me.btnProfile8.Text = "Profile 8"
        Me.btnProfile8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile8.UseVisualStyleBackColor = True
        '
        'btnProfile7
        '
        Me.btnProfile7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile7.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile7.Location = New System.Drawing.Point(708, 88)
        Me.btnProfile7.Name = "btnProfile7"
        Me.btnProfile7.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile7.TabIndex = 10
        Me.btnProfile7.Text = "Profile 7"
        Me.btnProfile7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile7.UseVisualStyleBackColor = True
        '
        'btnProfile5
        '
        Me.btnProfile5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfile5.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile5.Location = New System.Drawing.Point(708, 21)
        Me.btnProfile5.Name = "btnProfile5"
        Me.btnProfile5.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile5.TabIndex = 8
        Me.btnProfile5.Text = "Profile 5"
        Me.btnProfile5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile5.UseVisualStyleBackColor = True
        '
        'btnProfile6
        '
        Me.btnProfile6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile6.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile6.Location = New System.Drawing.Point(708, 54)
        Me.btnProfile6.Name = "btnProfile6"
        Me.btnProfile6.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile6.TabIndex = 9
        Me.btnProfile6.Text = "Profile 6"
        Me.btnProfile6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile6.UseVisualStyleBackColor = True
        '
        'btnProfile4
        '
        Me.btnProfile4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile4.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile4.Location = New System.Drawing.Point(560, 121)
        Me.btnProfile4.Name = "btnProfile4"
        Me.btnProfile4.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile4.TabIndex = 7
        Me.btnProfile4.Text = "Profile 4"
        Me.btnProfile4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile4.UseVisualStyleBackColor = True
        '
        'btnProfile3
        '
        Me.btnProfile3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile3.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile3.Location = New System.Drawing.Point(560, 88)
        Me.btnProfile3.Name = "btnProfile3"
        Me.btnProfile3.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile3.TabIndex = 6
        Me.btnProfile3.Text = "Profile 3"
        Me.btnProfile3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile3.UseVisualStyleBackColor = True
        Me.btnProfile3.Visible = False
        '
        'btnProfile1
        '
        Me.btnProfile1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfile1.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile1.Location = New System.Drawing.Point(560, 21)
        Me.btnProfile1.Name = "btnProfile1"
        Me.btnProfile1.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile1.TabIndex = 4
        Me.btnProfile1.Text = "Profile 1"
        Me.btnProfile1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile1.UseVisualStyleBackColor = True
        Me.btnProfile1.Visible = False
        '
        'btnProfile2
        '
        Me.btnProfile2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProfile2.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnProfile2.Location = New System.Drawing.Point(560, 54)
        Me.btnProfile2.Name = "btnProfile2"
        Me.btnProfile2.Size = New System.Drawing.Size(142, 30)
        Me.btnProfile2.TabIndex = 5
        Me.btnProfile2.Text = "Profile 2"
        Me.btnProfile2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile2.UseVisualStyleBackColor = True
        Me.btnProfile2.Visible = False
        '
        'btnAdjustAllMasking
        '
        Me.btnAdjustAllMasking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdjustAllMasking.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAdjustAllMasking.Location = New System.Drawing.Point(17, 19)
        Me.btnAdjustAllMasking.Name = "btnAdjustAllMasking"
        Me.btnAdjustAllMasking.Size = New System.Drawing.Size(211, 30)
        Me.btnAdjustAllMasking.TabIndex = 1
        Me.btnAdjustAllMasking.Text = "Adjust all sound masking levels"
        Me.btnAdjustAllMasking.UseVisualStyleBackColor = True
        Me.btnAdjustAllMasking.Visible = False
        '
        'PboxAtlanta
        '
        Me.PboxAtlanta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PboxAtlanta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PboxAtlanta.ErrorImage = My.Resources.Resources.atlanta_morning
        Me.PboxAtlanta.Image = My.Resources.Resources.atlanta_morning
        Me.PboxAtlanta.Location = New System.Drawing.Point(5, 11)
        Me.PboxAtlanta.Name = "PboxAtlanta"
        Me.PboxAtlanta.Size = New System.Drawing.Size(857, 161)
        Me.PboxAtlanta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PboxAtlanta.TabIndex = 13
        Me.PboxAtlanta.TabStop = False
        '
        'GroupBoxDeviceList
        '
        Me.GroupBoxDeviceList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxDeviceList.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBoxDeviceList.Controls.Add(Me.chkMirror)
        Me.GroupBoxDeviceList.Controls.Add(Me.txtSerialReply)
        Me.GroupBoxDeviceList.Controls.Add(Me.chkLinkZone)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnOutput)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnInput)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnMaskingGen)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnSaveFirm)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnDown)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnZoneDown)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnZoneUp)
        Me.GroupBoxDeviceList.Controls.Add(Me.ComboBox1)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnRefreshNetwork)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnUp)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnLock)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnUnlock)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnConnect)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnShowMenu)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnHideMenu)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnShowVU)
        Me.GroupBoxDeviceList.Controls.Add(Me.btnHideMeters)
        Me.GroupBoxDeviceList.Controls.Add(Me.GroupBoxList)
        Me.GroupBoxDeviceList.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxDeviceList.Location = New System.Drawing.Point(5, 185)
        Me.GroupBoxDeviceList.Name = "GroupBoxDeviceList"
        Me.GroupBoxDeviceList.Size = New System.Drawing.Size(869, 465)
        Me.GroupBoxDeviceList.TabIndex = 149
        Me.GroupBoxDeviceList.TabStop = False
        '
        'chkMirror
        '
        Me.chkMirror.AutoSize = True
        Me.chkMirror.Enabled = False
        Me.chkMirror.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMirror.ForeColor = System.Drawing.Color.Tomato
        Me.chkMirror.Location = New System.Drawing.Point(110, 35)
        Me.chkMirror.Name = "chkMirror"
        Me.chkMirror.Size = New System.Drawing.Size(58, 17)
        Me.chkMirror.TabIndex = 187
        Me.chkMirror.Text = "Mirror"
        Me.chkMirror.UseVisualStyleBackColor = True
        '
        'txtSerialReply
        '
        Me.txtSerialReply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSerialReply.Location = New System.Drawing.Point(734, 23)
        Me.txtSerialReply.Name = "txtSerialReply"
        Me.txtSerialReply.Size = New System.Drawing.Size(117, 20)
        Me.txtSerialReply.TabIndex = 265
        '
        'chkLinkZone
        '
        Me.chkLinkZone.AutoSize = True
        Me.chkLinkZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLinkZone.ForeColor = System.Drawing.Color.Tomato
        Me.chkLinkZone.Location = New System.Drawing.Point(58, 35)
        Me.chkLinkZone.Name = "chkLinkZone"
        Me.chkLinkZone.Size = New System.Drawing.Size(50, 17)
        Me.chkLinkZone.TabIndex = 14
        Me.chkLinkZone.Text = "Link"
        Me.chkLinkZone.UseVisualStyleBackColor = True
        '
        'btnOutput
        '
        Me.btnOutput.BackColor = System.Drawing.Color.DarkGray
        Me.btnOutput.Enabled = False
        Me.btnOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutput.ForeColor = System.Drawing.Color.Black
        Me.btnOutput.Image = CType(resources.GetObject("btnOutput.Image"), System.Drawing.Image)
        Me.btnOutput.Location = New System.Drawing.Point(554, 10)
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.Size = New System.Drawing.Size(32, 39)
        Me.btnOutput.TabIndex = 21
        Me.btnOutput.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOutput.UseVisualStyleBackColor = False
        '
        'btnInput
        '
        Me.btnInput.BackColor = System.Drawing.Color.SkyBlue
        Me.btnInput.Enabled = False
        Me.btnInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInput.ForeColor = System.Drawing.Color.Black
        Me.btnInput.Image = CType(resources.GetObject("btnInput.Image"), System.Drawing.Image)
        Me.btnInput.Location = New System.Drawing.Point(517, 10)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(32, 39)
        Me.btnInput.TabIndex = 20
        Me.btnInput.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnInput.UseVisualStyleBackColor = False
        '
        'btnMaskingGen
        '
        Me.btnMaskingGen.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.btnMaskingGen.Enabled = False
        Me.btnMaskingGen.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaskingGen.ForeColor = System.Drawing.Color.Black
        Me.btnMaskingGen.Image = CType(resources.GetObject("btnMaskingGen.Image"), System.Drawing.Image)
        Me.btnMaskingGen.Location = New System.Drawing.Point(481, 10)
        Me.btnMaskingGen.Name = "btnMaskingGen"
        Me.btnMaskingGen.Size = New System.Drawing.Size(32, 39)
        Me.btnMaskingGen.TabIndex = 19
        Me.btnMaskingGen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMaskingGen.UseVisualStyleBackColor = False
        '
        'btnSaveFirm
        '
        Me.btnSaveFirm.Enabled = False
        Me.btnSaveFirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveFirm.ForeColor = System.Drawing.Color.Black
        Me.btnSaveFirm.Image = My.Resources.Resources.chip_icon1
        Me.btnSaveFirm.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveFirm.Location = New System.Drawing.Point(624, 10)
        Me.btnSaveFirm.Name = "btnSaveFirm"
        Me.btnSaveFirm.Size = New System.Drawing.Size(73, 39)
        Me.btnSaveFirm.TabIndex = 23
        Me.btnSaveFirm.Text = "save            start-up "
        Me.btnSaveFirm.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSaveFirm.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Enabled = False
        Me.btnDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDown.ForeColor = System.Drawing.Color.Black
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDown.Location = New System.Drawing.Point(433, 10)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(42, 39)
        Me.btnDown.TabIndex = 18
        Me.btnDown.Text = "device"
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnZoneDown
        '
        Me.btnZoneDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoneDown.ForeColor = System.Drawing.Color.Black
        Me.btnZoneDown.Image = CType(resources.GetObject("btnZoneDown.Image"), System.Drawing.Image)
        Me.btnZoneDown.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoneDown.Location = New System.Drawing.Point(311, 10)
        Me.btnZoneDown.Name = "btnZoneDown"
        Me.btnZoneDown.Size = New System.Drawing.Size(72, 39)
        Me.btnZoneDown.TabIndex = 16
        Me.btnZoneDown.Text = "zone / group"
        Me.btnZoneDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnZoneDown.UseVisualStyleBackColor = True
        '
        'btnZoneUp
        '
        Me.btnZoneUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnZoneUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoneUp.ForeColor = System.Drawing.Color.Black
        Me.btnZoneUp.Image = CType(resources.GetObject("btnZoneUp.Image"), System.Drawing.Image)
        Me.btnZoneUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnZoneUp.Location = New System.Drawing.Point(235, 10)
        Me.btnZoneUp.Name = "btnZoneUp"
        Me.btnZoneUp.Size = New System.Drawing.Size(72, 39)
        Me.btnZoneUp.TabIndex = 15
        Me.btnZoneUp.Text = "zone / group"
        Me.btnZoneUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnZoneUp.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"All Zones", "Zone 1", "Zone 10", "Zone 11", "Zone 12", "Zone 13", "Zone 14", "Zone 15", "Zone 16", "Zone 17", "Zone 18", "Zone 19", "Zone 2", "Zone 20", "Zone 3", "Zone 4", "Zone 5", "Zone 6", "Zone 7", "Zone 8", "Zone 9"})
        Me.ComboBox1.Location = New System.Drawing.Point(58, 11)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(171, 21)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 13
        Me.ComboBox1.Text = "All Controllers"
        '
        'btnRefreshNetwork
        '
        Me.btnRefreshNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshNetwork.ForeColor = System.Drawing.Color.Blue
        Me.btnRefreshNetwork.Image = CType(resources.GetObject("btnRefreshNetwork.Image"), System.Drawing.Image)
        Me.btnRefreshNetwork.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnRefreshNetwork.Location = New System.Drawing.Point(4, 10)
        Me.btnRefreshNetwork.Name = "btnRefreshNetwork"
        Me.btnRefreshNetwork.Size = New System.Drawing.Size(48, 39)
        Me.btnRefreshNetwork.TabIndex = 12
        Me.btnRefreshNetwork.Text = "refresh"
        Me.btnRefreshNetwork.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnRefreshNetwork.UseVisualStyleBackColor = True
        '
        'btnUp
        '
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUp.Enabled = False
        Me.btnUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUp.ForeColor = System.Drawing.Color.Black
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUp.Location = New System.Drawing.Point(386, 10)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(42, 39)
        Me.btnUp.TabIndex = 17
        Me.btnUp.Text = "device"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'btnLock
        '
        Me.btnLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLock.ForeColor = System.Drawing.Color.ForestGreen
        Me.btnLock.Location = New System.Drawing.Point(702, 10)
        Me.btnLock.Name = "btnLock"
        Me.btnLock.Size = New System.Drawing.Size(48, 39)
        Me.btnLock.TabIndex = 24
        Me.btnLock.Text = "LOCK"
        Me.btnLock.UseVisualStyleBackColor = True
        '
        'btnUnlock
        '
        Me.btnUnlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlock.ForeColor = System.Drawing.Color.Red
        Me.btnUnlock.Location = New System.Drawing.Point(701, 10)
        Me.btnUnlock.Name = "btnUnlock"
        Me.btnUnlock.Size = New System.Drawing.Size(48, 40)
        Me.btnUnlock.TabIndex = 186
        Me.btnUnlock.Text = "Unlock"
        Me.btnUnlock.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Enabled = False
        Me.btnConnect.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.ForeColor = System.Drawing.Color.Black
        Me.btnConnect.Image = CType(resources.GetObject("btnConnect.Image"), System.Drawing.Image)
        Me.btnConnect.Location = New System.Drawing.Point(588, 10)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(32, 39)
        Me.btnConnect.TabIndex = 22
        Me.btnConnect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'btnShowMenu
        '
        Me.btnShowMenu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowMenu.ForeColor = System.Drawing.Color.Black
        Me.btnShowMenu.Image = CType(resources.GetObject("btnShowMenu.Image"), System.Drawing.Image)
    End Sub

End Class
