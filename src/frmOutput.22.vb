Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each time the window is shown: the channel list for the current model ("Speaker n" on the
    ''' DS8000, as the channel buttons name them, else "Output n"), then the levels of the chosen
    ''' channel (channel 1 the first time) are loaded through cmbOutCh_SelectedIndexChanged.
    ''' </summary>
    Private Sub frmOutput_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim strName As String
        Dim i As Integer
        If Me.Visible = False Then Exit Sub

        If Mid(DeviceMode, 1, 6) = "DS8000" Then
            strName = "Speaker "
        Else
            strName = "Output "
        End If
        If cmbOutCh.Items.Count = 0 OrElse CStr(cmbOutCh.Items(0)) <> strName & "1" Then
            cmbOutCh.Items.Clear()
            For i = 1 To 8
                cmbOutCh.Items.Add(strName & i)
            Next
        End If
        If cmbOutCh.SelectedIndex < 0 Then
            cmbOutCh.SelectedIndex = 0
        Else
            ' Same channel as last time, perhaps on another device: load it again.
            cmbOutCh_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Shows the main window's meter of the chosen channel on this window's output meters.
    ''' </summary>
    Private Sub TimerOutMeters_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOutMeters.Tick
        Dim vuOut As PictureBox = Nothing
        Select Case cmbOutCh.SelectedIndex
            Case 0 : vuOut = frmMain.vuOut1
            Case 1 : vuOut = frmMain.VUout2
            Case 2 : vuOut = frmMain.VUout3
            Case 3 : vuOut = frmMain.VUout4
            Case 4 : vuOut = frmMain.VUout5
            Case 5 : vuOut = frmMain.VUout6
            Case 6 : vuOut = frmMain.VUout7
            Case 7 : vuOut = frmMain.VUout8
        End Select
        If vuOut IsNot Nothing Then
            VuAnalOut.Width = vuOut.Width
            VuNetOut.Width = vuOut.Width
        End If
    End Sub

    Private Sub frmOutput_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        'create gradient across the form
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim b As Brush = New Drawing2D.LinearGradientBrush(r, Color.WhiteSmoke, Color.SlateGray, Drawing2D.LinearGradientMode.Vertical)

        e.Graphics.FillRectangle(b, r)
        b.Dispose()
    End Sub

#Region "Virtual zones and emitter"

    Private Sub btnSaveVzones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveVzones.Click
        ' The flag is set before the call, so FormClosing refreshes the network afterwards.
        booVirtualZonesAdded = True
        SetVirtualSpeakerZones()
    End Sub

    ''' <summary>
    ''' With sync on, speaker 1's boxes stand for speakers 1 to 8: the other boxes are disabled and
    ''' take speaker 1's entries (cbVZ1_TextChanged, cbVZ1_A_TextChanged).
    ''' </summary>
    Private Sub chkVZSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVZSync.Click
        For Each ctl As Control In New Control() {cbVZ2, cbVZ3, cbVZ4, cbVZ5, cbVZ6, cbVZ7, cbVZ8, cbVZ2_A, cbVZ3_A, cbVZ4_A, cbVZ5_A, cbVZ6_A, cbVZ7_A, cbVZ8_A, Label19, Label20, Label21, Label22, Label23, Label24, Label25}
            ctl.Enabled = Not chkVZSync.Checked
        Next
        If chkVZSync.Checked Then
            lblSpkr1.Text = "1-8"
        Else
            lblSpkr1.Text = "1"
        End If
    End Sub

    Private Sub cbVZ1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ1.TextChanged, cbVZ1.SelectedIndexChanged
        'if the combo box is changed and is set to empty, then clear the direction
        If Len(Trim(cbVZ1.Text)) = 0 Then cbVZ1_A.Text = " "
        If chkVZSync.Checked Then
            For Each cb As ComboBox In New ComboBox() {cbVZ2, cbVZ3, cbVZ4, cbVZ5, cbVZ6, cbVZ7, cbVZ8}
                cb.Text = cbVZ1.Text
            Next
        End If
    End Sub

    Private Sub cbVZ1_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVZ1_A.TextChanged, cbVZ1_A.SelectedIndexChanged
        If chkVZSync.Checked Then
            For Each cb As ComboBox In New ComboBox() {cbVZ2_A, cbVZ3_A, cbVZ4_A, cbVZ5_A, cbVZ6_A, cbVZ7_A, cbVZ8_A}
                cb.Text = cbVZ1_A.Text
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only a click writes the emitter flag: GetEmitterStatus sets Checked when a channel loads.
    ''' </summary>
    Private Sub chkActiveEmitter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkActiveEmitter.Click
        SetEmitterStatus(chkActiveEmitter.Checked)
    End Sub

#End Region

#Region "Demo audio"

    ' Each music timer starts its clip again when it ends, at the channel's adjusted volume (see
    ' TimerDemoVolume_Tick for the channel of each clip).
    Private Sub TimerCappuccino_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCappuccino.Tick
        retVal1 = mciSendString("close cappuccino", vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("open """ & Application.StartupPath & "\cappuccino.wav"" type mpegvideo alias cappuccino", vbNullString, CInt(0), CInt(0))
        mciSendString("setaudio cappuccino volume to " & ch3Adj.Text, vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("play cappuccino", vbNullString, CInt(0), CInt(0))
        TextBox2.Text = "restarted cappuccino"
    End Sub

    Private Sub TimerRock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerRock.Tick
        retVal1 = mciSendString("close lead-balloon", vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("open """ & Application.StartupPath & "\lead-balloon.wav"" type mpegvideo alias lead-balloon", vbNullString, CInt(0), CInt(0))
        mciSendString("setaudio lead-balloon volume to " & ch4Adj.Text, vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("play lead-balloon", vbNullString, CInt(0), CInt(0))
        TextBox2.Text = "restarted lead-balloon"
    End Sub

    Private Sub TimerBlues_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerBlues.Tick
        retVal1 = mciSendString("close blue-chicago", vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("open """ & Application.StartupPath & "\blue-chicago.wav"" type mpegvideo alias blue-chicago", vbNullString, CInt(0), CInt(0))
        mciSendString("setaudio blue-chicago volume to " & ch5Adj.Text, vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("play blue-chicago", vbNullString, CInt(0), CInt(0))
        TextBox2.Text = "restarted blue-chicago"
    End Sub

    Private Sub TimerCountry_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCountry.Tick
        retVal1 = mciSendString("close mozart-mof", vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("open """ & Application.StartupPath & "\mozart-mof.wav"" type mpegvideo alias mozart-mof", vbNullString, CInt(0), CInt(0))
        mciSendString("setaudio mozart-mof volume to " & ch8Adj.Text, vbNullString, CInt(0), CInt(0))
        retVal1 = mciSendString("play mozart-mof", vbNullString, CInt(0), CInt(0))
        TextBox2.Text = "restarted mozart-mof"
    End Sub

    ''' <summary>
    ''' Plays the masking A clip over and over: the counter rises 0.5 per tick and at 50 the clip
    ''' starts again (Activated sets 50 so the first call starts it).
    ''' </summary>
    Private Sub TimerDemoMaskingA_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDemoMaskingA.Tick
        LevelMACounter = LevelMACounter + 0.5
        If LevelMACounter >= 50 Then
            LevelMACounter = 0
            retVal2 = mciSendString("close soundmaskingA", vbNullString, CInt(0), CInt(0))
            retVal2 = mciSendString("open """ & Application.StartupPath & "\soundmaskingA.wav"" type mpegvideo alias soundmaskingA", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio soundmaskingA volume to " & lblMaskAAdj.Text, vbNullString, CInt(0), CInt(0))
            retVal2 = mciSendString("play soundmaskingA", vbNullString, CInt(0), CInt(0))
            TextBox3.Text = "restarted soundmaskingA"
        End If
    End Sub

    Private Sub TimerDemoMaskingB_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDemoMaskingB.Tick
        LevelMBCounter = LevelMBCounter + 0.5
        If LevelMBCounter >= 50 Then
            LevelMBCounter = 0
            retVal2 = mciSendString("close soundmaskingB", vbNullString, CInt(0), CInt(0))
            retVal2 = mciSendString("open """ & Application.StartupPath & "\soundmaskingB.wav"" type mpegvideo alias soundmaskingB", vbNullString, CInt(0), CInt(0))
            mciSendString("setaudio soundmaskingB volume to " & lblMaskBAdj.Text, vbNullString, CInt(0), CInt(0))
            retVal2 = mciSendString("play soundmaskingB", vbNullString, CInt(0), CInt(0))
            TextBox3.Text = "restarted soundmaskingB"
        End If
    End Sub

#End Region

End Class
