<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPoElimiter
    Inherits System.Windows.Forms.Form

    'set the default channel index to 1.(the first channel)
    Dim CnrlIdx As Integer = 1

    Public Sub New()
        InitializeComponent()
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPoElimiter))
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.lblbelow = New System.Windows.Forms.Label
        Me.lblknee = New System.Windows.Forms.Label
        Me.lblabove = New System.Windows.Forms.Label
        Me.txtSoftKnee = New System.Windows.Forms.TextBox
        Me.TrackBarSK = New System.Windows.Forms.TrackBar
        Me.Label72 = New System.Windows.Forms.Label
        Me.TxtRatio = New System.Windows.Forms.TextBox
        Me.txtThreshHold = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.trkRatio = New System.Windows.Forms.TrackBar
        Me.TrkThreshold = New System.Windows.Forms.TrackBar
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.PoEMeter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.cmbPoELimiterCh = New System.Windows.Forms.ComboBox
        Me.Manager1 = New Dart.Snmp.Manager(Me.components)
        Me.TimerPoE = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPoECompMeter = New System.Windows.Forms.Timer(Me.components)
        Me.lblSyncInfo = New System.Windows.Forms.Label
        Me.lblFocus = New System.Windows.Forms.Label
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.TrackBarSK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrkThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(342, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 40)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label56)
        Me.GroupBox11.Controls.Add(Me.Label58)
        Me.GroupBox11.Controls.Add(Me.Label59)
        Me.GroupBox11.Controls.Add(Me.Label60)
        Me.GroupBox11.Controls.Add(Me.Label61)
        Me.GroupBox11.Controls.Add(Me.Label62)
        Me.GroupBox11.Controls.Add(Me.Label63)
        Me.GroupBox11.Controls.Add(Me.GroupBox12)
        Me.GroupBox11.Controls.Add(Me.Label72)
        Me.GroupBox11.Controls.Add(Me.TxtRatio)
        Me.GroupBox11.Controls.Add(Me.txtThreshHold)
        Me.GroupBox11.Controls.Add(Me.Label74)
        Me.GroupBox11.Controls.Add(Me.trkRatio)
        Me.GroupBox11.Controls.Add(Me.TrkThreshold)
        Me.GroupBox11.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(320, 125)
        Me.GroupBox11.TabIndex = 65
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = " PoE limiter"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(269, 89)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 15)
        Me.Label56.TabIndex = 106
        Me.Label56.Text = "28"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(269, 75)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(17, 15)
        Me.Label58.TabIndex = 105
        Me.Label58.Text = "20"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(269, 60)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(17, 15)
        Me.Label59.TabIndex = 104
        Me.Label59.Text = "10"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(269, 103)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(17, 15)
        Me.Label60.TabIndex = 103
        Me.Label60.Text = "32"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(269, 47)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(12, 15)
        Me.Label61.TabIndex = 101
        Me.Label61.Text = "6"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(269, 32)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(12, 15)
        Me.Label62.TabIndex = 102
        Me.Label62.Text = "4"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(269, 18)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(12, 15)
        Me.Label63.TabIndex = 100
        Me.Label63.Text = "2"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label64)
        Me.GroupBox12.Controls.Add(Me.lblbelow)
        Me.GroupBox12.Controls.Add(Me.lblknee)
        Me.GroupBox12.Controls.Add(Me.lblabove)
        Me.GroupBox12.Controls.Add(Me.txtSoftKnee)
        Me.GroupBox12.Controls.Add(Me.TrackBarSK)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(5, 52)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(200, 68)
        Me.GroupBox12.TabIndex = 81
        Me.GroupBox12.TabStop = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(10, 41)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(55, 14)
        Me.Label64.TabIndex = 84
        Me.Label64.Text = "Soft Knee"
        '
        'lblbelow
        '
        Me.lblbelow.AutoSize = True
        Me.lblbelow.BackColor = System.Drawing.Color.Transparent
        Me.lblbelow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbelow.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblbelow.Location = New System.Drawing.Point(143, 41)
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
        Me.lblknee.Location = New System.Drawing.Point(143, 26)
        Me.lblknee.Name = "lblknee"
        Me.lblknee.Size = New System.Drawing.Size(41, 14)
        Me.lblknee.TabIndex = 82
        Me.lblknee.Text = "Knee  "
        '
        'lblabove
        '
        Me.lblabove.AutoSize = True
        Me.lblabove.BackColor = System.Drawing.Color.Transparent
        Me.lblabove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblabove.ForeColor = System.Drawing.Color.DimGray
        Me.lblabove.Location = New System.Drawing.Point(143, 11)
        Me.lblabove.Name = "lblabove"
        Me.lblabove.Size = New System.Drawing.Size(42, 14)
        Me.lblabove.TabIndex = 81
        Me.lblabove.Text = "Above"
        '
        'txtSoftKnee
        '
        Me.txtSoftKnee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSoftKnee.Enabled = False
        Me.txtSoftKnee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoftKnee.Location = New System.Drawing.Point(80, 18)
        Me.txtSoftKnee.Name = "txtSoftKnee"
        Me.txtSoftKnee.Size = New System.Drawing.Size(48, 20)
        Me.txtSoftKnee.TabIndex = 61
        Me.txtSoftKnee.TabStop = False
        '
        'TrackBarSK
        '
        Me.TrackBarSK.Location = New System.Drawing.Point(2, 14)
        Me.TrackBarSK.Maximum = 48
        Me.TrackBarSK.Name = "TrackBarSK"
        Me.TrackBarSK.Size = New System.Drawing.Size(70, 45)
        Me.TrackBarSK.TabIndex = 3
        Me.TrackBarSK.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Blue
        Me.Label72.Location = New System.Drawing.Point(15, 36)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(55, 14)
        Me.Label72.TabIndex = 51
        Me.Label72.Text = "Threshold"
        '
        'TxtRatio
        '
        Me.TxtRatio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtRatio.Enabled = False
        Me.TxtRatio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatio.Location = New System.Drawing.Point(212, 17)
        Me.TxtRatio.Name = "TxtRatio"
        Me.TxtRatio.Size = New System.Drawing.Size(48, 20)
        Me.TxtRatio.TabIndex = 58
        Me.TxtRatio.TabStop = False
        '
        'txtThreshHold
        '
        Me.txtThreshHold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtThreshHold.Enabled = False
        Me.txtThreshHold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThreshHold.Location = New System.Drawing.Point(84, 16)
        Me.txtThreshHold.Name = "txtThreshHold"
        Me.txtThreshHold.Size = New System.Drawing.Size(48, 20)
        Me.txtThreshHold.TabIndex = 57
        Me.txtThreshHold.TabStop = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Blue
        Me.Label74.Location = New System.Drawing.Point(144, 35)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(31, 14)
        Me.Label74.TabIndex = 52
        Me.Label74.Text = "Ratio"
        '
        'trkRatio
        '
        Me.trkRatio.AutoSize = False
        Me.trkRatio.Location = New System.Drawing.Point(133, 15)
        Me.trkRatio.Maximum = 100
        Me.trkRatio.Minimum = 1
        Me.trkRatio.Name = "trkRatio"
        Me.trkRatio.Size = New System.Drawing.Size(72, 37)
        Me.trkRatio.TabIndex = 2
        Me.trkRatio.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkRatio.Value = 1
        '
        'TrkThreshold
        '
        Me.TrkThreshold.AutoSize = False
        Me.TrkThreshold.Location = New System.Drawing.Point(3, 15)
        Me.TrkThreshold.Maximum = 87
        Me.TrkThreshold.Minimum = 1
        Me.TrkThreshold.Name = "TrkThreshold"
        Me.TrkThreshold.Size = New System.Drawing.Size(75, 35)
        Me.TrkThreshold.TabIndex = 1
        Me.TrkThreshold.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrkThreshold.Value = 45
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.PoEMeter, Me.RectangleShape5})
        Me.ShapeContainer1.Size = New System.Drawing.Size(314, 106)
        Me.ShapeContainer1.TabIndex = 108
        Me.ShapeContainer1.TabStop = False
        '
        'PoEMeter
        '
        Me.PoEMeter.BackColor = System.Drawing.Color.Red
        Me.PoEMeter.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.PoEMeter.Location = New System.Drawing.Point(285, 1)
        Me.PoEMeter.Name = "RectangleShape2"
        Me.PoEMeter.Size = New System.Drawing.Size(18, 5)
        '
        'RectangleShape5
        '
        Me.RectangleShape5.BackColor = System.Drawing.Color.Black
        Me.RectangleShape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape5.Location = New System.Drawing.Point(285, 1)
        Me.RectangleShape5.Name = "RectangleShape3"
        Me.RectangleShape5.Size = New System.Drawing.Size(18, 100)
        '
        'cmbPoELimiterCh
        '
        Me.cmbPoELimiterCh.FormattingEnabled = True
        Me.cmbPoELimiterCh.Location = New System.Drawing.Point(342, 15)
        Me.cmbPoELimiterCh.Name = "cmbPoELimiterCh"
        Me.cmbPoELimiterCh.Size = New System.Drawing.Size(94, 21)
        Me.cmbPoELimiterCh.TabIndex = 4
        '
        'Manager1
        '
        Me.Manager1.SynchronizingObject = Me
        '
        'lblSyncInfo
        '
        Me.lblSyncInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSyncInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSyncInfo.Location = New System.Drawing.Point(6, 141)
        Me.lblSyncInfo.Name = "lblSyncInfo"
        Me.lblSyncInfo.Size = New System.Drawing.Size(412, 35)
        Me.lblSyncInfo.TabIndex = 113
        Me.lblSyncInfo.Text = "Label1"
        '
        'lblFocus
        '
        Me.lblFocus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFocus.Location = New System.Drawing.Point(342, 55)
        Me.lblFocus.Name = "lblFocus"
        Me.lblFocus.Size = New System.Drawing.Size(43, 23)
        Me.lblFocus.TabIndex = 114
        Me.lblFocus.Visible = False
        '
        'frmPoElimiter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 184)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblFocus)
        Me.Controls.Add(Me.lblSyncInfo)
        Me.Controls.Add(Me.cmbPoELimiterCh)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPoElimiter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DS8000 PoE Limiter"
        Me.TopMost = True
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.TrackBarSK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrkThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents lblbelow As System.Windows.Forms.Label
    Friend WithEvents lblknee As System.Windows.Forms.Label
    Friend WithEvents lblabove As System.Windows.Forms.Label
    Friend WithEvents txtSoftKnee As System.Windows.Forms.TextBox
    Friend WithEvents TrackBarSK As System.Windows.Forms.TrackBar
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TxtRatio As System.Windows.Forms.TextBox
    Friend WithEvents txtThreshHold As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents trkRatio As System.Windows.Forms.TrackBar
    Friend WithEvents TrkThreshold As System.Windows.Forms.TrackBar
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents PoEMeter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents cmbPoELimiterCh As System.Windows.Forms.ComboBox
    Friend WithEvents TimerPoE As System.Windows.Forms.Timer
    Friend WithEvents TimerPoECompMeter As System.Windows.Forms.Timer
    Friend WithEvents lblSyncInfo As System.Windows.Forms.Label
    Friend WithEvents lblFocus As System.Windows.Forms.Label
End Class
