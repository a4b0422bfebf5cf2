Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ShowVersionNumbersOnDeviceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBoxEasyButtons As System.Windows.Forms.GroupBox
    Friend WithEvents btnAdjustSpeaker As System.Windows.Forms.Button
    Friend WithEvents btnAdjustZone As System.Windows.Forms.Button
    Friend WithEvents btnAdjustAllMasking As System.Windows.Forms.Button
    Friend WithEvents GrpAdjustAll As System.Windows.Forms.GroupBox
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbldBChange As System.Windows.Forms.Label
    Friend WithEvents btnMaskingDOWN As System.Windows.Forms.Button
    Friend WithEvents btnMaskingUP As System.Windows.Forms.Button
    Friend WithEvents btnSpkrDown As System.Windows.Forms.Button
    Friend WithEvents btnSpkrUp As System.Windows.Forms.Button
    Friend WithEvents btn8000down As System.Windows.Forms.Button
    Friend WithEvents btn8000up As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshNetwork As System.Windows.Forms.Button
    Friend WithEvents lbl8000s As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblSpeakerNo As System.Windows.Forms.Label
    Friend WithEvents btnSaveFirm As System.Windows.Forms.Button
    Friend WithEvents btnShowVU As System.Windows.Forms.Button
    Friend WithEvents btnHideMeters As System.Windows.Forms.Button
    Friend WithEvents txtDirty As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblCurrentSpeaker As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lblCurrent2 As System.Windows.Forms.Label
    Friend WithEvents VUMskD As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents btnZoneDown As System.Windows.Forms.Button
    Friend WithEvents btnZoneUp As System.Windows.Forms.Button
    Friend WithEvents labelLoc As System.Windows.Forms.Label
    Friend WithEvents LabelIP As System.Windows.Forms.Label
    Friend WithEvents txtZoneCount As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PboxAtlanta As System.Windows.Forms.PictureBox
    Friend WithEvents txtSecLevel As System.Windows.Forms.TextBox
    Friend WithEvents ShowTransAndRecOnDeviceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowNotesOnDeviceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
