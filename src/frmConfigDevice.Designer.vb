<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigDevice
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigDevice))
        Me.btnSave = New System.Windows.Forms.Button()
        Me.pbox8000 = New System.Windows.Forms.PictureBox()
        Me.LabelSStart = New System.Windows.Forms.Label()
        Me.lblMoveInSchedule = New System.Windows.Forms.Label()
        Me.LabelMSched = New System.Windows.Forms.Label()
        Me.lblScheduleID = New System.Windows.Forms.Label()
        Me.lblIP = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblContactLabel = New System.Windows.Forms.Label()
        Me.lblCNRec = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblCNTrn = New System.Windows.Forms.Label()
        Me.lblBundleOUT = New System.Windows.Forms.Label()
        Me.lblBundleIN = New System.Windows.Forms.Label()
        Me.pbox3008 = New System.Windows.Forms.PictureBox()
        Me.Manager1 = New Dart.Snmp.Manager(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOutput = New System.Windows.Forms.Button()
        Me.btnInput = New System.Windows.Forms.Button()
        Me.btnMaskingGen = New System.Windows.Forms.Button()
        Me.lblChannel = New System.Windows.Forms.Label()
        Me.cbChannel = New System.Windows.Forms.ComboBox()
        CType(Me.pbox8000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbox3008, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(89, 114)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 27)
        Me.btnSave.TabIndex = 288
        Me.btnSave.Text = "Done "
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'pbox8000
        '
        Me.pbox8000.BackgroundImage = CType(resources.GetObject("pbox8000.BackgroundImage"), System.Drawing.Image)
        Me.pbox8000.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbox8000.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbox8000.Location = New System.Drawing.Point(89, 8)
        Me.pbox8000.Name = "pbox8000"
        Me.pbox8000.Size = New System.Drawing.Size(95, 83)
        Me.pbox8000.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbox8000.TabIndex = 282
        Me.pbox8000.TabStop = False
        '
        'LabelSStart
        '
        Me.LabelSStart.AutoSize = True
        Me.LabelSStart.BackColor = System.Drawing.Color.Transparent
        Me.LabelSStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSStart.ForeColor = System.Drawing.Color.Black
        Me.LabelSStart.Location = New System.Drawing.Point(246, 88)
        Me.LabelSStart.Name = "LabelSStart"
        Me.LabelSStart.Size = New System.Drawing.Size(82, 13)
        Me.LabelSStart.TabIndex = 287
        Me.LabelSStart.Text = "soft-start sched:"
        '
        'lblMoveInSchedule
        '
        Me.lblMoveInSchedule.BackColor = System.Drawing.Color.White
        Me.lblMoveInSchedule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMoveInSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoveInSchedule.ForeColor = System.Drawing.Color.Black
        Me.lblMoveInSchedule.Location = New System.Drawing.Point(329, 85)
        Me.lblMoveInSchedule.Name = "lblMoveInSchedule"
        Me.lblMoveInSchedule.Size = New System.Drawing.Size(32, 21)
        Me.lblMoveInSchedule.TabIndex = 286
        Me.lblMoveInSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMSched
        '
        Me.LabelMSched.AutoSize = True
        Me.LabelMSched.BackColor = System.Drawing.Color.Transparent
        Me.LabelMSched.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMSched.ForeColor = System.Drawing.Color.Black
        Me.LabelMSched.Location = New System.Drawing.Point(246, 114)
        Me.LabelMSched.Name = "LabelMSched"
        Me.LabelMSched.Size = New System.Drawing.Size(81, 13)
        Me.LabelMSched.TabIndex = 285
        Me.LabelMSched.Text = "masking sched:"
        '
        'lblScheduleID
        '
        Me.lblScheduleID.BackColor = System.Drawing.Color.White
        Me.lblScheduleID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblScheduleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScheduleID.ForeColor = System.Drawing.Color.Black
        Me.lblScheduleID.Location = New System.Drawing.Point(329, 111)
        Me.lblScheduleID.Name = "lblScheduleID"
        Me.lblScheduleID.Size = New System.Drawing.Size(32, 21)
        Me.lblScheduleID.TabIndex = 284
        Me.lblScheduleID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIP
        '
        Me.lblIP.BackColor = System.Drawing.Color.White
        Me.lblIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP.ForeColor = System.Drawing.Color.Black
        Me.lblIP.Location = New System.Drawing.Point(51, 9)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(89, 19)
        Me.lblIP.TabIndex = 274
        Me.lblIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 281
        Me.Label9.Text = "IP:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(4, 35)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(47, 13)
        Me.Label54.TabIndex = 280
        Me.Label54.Text = "location:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 279
        Me.Label13.Text = "zone:"
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.White
        Me.lblContact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(51, 85)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(189, 21)
        Me.lblContact.TabIndex = 275
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactLabel
        '
        Me.lblContactLabel.AutoSize = True
        Me.lblContactLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblContactLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactLabel.ForeColor = System.Drawing.Color.Black
        Me.lblContactLabel.Location = New System.Drawing.Point(4, 89)
        Me.lblContactLabel.Name = "lblContactLabel"
        Me.lblContactLabel.Size = New System.Drawing.Size(36, 13)
        Me.lblContactLabel.TabIndex = 269
        Me.lblContactLabel.Text = "notes:"
        '
        'lblCNRec
        '
        Me.lblCNRec.AutoSize = True
        Me.lblCNRec.BackColor = System.Drawing.Color.Transparent
        Me.lblCNRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNRec.ForeColor = System.Drawing.Color.Black
        Me.lblCNRec.Location = New System.Drawing.Point(246, 12)
        Me.lblCNRec.Name = "lblCNRec"
        Me.lblCNRec.Size = New System.Drawing.Size(77, 13)
        Me.lblCNRec.TabIndex = 276
        Me.lblCNRec.Text = "recieve bundle"
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(51, 60)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(189, 19)
        Me.lblName.TabIndex = 271
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocation
        '
        Me.lblLocation.BackColor = System.Drawing.Color.White
        Me.lblLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.ForeColor = System.Drawing.Color.Black
        Me.lblLocation.Location = New System.Drawing.Point(51, 34)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(89, 19)
        Me.lblLocation.TabIndex = 270
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCNTrn
        '
        Me.lblCNTrn.AutoSize = True
        Me.lblCNTrn.BackColor = System.Drawing.Color.Transparent
        Me.lblCNTrn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNTrn.ForeColor = System.Drawing.Color.Black
        Me.lblCNTrn.Location = New System.Drawing.Point(246, 64)
        Me.lblCNTrn.Name = "lblCNTrn"
        Me.lblCNTrn.Size = New System.Drawing.Size(78, 13)
        Me.lblCNTrn.TabIndex = 277
        Me.lblCNTrn.Text = "transmit bundle"
        '
        'lblBundleOUT
        '
        Me.lblBundleOUT.BackColor = System.Drawing.Color.White
        Me.lblBundleOUT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBundleOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBundleOUT.ForeColor = System.Drawing.Color.Black
        Me.lblBundleOUT.Location = New System.Drawing.Point(329, 62)
        Me.lblBundleOUT.Name = "lblBundleOUT"
        Me.lblBundleOUT.Size = New System.Drawing.Size(32, 21)
        Me.lblBundleOUT.TabIndex = 272
        '
        'lblBundleIN
        '
        Me.lblBundleIN.BackColor = System.Drawing.Color.White
        Me.lblBundleIN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBundleIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBundleIN.ForeColor = System.Drawing.Color.Black
        Me.lblBundleIN.Location = New System.Drawing.Point(329, 9)
        Me.lblBundleIN.Name = "lblBundleIN"
        Me.lblBundleIN.Size = New System.Drawing.Size(32, 21)
        Me.lblBundleIN.TabIndex = 273
        '
        'pbox3008
        '
        Me.pbox3008.BackgroundImage = CType(resources.GetObject("pbox3008.BackgroundImage"), System.Drawing.Image)
        Me.pbox3008.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbox3008.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbox3008.Location = New System.Drawing.Point(14, 8)
        Me.pbox3008.Name = "pbox3008"
        Me.pbox3008.Size = New System.Drawing.Size(238, 82)
        Me.pbox3008.TabIndex = 283
        Me.pbox3008.TabStop = False
        '
        'Manager1
        '
        Me.Manager1.SynchronizingObject = Me
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pbox8000)
        Me.Panel1.Controls.Add(Me.pbox3008)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Location = New System.Drawing.Point(381, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 166)
        Me.Panel1.TabIndex = 292
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblBundleOUT)
        Me.Panel2.Controls.Add(Me.cbChannel)
        Me.Panel2.Controls.Add(Me.lblBundleIN)
        Me.Panel2.Controls.Add(Me.btnOutput)
        Me.Panel2.Controls.Add(Me.btnInput)
        Me.Panel2.Controls.Add(Me.btnMaskingGen)
        Me.Panel2.Controls.Add(Me.lblChannel)
        Me.Panel2.Controls.Add(Me.lblMoveInSchedule)
        Me.Panel2.Controls.Add(Me.lblScheduleID)
        Me.Panel2.Controls.Add(Me.lblIP)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.lblLocation)
        Me.Panel2.Controls.Add(Me.lblName)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.LabelSStart)
        Me.Panel2.Controls.Add(Me.lblContact)
        Me.Panel2.Controls.Add(Me.lblContactLabel)
        Me.Panel2.Controls.Add(Me.LabelMSched)
        Me.Panel2.Controls.Add(Me.lblCNRec)
        Me.Panel2.Controls.Add(Me.lblCNTrn)
        Me.Panel2.Location = New System.Drawing.Point(4, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(371, 166)
        Me.Panel2.TabIndex = 293
        '
        'btnOutput
        '
        Me.btnOutput.BackColor = System.Drawing.Color.DarkGray
        Me.btnOutput.Enabled = False
        Me.btnOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutput.ForeColor = System.Drawing.Color.Black
        Me.btnOutput.Image = CType(resources.GetObject("btnOutput.Image"), System.Drawing.Image)
        Me.btnOutput.Location = New System.Drawing.Point(87, 114)
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.Size = New System.Drawing.Size(32, 39)
        Me.btnOutput.TabIndex = 292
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
        Me.btnInput.Location = New System.Drawing.Point(49, 114)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(32, 39)
        Me.btnInput.TabIndex = 291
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
        Me.btnMaskingGen.Location = New System.Drawing.Point(11, 114)
        Me.btnMaskingGen.Name = "btnMaskingGen"
        Me.btnMaskingGen.Size = New System.Drawing.Size(32, 39)
        Me.btnMaskingGen.TabIndex = 290
        Me.btnMaskingGen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMaskingGen.UseVisualStyleBackColor = False
        '
        'lblChannel
        '
        Me.lblChannel.AutoSize = True
        Me.lblChannel.BackColor = System.Drawing.Color.Transparent
        Me.lblChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChannel.ForeColor = System.Drawing.Color.Black
        Me.lblChannel.Location = New System.Drawing.Point(246, 37)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(83, 13)
        Me.lblChannel.TabIndex = 289
        Me.lblChannel.Text = "recieve channel"
        '
        'cbChannel
        '
        Me.cbChannel.FormattingEnabled = True
        Me.cbChannel.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cbChannel.Location = New System.Drawing.Point(329, 35)
        Me.cbChannel.Name = "cbChannel"
        Me.cbChannel.Size = New System.Drawing.Size(32, 21)
        Me.cbChannel.TabIndex = 288
        '
        'frmConfigDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 176)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigDevice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Config"
        Me.TopMost = True
        CType(Me.pbox8000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbox3008, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents pbox8000 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSStart As System.Windows.Forms.Label
    Friend WithEvents lblMoveInSchedule As System.Windows.Forms.Label
    Friend WithEvents LabelMSched As System.Windows.Forms.Label
    Friend WithEvents lblScheduleID As System.Windows.Forms.Label
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblContactLabel As System.Windows.Forms.Label
    Friend WithEvents lblCNRec As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblCNTrn As System.Windows.Forms.Label
    Friend WithEvents lblBundleOUT As System.Windows.Forms.Label
    Friend WithEvents lblBundleIN As System.Windows.Forms.Label
    Friend WithEvents pbox3008 As System.Windows.Forms.PictureBox
    Friend WithEvents Manager1 As Dart.Snmp.Manager
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbChannel As System.Windows.Forms.ComboBox
    Friend WithEvents lblChannel As System.Windows.Forms.Label
    Friend WithEvents btnMaskingGen As System.Windows.Forms.Button
    Friend WithEvents btnInput As System.Windows.Forms.Button
    Friend WithEvents btnOutput As System.Windows.Forms.Button
End Class
