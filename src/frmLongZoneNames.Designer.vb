<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLongZoneNames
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLongZoneNames))
        Me.ListViewLSZones = New System.Windows.Forms.ListView()
        Me.ColumnHeaderShortName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderLongName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListViewLSZones
        '
        Me.ListViewLSZones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderShortName, Me.ColumnHeaderLongName})
        Me.ListViewLSZones.GridLines = True
        Me.ListViewLSZones.Location = New System.Drawing.Point(12, 12)
        Me.ListViewLSZones.Name = "ListViewLSZones"
        Me.ListViewLSZones.Size = New System.Drawing.Size(532, 197)
        Me.ListViewLSZones.TabIndex = 0
        Me.ListViewLSZones.UseCompatibleStateImageBehavior = False
        Me.ListViewLSZones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderShortName
        '
        Me.ColumnHeaderShortName.Text = "Short Name"
        Me.ColumnHeaderShortName.Width = 73
        '
        'ColumnHeaderLongName
        '
        Me.ColumnHeaderLongName.Text = "Long Name"
        Me.ColumnHeaderLongName.Width = 441
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(86, 224)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(458, 20)
        Me.TextBox1.TabIndex = 1
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Location = New System.Drawing.Point(12, 227)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(41, 13)
        Me.lblSearch.TabIndex = 2
        Me.lblSearch.Text = "Search"
        '
        'btnUp
        '
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUp.Enabled = False
        Me.btnUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUp.ForeColor = System.Drawing.Color.Black
        Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
        Me.btnUp.Location = New System.Drawing.Point(86, 255)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(42, 39)
        Me.btnUp.TabIndex = 18
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Enabled = False
        Me.btnDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDown.ForeColor = System.Drawing.Color.Black
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.Location = New System.Drawing.Point(143, 255)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(42, 39)
        Me.btnDown.TabIndex = 19
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'frmLongZoneNames
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 306)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListViewLSZones)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLongZoneNames"
        Me.Text = "Loudspeaker Zones"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListViewLSZones As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderShortName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderLongName As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
End Class
