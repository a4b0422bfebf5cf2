<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpeakerZones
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
        Me.cbVZ1 = New System.Windows.Forms.ComboBox()
        Me.cbVZ1_A = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblControlGroup = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ManagerLS = New Dart.Snmp.Manager(Me.components)
        Me.SuspendLayout()
        '
        'cbVZ1
        '
        Me.cbVZ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ1.FormattingEnabled = True
        Me.cbVZ1.Items.AddRange(New Object() {"  ", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cbVZ1.Location = New System.Drawing.Point(11, 29)
        Me.cbVZ1.Name = "cbVZ1"
        Me.cbVZ1.Size = New System.Drawing.Size(47, 21)
        Me.cbVZ1.TabIndex = 265
        '
        'cbVZ1_A
        '
        Me.cbVZ1_A.BackColor = System.Drawing.Color.Snow
        Me.cbVZ1_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVZ1_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVZ1_A.FormattingEnabled = True
        Me.cbVZ1_A.Items.AddRange(New Object() {" ", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbVZ1_A.Location = New System.Drawing.Point(64, 29)
        Me.cbVZ1_A.Name = "cbVZ1_A"
        Me.cbVZ1_A.Size = New System.Drawing.Size(34, 21)
        Me.cbVZ1_A.TabIndex = 274
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOK.Location = New System.Drawing.Point(161, 72)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 275
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancel.Location = New System.Drawing.Point(267, 72)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 276
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(158, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 277
        Me.Label1.Text = "Control Group:"
        '
        'lblControlGroup
        '
        Me.lblControlGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblControlGroup.Location = New System.Drawing.Point(158, 29)
        Me.lblControlGroup.Name = "lblControlGroup"
        Me.lblControlGroup.Size = New System.Drawing.Size(218, 23)
        Me.lblControlGroup.TabIndex = 278
        Me.lblControlGroup.Text = "Label2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 279
        Me.Label2.Text = "Loudspeake Zone:"
        '
        'ManagerLS
        '
        Me.ManagerLS.SynchronizingObject = Me
        '
        'frmSpeakerZones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(388, 118)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblControlGroup)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cbVZ1_A)
        Me.Controls.Add(Me.cbVZ1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSpeakerZones"
        Me.Text = "Loudspeaker Zones"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbVZ1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ1_A As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblControlGroup As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents ManagerLS As Dart.Snmp.Manager
End Class
