Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ShowScheduleInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuteSoundMaskingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReleaseMuteCommandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputManagerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputManagerToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OutputManagerToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PoeLimitersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputLimitersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputFiltersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnProfile1 As System.Windows.Forms.Button
    Friend WithEvents btnProfile3 As System.Windows.Forms.Button
    Friend WithEvents btnProfile2 As System.Windows.Forms.Button
    Friend WithEvents ShowSystemPresetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerDisplay As System.Windows.Forms.Timer
    Friend WithEvents btnProfile4 As System.Windows.Forms.Button
    Friend WithEvents TimerSchedules As System.Windows.Forms.Timer
    Friend WithEvents TimerButtonRepeat As System.Windows.Forms.Timer
    Friend WithEvents btnProfile8 As System.Windows.Forms.Button
    Friend WithEvents btnProfile7 As System.Windows.Forms.Button
    Friend WithEvents btnProfile5 As System.Windows.Forms.Button
    Friend WithEvents btnProfile6 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearModifiedStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetModifiedStatusForAllDevicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerContactClosure As System.Windows.Forms.Timer
    Public WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents lblSelect8000 As System.Windows.Forms.Label
    Friend WithEvents lblSelectSpeaker As System.Windows.Forms.Label
    Friend WithEvents txtScheduleBar As System.Windows.Forms.TextBox
    Friend WithEvents LabelTimers As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtSlowStartInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtProfileInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtErrCount As System.Windows.Forms.TextBox
    Friend WithEvents BigDeviceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSoftStartStatusForAllDevicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurnOffSoftStartForSelectedZoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
