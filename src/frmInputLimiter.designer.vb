<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputLimiter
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInputLimiter))
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.lblbelow = New System.Windows.Forms.Label
        Me.lblknee = New System.Windows.Forms.Label
        Me.lblAbove = New System.Windows.Forms.Label
        Me.txtSoftKnee = New System.Windows.Forms.TextBox
        Me.TrackBarSK = New System.Windows.Forms.TrackBar
        Me.Label71 = New System.Windows.Forms.Label
        Me.txtRatio = New System.Windows.Forms.TextBox
        Me.txtThreshHold = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.trkRatio = New System.Windows.Forms.TrackBar
        Me.TrkThreshold = New System.Windows.Forms.TrackBar
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.InLimiterMeter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.cmbInputLimiterCh = New System.Windows.Forms.ComboBox
        Me.Manager1 = New Dart.Snmp.Manager(Me.components)
        Me.TimerNetIn = New System.Windows.Forms.Timer(Me.components)
        Me.chkByPass = New System.Windows.Forms.CheckBox
        Me.TimerInCompMeter = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.TrackBarSK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrkThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(318, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 23)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.Label47)
        Me.GroupBox9.Controls.Add(Me.Label67)
        Me.GroupBox9.Controls.Add(Me.Label68)
        Me.GroupBox9.Controls.Add(Me.Label69)
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.Label71)
        Me.GroupBox9.Controls.Add(Me.txtRatio)
        Me.GroupBox9.Controls.Add(Me.txtThreshHold)
        Me.GroupBox9.Controls.Add(Me.Label73)
        Me.GroupBox9.Controls.Add(Me.trkRatio)
        Me.GroupBox9.Controls.Add(Me.TrkThreshold)
        Me.GroupBox9.Controls.Add(Me.ShapeContainer3)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(306, 125)
        Me.GroupBox9.TabIndex = 65
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "limiter"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(257, 89)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 15)
        Me.Label44.TabIndex = 106
        Me.Label44.Text = "28"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(257, 75)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 15)
        Me.Label45.TabIndex = 105
        Me.Label45.Text = "20"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(257, 60)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 15)
        Me.Label46.TabIndex = 104
        Me.Label46.Text = "10"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(257, 103)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(17, 15)
        Me.Label47.TabIndex = 103
        Me.Label47.Text = "32"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(257, 47)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(12, 15)
        Me.Label67.TabIndex = 101
        Me.Label67.Text = "6"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(257, 32)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(12, 15)
        Me.Label68.TabIndex = 102
        Me.Label68.Text = "4"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(257, 18)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(12, 15)
        Me.Label69.TabIndex = 100
        Me.Label69.Text = "2"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.lblbelow)
        Me.GroupBox10.Controls.Add(Me.lblknee)
        Me.GroupBox10.Controls.Add(Me.lblAbove)
        Me.GroupBox10.Controls.Add(Me.txtSoftKnee)
        Me.GroupBox10.Controls.Add(Me.TrackBarSK)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(5, 52)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(178, 63)
        Me.GroupBox10.TabIndex = 81
        Me.GroupBox10.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(10, 41)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 14)
        Me.Label35.TabIndex = 84
        Me.Label35.Text = "Soft Knee"
        '
        'lblbelow
        '
        Me.lblbelow.AutoSize = True
        Me.lblbelow.BackColor = System.Drawing.Color.Transparent
        Me.lblbelow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbelow.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblbelow.Location = New System.Drawing.Point(127, 41)
        Me.lblbelow.Name = "lblbelow"
        Me.lblbelow.Size = New System.Drawing.Size(41, 14)
        Me.lblbelow.TabIndex = 83
        Me.lblbelow.Text = "Below"
        '
        'lblknee
        '
        Me.lblknee.AutoSize = True
        Me.lblknee.BackColor = System.Drawing.Color.Transparent
        Me.lblknee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblknee.ForeColor = System.Drawing.Color.DimGray
        Me.lblknee.Location = New System.Drawing.Point(127, 26)
        Me.lblknee.Name = "lblknee"
        Me.lblknee.Size = New System.Drawing.Size(41, 14)
        Me.lblknee.TabIndex = 82
        Me.lblknee.Text = "Knee  "
        '
        'lblAbove
        '
        Me.lblAbove.AutoSize = True
        Me.lblAbove.BackColor = System.Drawing.Color.Transparent
        Me.lblAbove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbove.ForeColor = System.Drawing.Color.DimGray
        Me.lblAbove.Location = New System.Drawing.Point(127, 11)
        Me.lblAbove.Name = "lblAbove"
        Me.lblAbove.Size = New System.Drawing.Size(42, 14)
        Me.lblAbove.TabIndex = 81
        Me.lblAbove.Text = "Above"
        '
        'txtSoftKnee
        '
        Me.txtSoftKnee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSoftKnee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoftKnee.Location = New System.Drawing.Point(67, 19)
        Me.txtSoftKnee.Name = "txtSoftKnee"
        Me.txtSoftKnee.Size = New System.Drawing.Size(48, 20)
        Me.txtSoftKnee.TabIndex = 61
        '
        'TrackBarSK
        '
        Me.TrackBarSK.Location = New System.Drawing.Point(2, 14)
        Me.TrackBarSK.Maximum = 48
        Me.TrackBarSK.Name = "TrackBarSK"
        Me.TrackBarSK.Size = New System.Drawing.Size(63, 45)
        Me.TrackBarSK.TabIndex = 50
        Me.TrackBarSK.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Blue
        Me.Label71.Location = New System.Drawing.Point(15, 36)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(55, 14)
        Me.Label71.TabIndex = 51
        Me.Label71.Text = "Threshold"
        '
        'txtRatio
        '
        Me.txtRatio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRatio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRatio.Location = New System.Drawing.Point(190, 15)
        Me.txtRatio.Name = "txtRatio"
        Me.txtRatio.Size = New System.Drawing.Size(48, 20)
        Me.txtRatio.TabIndex = 58
        '
        'txtThreshHold
        '
        Me.txtThreshHold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtThreshHold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThreshHold.Location = New System.Drawing.Point(72, 16)
        Me.txtThreshHold.Name = "txtThreshHold"
        Me.txtThreshHold.Size = New System.Drawing.Size(48, 20)
        Me.txtThreshHold.TabIndex = 57
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.Location = New System.Drawing.Point(144, 35)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(31, 14)
        Me.Label73.TabIndex = 52
        Me.Label73.Text = "Ratio"
        '
        'trkRatio
        '
        Me.trkRatio.AutoSize = False
        Me.trkRatio.Location = New System.Drawing.Point(122, 16)
        Me.trkRatio.Maximum = 100
        Me.trkRatio.Minimum = 1
        Me.trkRatio.Name = "trkRatio"
        Me.trkRatio.Size = New System.Drawing.Size(70, 37)
        Me.trkRatio.TabIndex = 47
        Me.trkRatio.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkRatio.Value = 1
        '
        'TrkThreshold
        '
        Me.TrkThreshold.AutoSize = False
        Me.TrkThreshold.Location = New System.Drawing.Point(4, 15)
        Me.TrkThreshold.Maximum = 87
        Me.TrkThreshold.Minimum = 1
        Me.TrkThreshold.Name = "TrkThreshold"
        Me.TrkThreshold.Size = New System.Drawing.Size(70, 35)
        Me.TrkThreshold.TabIndex = 46
        Me.TrkThreshold.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrkThreshold.Value = 45
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.InLimiterMeter, Me.RectangleShape3})
        Me.ShapeContainer3.Size = New System.Drawing.Size(300, 106)
        Me.ShapeContainer3.TabIndex = 108
        Me.ShapeContainer3.TabStop = False
        '
        'InLimiterMeter
        '
        Me.InLimiterMeter.BackColor = System.Drawing.Color.Red
        Me.InLimiterMeter.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.InLimiterMeter.Location = New System.Drawing.Point(274, 1)
        Me.InLimiterMeter.Name = "InLimiterMeter"
        Me.InLimiterMeter.Size = New System.Drawing.Size(18, 5)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BackColor = System.Drawing.Color.Black
        Me.RectangleShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape3.Location = New System.Drawing.Point(274, 1)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(18, 100)
        '
        'cmbInputLimiterCh
        '
        Me.cmbInputLimiterCh.FormattingEnabled = True
        Me.cmbInputLimiterCh.Location = New System.Drawing.Point(321, 12)
        Me.cmbInputLimiterCh.Name = "cmbInputLimiterCh"
        Me.cmbInputLimiterCh.Size = New System.Drawing.Size(84, 21)
        Me.cmbInputLimiterCh.TabIndex = 112
        '
        'Manager1
        '
        Me.Manager1.SynchronizingObject = Me
        '
        'chkByPass
        '
        Me.chkByPass.AutoSize = True
        Me.chkByPass.Location = New System.Drawing.Point(332, 74)
        Me.chkByPass.Name = "chkByPass"
        Me.chkByPass.Size = New System.Drawing.Size(60, 17)
        Me.chkByPass.TabIndex = 116
        Me.chkByPass.Text = "Bypass"
        Me.chkByPass.UseVisualStyleBackColor = True
        '
        'frmInputLimiter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 138)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkByPass)
        Me.Controls.Add(Me.cmbInputLimiterCh)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Button2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInputLimiter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DS8000 Network Input Limiter"
        Me.TopMost = True
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.TrackBarSK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrkThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblbelow As System.Windows.Forms.Label
    Friend WithEvents lblknee As System.Windows.Forms.Label
    Friend WithEvents lblAbove As System.Windows.Forms.Label
    Friend WithEvents txtSoftKnee As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarSK As System.Windows.Forms.TrackBar
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtRatio As System.Windows.Forms.TextBox
    Friend WithEvents txtThreshHold As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents trkRatio As System.Windows.Forms.TrackBar
    Friend WithEvents TrkThreshold As System.Windows.Forms.TrackBar
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents InLimiterMeter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents cmbInputLimiterCh As System.Windows.Forms.ComboBox
    Private WithEvents Manager1 As Dart.Snmp.Manager
    Friend WithEvents TimerNetIn As System.Windows.Forms.Timer
    Friend WithEvents chkByPass As System.Windows.Forms.CheckBox
    Friend WithEvents TimerInCompMeter As System.Windows.Forms.Timer
End Class
