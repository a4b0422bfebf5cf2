Partial Public Class frmPoElimiter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inverse of SoftKneePos2Val: a multiple of 4194304 from 0 to 201326592 gives its position (0
    ''' to 48); any other value gives position 1.
    ''' </summary>
    Private Function SoftKneeVal2Pos(ByVal ltmpValue As String) As Integer
        If ltmpValue >= 0 And ltmpValue <= 201326592 And ltmpValue Mod 4194304 = 0 Then
            Return ltmpValue \ 4194304
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Scroll fires only for user moves. A move while the form is active updates the text and marks
    ''' the limiter dirty; TimerPoE sends it.
    ''' </summary>
    Private Sub TrkThreshold_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrkThreshold.Scroll
        If booPoELimiterActive = True Then
            ' Called to refresh txtThreshHold; SetPoECompressor8000 converts the position again.
            ThresholdPos2Val(TrkThreshold.Value)
            booPoEDirty = True
            TimerPoE.Enabled = True
        End If
    End Sub

    Private Sub trkRatio_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkRatio.Scroll
        If booPoELimiterActive = True Then
            TxtRatio.Text = " " & trkRatio.Value & ":1"
            booPoEDirty = True
            TimerPoE.Enabled = True
        End If
    End Sub

    Private Sub TrackBarSK_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarSK.Scroll
        If booPoELimiterActive = True Then
            txtSoftKnee.Text = Format(TrackBarSK.Value / 2, "##.#") & " dB"
            booPoEDirty = True
            TimerPoE.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends at most one SET per tick, and only after a change.
    ''' </summary>
    Private Sub TimerPoE_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPoE.Tick
        If booPoELimiterActive AndAlso booPoEDirty Then
            Me.Cursor = Cursors.WaitCursor
            SetPoECompressor8000()
            Me.Cursor = Cursors.Default
            booPoEDirty = False
            booDSPDirty = True
        End If
    End Sub

    Private Sub TimerPoECompMeter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPoECompMeter.Tick
        GetPoECompMeter()
    End Sub

    ''' <summary>
    ''' Choosing another speaker reloads its settings from the device.
    ''' </summary>
    Private Sub cmbPoELimiterCh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPoELimiterCh.SelectedIndexChanged
        GetPoECompressor8000()
    End Sub

    ''' <summary>
    ''' CnrlIdx names the control last given focus (its tab index: 1 threshold, 2 ratio, 3 soft
    ''' knee, 4 speaker list, 5 OK); in linked mode SetPoECompressor8000 sends only that setting.
    ''' </summary>
    Private Sub Control_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrkThreshold.GotFocus, trkRatio.GotFocus, TrackBarSK.GotFocus, cmbPoELimiterCh.GotFocus, Button1.GotFocus
        CnrlIdx = CType(sender, Control).TabIndex
        lblFocus.Text = CStr(CnrlIdx)
    End Sub

End Class
