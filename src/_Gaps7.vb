' TEMPORARY SCAFFOLD: members still to be written for real; this file goes when they are.
Partial Public Class frmMain
    Public Sub AutoAdjustSpeakerRemote(a, b, c) : End Sub
    Public Sub FillDevMonTable() : End Sub
    Public Sub FillProfileTable() : End Sub
    Public Sub FillZoneTable() : End Sub
    Public Sub LockFromRemote() : End Sub
    Public Sub RemoteScreenAdjust() : End Sub
    Public Sub ResetCmdSwitch() : End Sub
    Public Sub SendCmdReply(a) : End Sub
    Public Sub TuneSetCurrentEQ(a, b, c) : End Sub
    Public Sub UpdateDevMonTable() : End Sub
    Public Sub UpdateSysMonTable() : End Sub
End Class
