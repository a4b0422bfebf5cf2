''' <summary>
''' Advanced masking schedules: seven schedules of seven weekdays each, kept in
''' UserMaskingSchedules.dat.
''' </summary>
Public Class frmAdvancedSched
    Inherits System.Windows.Forms.Form
End Class
