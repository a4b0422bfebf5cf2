<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInFilters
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInFilters))
        Me.cmbHz1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Manager1 = New Dart.Snmp.Manager(Me.components)
        Me.lblSyncInfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbHz1
        '
        Me.cmbHz1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHz1.FormattingEnabled = True
        Me.cmbHz1.Items.AddRange(New Object() {"20 Hz", "40 Hz", "60 Hz", "80 Hz", "125 Hz"})
        Me.cmbHz1.Location = New System.Drawing.Point(119, 22)
        Me.cmbHz1.Name = "cmbHz1"
        Me.cmbHz1.Size = New System.Drawing.Size(70, 21)
        Me.cmbHz1.TabIndex = 144
        Me.cmbHz1.Text = "60 Hz"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Input 1 through 6"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(213, 20)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 156
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Manager1
        '
        Me.Manager1.SynchronizingObject = Me
        '
        'lblSyncInfo
        '
        Me.lblSyncInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSyncInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSyncInfo.Location = New System.Drawing.Point(5, 75)
        Me.lblSyncInfo.Name = "lblSyncInfo"
        Me.lblSyncInfo.Size = New System.Drawing.Size(412, 35)
        Me.lblSyncInfo.TabIndex = 157
        Me.lblSyncInfo.Text = "Label1"
        '
        'frmInFilters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 117)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSyncInfo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbHz1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInFilters"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "network input high pass filters"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbHz1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Manager1 As Dart.Snmp.Manager
    Friend WithEvents lblSyncInfo As System.Windows.Forms.Label
End Class
