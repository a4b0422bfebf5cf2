' TEMPORARY SCAFFOLD: every member here is still to be written for real; remove each line when its member is written.
Partial Public Class frmMain
    Public Sub AutoAdjustSpeakerRemote(a, b, c) : End Sub
    Public Sub BigDeviceListToolStripMenuItem_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub FillDevMonTable() : End Sub
    Public Sub FillProfileTable() : End Sub
    Public Sub FillZoneTable() : End Sub
    Public Function GetCurrentTimedProfile() As String
        Return ""
    End Function
    Public Sub Get_IO_Levels(ip As String) : End Sub
    Public Sub InputManagerToolStripMenuItem1_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub LoadProfileSchedulesToArray() : End Sub
    Public Sub LoadSchedulesToArray() : End Sub
    Public Sub LoadSoftstartToArray() : End Sub
    Public Sub LockFromRemote() : End Sub
    Public Sub LockNavigation() : End Sub
    Public Sub MaskingArrayToValues(a, b) : End Sub
    Public Function MeterVal(x) As Integer
        Return 0
    End Function
    Public Sub MuteMasking() : End Sub
    Public Sub MuteSoundMaskingToolStripMenuItem1_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub NewEQToolStripMenuItem_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub OutputManagerToolStripMenuItem2_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub RefreshDisplay() : End Sub
    Public Sub RefreshNetwork() : End Sub
    Public Sub ReleaseMute() : End Sub
    Public Sub ReleaseMuteCommandToolStripMenuItem_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub RemoteScreenAdjust() : End Sub
    Public Sub ResetCmdSwitch() : End Sub
    Public Sub SendCmdReply(a) : End Sub
    Public Sub SetBundles(a) : End Sub
    Public Sub SetClean(a) : End Sub
    Public Sub SetCurveByZone(sender, e, a, b) : End Sub
    Public Sub SetDirty(a) : End Sub
    Public Sub SetGenLink(a, b) : End Sub
    Public Sub SetInputFiltersPerZone(sender, e, a, b) : End Sub
    Public Sub SetOutputMixerForActiveEmitters(sender, e, a, b) : End Sub
    Public Sub SetPoeLimitersPerZone(sender, e, a, b) : End Sub
    Public Sub SetupMeters() : End Sub
    Public Sub TuneSetCurrentEQ(a, b, c) : End Sub
    Public Sub UnLockNavigation() : End Sub
    Public Sub UpdateDevMonTable() : End Sub
    Public Sub UpdateSysMonTable() : End Sub
    Public Sub btnConnect_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub btnDone_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub btnDown_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub btnRefreshNetwork_Click(sender As Object, e As EventArgs) : End Sub
    Public Sub btnUp_Click(sender As Object, e As EventArgs) : End Sub
End Class
Public Class frmSetIP
    Inherits Form
End Class
Public Class frmSet
    Inherits Form
End Class
Partial Public Class frmInput
    Sub AlignSliders3008() : End Sub
    Sub Button2S_Click(sender As Object, e As EventArgs) : End Sub
    Sub Button2_Click(sender As Object, e As EventArgs) : End Sub
    Sub IncrementUp() : End Sub
    Sub ResetDefaultColor() : End Sub
    Sub SetInputLevels() : End Sub
    Sub SetInputs8000v1() : End Sub
    Sub SetInputs8000v2() : End Sub
    Sub SetInputs8000v3() : End Sub
    Sub btnClear() : End Sub
    Function cnvEQSlider(y) As String
        Return ""
    End Function
End Class
Partial Public Class frmMaskingEQ
    Sub AlignSliders() : End Sub
    Sub ButtonClear() : End Sub
    Sub GetSoundmasking() : End Sub
    Sub IncrementDown() : End Sub
    Sub IncrementUp() : End Sub
    Sub ResetDefaultColor() : End Sub
    Sub SetHighlight() : End Sub
    Sub SetSoundmasking() : End Sub
    Sub maskingArrayToCurve() : End Sub
End Class
Partial Public Class frmOutput
    Enum DemoDevices
        eDS3002
    End Enum
    Sub SetOutputs() : End Sub
    Sub SetOutputs8000v1() : End Sub
    Sub SetOutputs8000v2() : End Sub
    Sub TimerBlues_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerCappuccino_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerCountry_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerDemoMaskingA_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerDemoMaskingB_Tick(sender As Object, e As EventArgs) : End Sub
    Sub TimerRock_Tick(sender As Object, e As EventArgs) : End Sub
    Function ValToPos(x) As Integer
        Return 0
    End Function
End Class
Partial Public Class frmPoElimiter
    Function SoftKneeVal2Pos(x) As Integer
        Return 0
    End Function
End Class
