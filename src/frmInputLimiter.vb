' Reads and changes four settings (threshold, ratio, knee, bypass) on one of eight network
' channels over SNMP, and polls two live values for the same channel. GetInputCompressor8000 sends
' a GET and turns each device value into a control position through the Val2Pos tables.
' SetInputCompressor8000 runs the mirror Pos2Val tables and SETs all four values at once. Edits
' never send directly: the scroll and checkbox handlers raise booNetLimiterDirty and enable
' TimerNetIn, and its tick does the SET. TimerInCompMeter separately drives GetCompMeter, which
' resizes InLimiterMeter and recolours three labels.
Imports Dart.Snmp

''' <summary>
''' Every request goes to strIP through a ManagerSlave built on Manager1, and channel bindings are
''' added only when DeviceMode is "DS8000 v2". booInputLimiterActive gates the write path: while it
''' is False, the scroll, checkbox and TimerNetIn handlers do nothing. booNetLimiterDirty marks an
''' edit not yet sent, and booDSPDirty is raised after each send attempt. The channel is never
''' stored in a field; each request takes it from cmbInputLimiterCh.Text at the moment it is built.
''' </summary>
Public Class frmInputLimiter

    ''' <summary>
    ''' Closes the editor without disposing it. Clearing booInputLimiterActive turns the scroll,
    ''' checkbox and TimerNetIn handlers into no-ops, and stopping TimerInCompMeter ends meter
    ''' polling. Hide keeps the form instance and its control values, so the combo keeps its
    ''' selection and the sliders keep their positions for the next Show. An edit marked dirty but
    ''' not yet sent is not sent afterwards, because the TimerNetIn tick checks
    ''' booInputLimiterActive before anything else.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        booInputLimiterActive = False
        TimerInCompMeter.Enabled = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Fills the channel list and reads the selected channel's settings once. Reading can change
    ''' chkByPass, and that change queues a write only if booInputLimiterActive is already True when
    ''' the form loads, so the flag's value at load time decides whether loading has any effect on
    ''' the device.
    ''' </summary>
    Private Sub frmInputLimiter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intNetCount As Integer

        'Load Available Network Inputs
        For intNetCount = 1 To 8
            ' These item strings must match, character for character, the "Network n" literals
            ' that the three SNMP methods compare against. An item with any other text would get
            ' no variable bindings in those methods. The loop runs 1 To 8 inclusive, which gives
            ' exactly the eight channels those methods handle.
            cmbInputLimiterCh.Items.Add("Network " & intNetCount)
        Next
        ' Selects the first channel by its text. The SNMP methods depend on Text holding one of
        ' the eight strings, not on SelectedIndex.
        cmbInputLimiterCh.Text = "Network 1"

        'Initialize Compressor Settings
        GetInputCompressor8000()
    End Sub

    ''' <summary>
    ''' Writes the selected channel's four settings in one SNMP SET. The trackbar positions pass
    ''' through ThresholdPos2Val, RatioPos2Val and SoftKneePos2Val, and each of these also rewrites
    ''' its display text box as a side effect. The bypass checkbox becomes 1 or 0. The method
    ''' returns nothing and reports failure only by message box, so its caller, TimerNetIn_Tick,
    ''' cannot tell success from failure.
    ''' </summary>
    Private Sub SetInputCompressor8000()
        ' Slots 1 to 4 hold threshold, ratio, knee and bypass, in that order; slot 0 is unused.
        ' The Long results of the Pos2Val functions fit into Integer because every table value,
        ' and the &H1 fallback, lies within the 32-bit signed range.
        Dim intValue(4) As Integer

        ' In any other DeviceMode the method does nothing at all. TimerNetIn_Tick still clears
        ' booNetLimiterDirty afterwards, so the pending edit is discarded rather than retried.
        If DeviceMode = "DS8000 v2" Then
            Try
                'Convert trackbar values
                intValue(1) = ThresholdPos2Val(TrkThreshold.Value)
                ' RatioPos2Val also sets txtRatio to "n:1" without the leading space that the
                ' scroll handler uses; position 4, for example, gives device value -1610612736 and
                ' text "4:1".
                intValue(2) = RatioPos2Val(trkRatio.Value)
                ' SoftKneePos2Val also rewrites txtSoftKnee; position 3, for example, gives device
                ' value &HC00000 and text "1.5 dB".
                intValue(3) = SoftKneePos2Val(TrackBarSK.Value)

                ' Bypass is written as 1 when checked and 0 otherwise. GetInputCompressor8000
                ' treats only the value 1 as checked, so the write and the read agree for these
                ' two values.
                If chkByPass.Checked Then
                    intValue(4) = 1
                Else
                    intValue(4) = 0
                End If

                ' A new ManagerSlave wrapping Manager1 is created on every call, so this form
                ' keeps no exchange state between sends.
                Dim response As ResponseMessage
                ' create-instantiate manager slave object
                Dim ms As New Dart.Snmp.ManagerSlave(Manager1)
                ' create outgoing SET-message object
                Dim setMessage As New Dart.Snmp.SetMessage()


                'Set Community to Private
                setMessage.Community = "Private"

                'Add variables to the variable bindings of the Set-message
                'Channel 1
                If cmbInputLimiterCh.Text = "Network 1" Then
                    ' The bindings go in threshold, ratio, knee, bypass order, which matches
                    ' intValue slots 1 to 4 and the GET order in GetInputCompressor8000. Within a
                    ' channel the last OID arc keeps fixed offsets from the threshold arc: knee
                    ' +1, ratio +2, bypass +5, so channel 1 uses 725, 727, 726 and 730. These OIDs
                    ' must stay identical to the ones GetInputCompressor8000 reads, or a value
                    ' written here would not be the one shown after a reload.
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.725", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 1 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.727", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 1 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.726", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 1 Knee 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.730", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 1 bypass

                    'Channel 2
                ElseIf cmbInputLimiterCh.Text = "Network 2" Then
                    ' Each later channel lowers every last arc by 59: channel 2 uses 666, 668, 667
                    ' and 671, and so on down to channel 8 with 312, 314, 313 and 317.
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.666", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 2 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.668", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 2 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.667", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 2 Knee
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.671", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 2 bypass

                    'Channel 3
                ElseIf cmbInputLimiterCh.Text = "Network 3" Then
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.607", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 3 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.609", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 3 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.608", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 3 Knee 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.612", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 3 bypass

                    'Channel 4
                ElseIf cmbInputLimiterCh.Text = "Network 4" Then
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.548", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 4 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.550", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 4 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.549", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 4 Knee 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.553", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 4 bypass

                    'Channel 5
                ElseIf cmbInputLimiterCh.Text = "Network 5" Then
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.489", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 5 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.491", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 5 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.490", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 5 Knee 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.494", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 5 bypass

                    'Channel 6
                ElseIf cmbInputLimiterCh.Text = "Network 6" Then
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.430", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 6 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.432", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 6 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.431", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 6 Knee 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.435", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 6 bypass

                    'Channel 7
                ElseIf cmbInputLimiterCh.Text = "Network 7" Then
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.371", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 7 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.373", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 7 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.372", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 7 Knee 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.376", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 7 bypass

                    'Channel 8
                ElseIf cmbInputLimiterCh.Text = "Network 8" Then
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.312", New Dart.Snmp.SimpleType.Integer(intValue(1)))) 'Input Limiter 8 Threshold 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.314", New Dart.Snmp.SimpleType.Integer(intValue(2)))) 'Input Limiter 8 Ratio 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.313", New Dart.Snmp.SimpleType.Integer(intValue(3)))) 'Input Limiter 8 Knee 
                    setMessage.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.317", New Dart.Snmp.SimpleType.Integer(intValue(4)))) 'Input Compressor 8 bypass

                End If

                ' The channel comes from cmbInputLimiterCh.Text here, at send time, not from the
                ' moment the edit was made. If the text matches none of the eight strings, the SET
                ' is sent with no variable bindings. Any exception thrown during the exchange
                ' lands in the Catch below and gets a message box.
                response = ms.GetResponse(setMessage, strIP)

                'handle the response
                If (response.ErrorStatus = ErrorStatus.noError) Then
                    ' A successful send changes nothing on the form. The trackbars already show
                    ' what was sent, and the conversions above have already rewritten the text
                    ' boxes.
                    Return
                Else
                    ' Stopping TimerNetIn ends further ticks, so no retry happens until a scroll
                    ' or checkbox handler enables the timer again. The tick that called this
                    ' method still clears booNetLimiterDirty. The Catch path below leaves the
                    ' timer running.
                    TimerNetIn.Enabled = False
                    'Display error
                    MsgBox("There was an error with the Set Input Limiter operation: " & response.ErrorStatus.ToString)
                End If
            Catch ex As Exception
                ' Error occured 
                MsgBox("Catch error with Set Input Limiter operation: " & Err.Description)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Polls two values for the selected channel and displays them. The first sets
    ''' InLimiterMeter.Height through a table of numeric ranges; the second decides which of
    ''' lblbelow, lblknee and lblAbove is coloured. TimerInCompMeter_Tick calls it on every tick
    ''' while that timer is enabled, regardless of booInputLimiterActive. An error status in the
    ''' response shows a message box but leaves the timer running, so the box can appear again on
    ''' later ticks.
    ''' </summary>
    Public Sub GetCompMeter()
        ' Slots 1 and 2 receive the two response values in binding order; slot 0 is unused. Both
        ' slots start at 0, which decides the display when fewer values come back.
        Dim thevalue(2) As Integer
        Dim CurrentValue As Integer
        Dim CurrentSoftKnee As Integer

        ' create-instantiate manager slave object
        Try
            Dim ms As New Dart.Snmp.ManagerSlave(Manager1)

            ' create outgoing GET-message object
            Dim getMsg As New Dart.Snmp.GetMessage()

            ' Unlike the other two SNMP methods, the mode check here wraps only the bindings, so
            ' in another mode GetResponse is still called, with no variables. If that empty
            ' request returns no error, both slots stay 0: the meter drops to height 0 and
            ' lblbelow turns DarkGreen.
            If DeviceMode = "DS8000 v2" Then
                If cmbInputLimiterCh.Text = "Network 1" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.144")) 'CH 1 Gain
                    ' Each channel reads a pair of adjacent OIDs, the second arc one below the
                    ' first. The pair moves down by 11 per channel, from 144/143 for channel 1 to
                    ' 67/66 for channel 8. The order matters: slot 1 drives the meter and slot 2
                    ' drives the labels.
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.143")) 'CH 1 Gain Reduce

                ElseIf cmbInputLimiterCh.Text = "Network 2" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.133")) 'CH 2 Gain
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.132")) 'CH 2 Gain Reduce

                ElseIf cmbInputLimiterCh.Text = "Network 3" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.122")) 'CH 3 Gain
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.121")) 'CH 3 Gain Reduce

                ElseIf cmbInputLimiterCh.Text = "Network 4" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.111")) 'CH 4 Gain
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.110")) 'CH 4 Gain Reduce

                ElseIf cmbInputLimiterCh.Text = "Network 5" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.100")) 'CH 5 Gain
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.99")) 'CH 5 Gain Reduce

                ElseIf cmbInputLimiterCh.Text = "Network 6" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.89")) 'CH 6 Gain
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.88")) 'CH 6 Gain Reduce

                ElseIf cmbInputLimiterCh.Text = "Network 7" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.78")) 'CH 7 Gain
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.77")) 'CH 7 Gain Reduce

                ElseIf cmbInputLimiterCh.Text = "Network 8" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.67")) 'CH 8 Gain
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.66")) 'CH 8 Gain Reduce
                End If
            End If

            'send the message and store the response from the agent 
            Dim response As ResponseMessage
            ' Uses the ManagerSlave built at the top of this call; a new one is made on every
            ' tick.
            response = ms.GetResponse(getMsg, strIP)

            'handle the response
            If (response.ErrorStatus = ErrorStatus.noError) Then

                Dim intCount As Integer
                Dim tmpFloor As String
                Dim v As Dart.Snmp.Variable

                intCount = 0
                For Each v In response.Variables
                    tmpFloor = v.Value.ToString
                    ' Values are stored in the order the response lists them. Val parses each
                    ' value's text as a Double, and the implicit conversion to Integer throws if
                    ' the number lies outside the 32-bit range; the Catch below handles that
                    ' exception.
                    thevalue(intCount + 1) = Val(v.Value.ToString)
                    intCount = intCount + 1
                Next

                ' The ranges are tested top to bottom and the first match wins. Several ranges
                ' overlap, so the branch order, not the bounds alone, decides the height. For
                ' example, 1200000000 lies in both the 45 range and the later 40 range and gives
                ' 45, while 1400000000 lies in both the 35 range and the 40 range and gives 35.
                ' Editing one bound can therefore change the result for values in a neighbouring
                ' range.
                CurrentValue = thevalue(1)
                If CurrentValue >= 2147474560 And CurrentValue <= 2132084499 Then
                    InLimiterMeter.Height = 0
                ElseIf CurrentValue >= 1996419209 And CurrentValue <= 2087550288 Then
                    InLimiterMeter.Height = 5
                ElseIf CurrentValue >= 1853826764 And CurrentValue <= 1999253925 Then
                    InLimiterMeter.Height = 10
                ElseIf CurrentValue >= 1690306500 And CurrentValue <= 1927690670 Then
                    InLimiterMeter.Height = 15
                ElseIf CurrentValue >= 1658600843 And CurrentValue <= 1771338463 Then
                    InLimiterMeter.Height = 20
                ElseIf CurrentValue >= 1375559788 And CurrentValue <= 1605325156 Then
                    InLimiterMeter.Height = 35
                ElseIf CurrentValue >= 1157788064 And CurrentValue <= 1288222996 Then
                    InLimiterMeter.Height = 45
                ElseIf CurrentValue >= 1116475416 And CurrentValue <= 1459937659 Then
                    ' This branch gets only values that the earlier 35 and 45 branches did not
                    ' claim. 1300000000, for example, matches nothing above and gives height 40.
                    InLimiterMeter.Height = 40
                ElseIf CurrentValue >= 1035459648 And CurrentValue <= 1129075565 Then
                    InLimiterMeter.Height = 50
                ElseIf CurrentValue >= 939323429 And CurrentValue <= 1121901173 Then
                    ' This range overlaps both the 50 range and the 40 range above it, so
                    ' 1100000000 gives 50 and 1120000000 gives 40. Only values from 939323429 to
                    ' 1035459647 actually reach height 55.
                    InLimiterMeter.Height = 55
                ElseIf CurrentValue >= 913012421 And CurrentValue <= 1029518475 Then
                    InLimiterMeter.Height = 60
                ElseIf CurrentValue >= 807488797 And CurrentValue <= 958122763 Then
                    ' The upper part of this range is claimed by earlier branches: 920000000 gives
                    ' 60 and 950000000 gives 55. Only values from 807488797 to 913012420 reach 65.
                    InLimiterMeter.Height = 65
                ElseIf CurrentValue >= 729644440 And CurrentValue <= 892443284 Then
                    ' This range also overlaps the 65 range above, so 850000000 gives 65. Values
                    ' from 892443285 upward in the 65 range never fall this far.
                    InLimiterMeter.Height = 70
                ElseIf CurrentValue >= 573289153 And CurrentValue <= 662441711 Then
                    InLimiterMeter.Height = 75
                ElseIf CurrentValue >= 407862025 And CurrentValue <= 490756187 Then
                    InLimiterMeter.Height = 80
                ElseIf CurrentValue >= 357503698 And CurrentValue <= 402574175 Then
                    InLimiterMeter.Height = 90
                ElseIf CurrentValue >= 45682024 And CurrentValue <= 67298289 Then
                    InLimiterMeter.Height = 100
                Else
                    ' Everything no branch claims ends here: zero, negative values, and gaps such
                    ' as 700000000, which lies between the 75 range and the 70 range.
                    InLimiterMeter.Height = 0
                End If

                CurrentSoftKnee = thevalue(2)
                ' Only exactly 0 and 1 get their own colouring; 2, negative numbers and any other
                ' value turn lblAbove Red. Every branch sets all three labels, so no colour from a
                ' previous tick survives.
                If CurrentSoftKnee = 0 Then
                    lblbelow.ForeColor = Color.DarkGreen
                    lblknee.ForeColor = Color.Gray
                    lblAbove.ForeColor = Color.Gray
                ElseIf CurrentSoftKnee = 1 Then
                    lblbelow.ForeColor = Color.Gray
                    lblknee.ForeColor = Color.Yellow
                    lblAbove.ForeColor = Color.Gray
                Else
                    lblbelow.ForeColor = Color.Gray
                    lblknee.ForeColor = Color.Gray
                    lblAbove.ForeColor = Color.Red
                End If
            Else
                'Display error
                MsgBox("There was an error in Get PoE Meter: " & response.ErrorStatus.ToString)
            End If


        Catch ex As Exception
            ' Any exception, such as a failed send or an index past thevalue, ends here with a
            ' message box. The polling timer is paused while the box is open and then resumes, so
            ' a lasting fault shows the message again on later ticks.
            Dim booMeterWasOn As Boolean = TimerInCompMeter.Enabled
            TimerInCompMeter.Enabled = False
            MsgBox("Catch error with Get PoE Meter operation: " & Err.Description)
            TimerInCompMeter.Enabled = booMeterWasOn
        End Try
    End Sub

    ''' <summary>
    ''' Reads the selected channel's four settings and moves the controls to match.
    ''' ThresholdVal2Pos, RatioVal2Pos and SoftKneeVal2Pos turn device values into trackbar
    ''' positions, and a bypass value of 1 checks chkByPass. It runs from Load and on every channel
    ''' selection change. Assigning TrackBar.Value does not raise Scroll, so loading the sliders
    ''' queues no write; the checkbox behaves differently, as noted below. In any other DeviceMode
    ''' it sends nothing and leaves the controls as they were.
    ''' </summary>
    Private Sub GetInputCompressor8000()
        Dim intValue(4) As Integer

        If DeviceMode = "DS8000 v2" Then
            Try
                ' create-instantiate manager slave object
                Dim m As New Dart.Snmp.ManagerSlave(Manager1)

                ' create outgoing GET-message object
                Dim getMsg As New Dart.Snmp.GetMessage()

                ' The bindings must use the same OIDs, in the same order, as
                ' SetInputCompressor8000. The intValue slots are filled by position and fed to the
                ' threshold, ratio, knee and bypass converters in that order.
                If cmbInputLimiterCh.Text = "Network 1" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.725")) 'input Limiter 1 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.727")) 'input Limiter 1 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.726")) 'input Limiter 1 Knee
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.730")) 'input Limiter 1 Bypass

                ElseIf cmbInputLimiterCh.Text = "Network 2" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.666")) 'input Limiter 2 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.668")) 'input Limiter 2 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.667")) 'input Limiter 2 Knee 
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.671")) 'input Limiter 2 Bypass

                ElseIf cmbInputLimiterCh.Text = "Network 3" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.607")) 'Compressor 3 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.609")) 'Compressor 3 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.608")) 'Compressor 3 Knee 
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.612")) 'Compressor 3 Bypass

                ElseIf cmbInputLimiterCh.Text = "Network 4" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.548")) 'Compressor 4 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.550")) 'Compressor 4 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.549")) 'Compressor 4 Knee 
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.553")) 'Compressor 4 Bypass

                ElseIf cmbInputLimiterCh.Text = "Network 5" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.489")) 'Compressor 5 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.491")) 'Compressor 5 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.490")) 'Compressor 5 Knee 
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.494")) 'Compressor 5 Bypass

                ElseIf cmbInputLimiterCh.Text = "Network 6" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.430")) 'Compressor 6 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.432")) 'Compressor 6 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.431")) 'Compressor 6 Knee 
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.435")) 'Compressor 6 Bypass

                ElseIf cmbInputLimiterCh.Text = "Network 7" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.371")) 'Compressor 7 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.373")) 'Compressor 7 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.372")) 'Compressor 7 Knee 
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.376")) 'Compressor 7 Bypass

                ElseIf cmbInputLimiterCh.Text = "Network 8" Then
                    'Add variables to the variable bindings of the GET-message
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.312")) 'Compressor 8 Threshold
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.314")) 'Compressor 8 Ratio
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.313")) 'Compressor 8 Knee 
                    getMsg.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.317")) 'Compressor 8 Bypass

                End If

                'send the message and store the response from the agent 
                Dim response As ResponseMessage
                ' If the combo text matches none of the channels, the GET carries no bindings. If
                ' the agent answers without error, every slot stays 0, and the controls become
                ' threshold position 41 ("0 dB"), ratio position 1, knee position 0 and bypass
                ' unchecked.
                response = m.GetResponse(getMsg, strIP)

                'handle the response
                If (response.ErrorStatus = ErrorStatus.noError) Then

                    Dim intCount As Integer
                    Dim tmpFloor As String
                    Dim v As Dart.Snmp.Variable

                    intCount = 0
                    For Each v In response.Variables
                        tmpFloor = v.Value.ToString
                        ' Values fill slots 1 onward in response order. A fifth value would index
                        ' past intValue(4) and end in the Catch below, as would a parsed value
                        ' outside the Integer range.
                        intValue(intCount + 1) = Val(v.Value.ToString)
                        intCount = intCount + 1
                    Next

                    'Convert Values
                    TrkThreshold.Value = ThresholdVal2Pos(intValue(1))
                    ' If a returned position lies outside the trackbar's Minimum to Maximum,
                    ' assigning Value throws, the Catch reports it, and the controls after that
                    ' line keep their old values. The ratio text built here has a leading space,
                    ' e.g. " 4:1".
                    trkRatio.Value = RatioVal2Pos(intValue(2))
                    txtRatio.Text = " " & trkRatio.Value & ":1"
                    TrackBarSK.Value = SoftKneeVal2Pos(intValue(3))
                    ' The / operator yields a Double, so position 3 shows "1.5 dB" and position 0
                    ' shows "0 dB", using the current culture's decimal separator.
                    txtSoftKnee.Text = TrackBarSK.Value / 2 & " dB"

                    'Bypass
                    If intValue(4) = 1 Then
                        ' Changing Checked here raises chkByPass_CheckedChanged, but only when the
                        ' value actually differs from the current one. If booInputLimiterActive is
                        ' True at that moment, the handler marks the form dirty and starts
                        ' TimerNetIn. The next tick then writes the values just read straight back
                        ' to the selected channel.
                        chkByPass.Checked = True
                    Else
                        chkByPass.Checked = False
                    End If
                Else
                    'Display error
                    MsgBox("There was an error in GetInputLimiter: " & response.ErrorStatus.ToString)
                End If

            Catch ex As Exception
                ' Catches failures in building or sending the GET and in the conversions above.
                ' Controls assigned before the exception keep their new values.
                MsgBox("Catch error with Get Input Limiter operation: " & Err.Description)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Turns threshold position 1 to 87 into the device value and, as a side effect, writes the
    ''' matching dB text to txtThreshHold. The table is linear: value = (position − 41) ×
    ''' &amp;H400000 and text = (position − 41) × 0.5 dB. Position 45 gives &amp;H1000000 and "2.0
    ''' dB". Unsuffixed hex literals that begin with F are negative Integers in VB, so positions
    ''' below 41 return negative Longs; &amp;HF6000000, for example, is -167772160.
    ''' </summary>
    Private Function ThresholdPos2Val(ByVal ltmpValue As Integer) As Long

        If ltmpValue = 1 Then
            ThresholdPos2Val = &HF6000000
            txtThreshHold.Text = "-20.0 dB"
        ElseIf ltmpValue = 2 Then
            ThresholdPos2Val = &HF6400000
            txtThreshHold.Text = "-19.5 dB"
        ElseIf ltmpValue = 3 Then
            ThresholdPos2Val = &HF6800000
            txtThreshHold.Text = "-19.0 dB"
        ElseIf ltmpValue = 4 Then
            ThresholdPos2Val = &HF6C00000
            txtThreshHold.Text = "-18.5 dB"
        ElseIf ltmpValue = 5 Then
            ThresholdPos2Val = &HF7000000
            txtThreshHold.Text = "-18.0 dB"
        ElseIf ltmpValue = 6 Then
            ThresholdPos2Val = &HF7400000
            txtThreshHold.Text = "-17.5 dB"
        ElseIf ltmpValue = 7 Then
            ThresholdPos2Val = &HF7800000
            txtThreshHold.Text = "-17.0 dB"
        ElseIf ltmpValue = 8 Then
            ThresholdPos2Val = &HF7C00000
            txtThreshHold.Text = "-16.5 dB"
        ElseIf ltmpValue = 9 Then
            ThresholdPos2Val = &HF8000000
            txtThreshHold.Text = "-16.0 dB"
        ElseIf ltmpValue = 10 Then
            ThresholdPos2Val = &HF8400000
            txtThreshHold.Text = "-15.5 dB"
        ElseIf ltmpValue = 11 Then
            ThresholdPos2Val = &HF8800000
            txtThreshHold.Text = "-15.0 dB"
        ElseIf ltmpValue = 12 Then
            ThresholdPos2Val = &HF8C00000
            txtThreshHold.Text = "-14.5 dB"
        ElseIf ltmpValue = 13 Then
            ThresholdPos2Val = &HF9000000
            txtThreshHold.Text = "-14.0 dB"
        ElseIf ltmpValue = 14 Then
            ThresholdPos2Val = &HF9400000
            txtThreshHold.Text = "-13.5 dB"
        ElseIf ltmpValue = 15 Then
            ThresholdPos2Val = &HF9800000
            txtThreshHold.Text = "-13.0 dB"
        ElseIf ltmpValue = 16 Then
            ThresholdPos2Val = &HF9C00000
            txtThreshHold.Text = "-12.5 dB"
        ElseIf ltmpValue = 17 Then
            ThresholdPos2Val = &HFA000000
            txtThreshHold.Text = "-12.0 dB"
        ElseIf ltmpValue = 18 Then
            ThresholdPos2Val = &HFA400000
            txtThreshHold.Text = "-11.5 dB"
        ElseIf ltmpValue = 19 Then
            ThresholdPos2Val = &HFA800000
            txtThreshHold.Text = "-11.0 dB"
        ElseIf ltmpValue = 20 Then
            ThresholdPos2Val = &HFAC00000
            txtThreshHold.Text = "-10.5 dB"
        ElseIf ltmpValue = 21 Then
            ThresholdPos2Val = &HFB000000
            txtThreshHold.Text = "-10.0 dB"
        ElseIf ltmpValue = 22 Then
            ThresholdPos2Val = &HFB400000
            txtThreshHold.Text = "-9.5 dB"
        ElseIf ltmpValue = 23 Then
            ThresholdPos2Val = &HFB800000
            txtThreshHold.Text = "-9.0 dB"
        ElseIf ltmpValue = 24 Then
            ThresholdPos2Val = &HFBC00000
            txtThreshHold.Text = "-8.5 dB"
        ElseIf ltmpValue = 25 Then
            ThresholdPos2Val = &HFC000000
            txtThreshHold.Text = "-8.0 dB"
        ElseIf ltmpValue = 26 Then
            ThresholdPos2Val = &HFC400000
            txtThreshHold.Text = "-7.5 dB"
        ElseIf ltmpValue = 27 Then
            ThresholdPos2Val = &HFC800000
            txtThreshHold.Text = "-7.0 dB"
        ElseIf ltmpValue = 28 Then
            ThresholdPos2Val = &HFCC00000
            txtThreshHold.Text = "-6.5 dB"
        ElseIf ltmpValue = 29 Then
            ThresholdPos2Val = &HFD000000
            txtThreshHold.Text = "-6.0 dB"
        ElseIf ltmpValue = 30 Then
            ThresholdPos2Val = &HFD400000
            txtThreshHold.Text = "-5.5 dB"
        ElseIf ltmpValue = 31 Then
            ThresholdPos2Val = &HFD800000
            txtThreshHold.Text = "-5.0 dB"
        ElseIf ltmpValue = 32 Then
            ThresholdPos2Val = &HFDC00000
            txtThreshHold.Text = "-4.5 dB"
        ElseIf ltmpValue = 33 Then
            ThresholdPos2Val = &HFE000000
            txtThreshHold.Text = "-4.0 dB"
        ElseIf ltmpValue = 34 Then
            ThresholdPos2Val = &HFE400000
            txtThreshHold.Text = "-3.5 dB"
        ElseIf ltmpValue = 35 Then
            ThresholdPos2Val = &HFE800000
            txtThreshHold.Text = "-3.0 dB"
        ElseIf ltmpValue = 36 Then
            ThresholdPos2Val = &HFEC00000
            txtThreshHold.Text = "-2.5 dB"
        ElseIf ltmpValue = 37 Then
            ThresholdPos2Val = &HFF000000
            txtThreshHold.Text = "-2.0 dB"
        ElseIf ltmpValue = 38 Then
            ThresholdPos2Val = &HFF400000
            txtThreshHold.Text = "-1.5 dB"
        ElseIf ltmpValue = 39 Then
            ThresholdPos2Val = &HFF800000
            txtThreshHold.Text = "-1.0 dB"
        ElseIf ltmpValue = 40 Then
            ThresholdPos2Val = &HFFC00000
            txtThreshHold.Text = "-0.5 dB"
        ElseIf ltmpValue = 41 Then
            ' Position 41 is the table's zero point: the only entry with value 0, and the only
            ' text written without a decimal place.
            ThresholdPos2Val = &H0
            txtThreshHold.Text = "0 dB"
        ElseIf ltmpValue = 42 Then
            ThresholdPos2Val = &H400000
            txtThreshHold.Text = "0.5 dB"
        ElseIf ltmpValue = 43 Then
            ThresholdPos2Val = &H800000
            txtThreshHold.Text = "1.0 dB"
        ElseIf ltmpValue = 44 Then
            ThresholdPos2Val = &HC00000
            txtThreshHold.Text = "1.5 dB"
        ElseIf ltmpValue = 45 Then
            ThresholdPos2Val = &H1000000
            txtThreshHold.Text = "2.0 dB"
        ElseIf ltmpValue = 46 Then
            ThresholdPos2Val = &H1400000
            txtThreshHold.Text = "2.5 dB"
        ElseIf ltmpValue = 47 Then
            ThresholdPos2Val = &H1800000
            txtThreshHold.Text = "3.0 dB"
        ElseIf ltmpValue = 48 Then
            ThresholdPos2Val = &H1C00000
            txtThreshHold.Text = "3.5 dB"
        ElseIf ltmpValue = 49 Then
            ThresholdPos2Val = &H2000000
            txtThreshHold.Text = "4.0 dB"
        ElseIf ltmpValue = 50 Then
            ThresholdPos2Val = &H2400000
            txtThreshHold.Text = "4.5 dB"
        ElseIf ltmpValue = 51 Then
            ThresholdPos2Val = &H2800000
            txtThreshHold.Text = "5.0 dB"
        ElseIf ltmpValue = 52 Then
            ThresholdPos2Val = &H2C00000
            txtThreshHold.Text = "5.5 dB"
        ElseIf ltmpValue = 53 Then
            ThresholdPos2Val = &H3000000
            txtThreshHold.Text = "6.0 dB"
        ElseIf ltmpValue = 54 Then
            ThresholdPos2Val = &H3400000
            txtThreshHold.Text = "6.5 dB"
        ElseIf ltmpValue = 55 Then
            ThresholdPos2Val = &H3800000
            txtThreshHold.Text = "7.0 dB"
        ElseIf ltmpValue = 56 Then
            ThresholdPos2Val = &H3C00000
            txtThreshHold.Text = "7.5 dB"
        ElseIf ltmpValue = 57 Then
            ThresholdPos2Val = &H4000000
            txtThreshHold.Text = "8.0 dB"
        ElseIf ltmpValue = 58 Then
            ThresholdPos2Val = &H4400000
            txtThreshHold.Text = "8.5 dB"
        ElseIf ltmpValue = 59 Then
            ThresholdPos2Val = &H4800000
            txtThreshHold.Text = "9.0 dB"
        ElseIf ltmpValue = 60 Then
            ThresholdPos2Val = &H4C00000
            txtThreshHold.Text = "9.5 dB"
        ElseIf ltmpValue = 61 Then
            ThresholdPos2Val = &H5000000
            txtThreshHold.Text = "10.0 dB"
        ElseIf ltmpValue = 62 Then
            ThresholdPos2Val = &H5400000
            txtThreshHold.Text = "10.5 dB"
        ElseIf ltmpValue = 63 Then
            ThresholdPos2Val = &H5800000
            txtThreshHold.Text = "11.0 dB"
        ElseIf ltmpValue = 64 Then
            ThresholdPos2Val = &H5C00000
            txtThreshHold.Text = "11.5 dB"
        ElseIf ltmpValue = 65 Then
            ThresholdPos2Val = &H6000000
            txtThreshHold.Text = "12.0 dB"
        ElseIf ltmpValue = 66 Then
            ThresholdPos2Val = &H6400000
            txtThreshHold.Text = "12.5 dB"
        ElseIf ltmpValue = 67 Then
            ThresholdPos2Val = &H6800000
            txtThreshHold.Text = "13.0 dB"
        ElseIf ltmpValue = 68 Then
            ThresholdPos2Val = &H6C00000
            txtThreshHold.Text = "13.5 dB"
        ElseIf ltmpValue = 69 Then
            ThresholdPos2Val = &H7000000
            txtThreshHold.Text = "14.0 dB"
        ElseIf ltmpValue = 70 Then
            ThresholdPos2Val = &H7400000
            txtThreshHold.Text = "14.5 dB"
        ElseIf ltmpValue = 71 Then
            ThresholdPos2Val = &H7800000
            txtThreshHold.Text = "15.0 dB"
        ElseIf ltmpValue = 72 Then
            ThresholdPos2Val = &H7C00000
            txtThreshHold.Text = "15.5 dB"
        ElseIf ltmpValue = 73 Then
            ThresholdPos2Val = &H8000000
            txtThreshHold.Text = "16.0 dB"
        ElseIf ltmpValue = 74 Then
            ThresholdPos2Val = &H8400000
            txtThreshHold.Text = "16.5 dB"
        ElseIf ltmpValue = 75 Then
            ThresholdPos2Val = &H8800000
            txtThreshHold.Text = "17.0 dB"
        ElseIf ltmpValue = 76 Then
            ThresholdPos2Val = &H8C00000
            txtThreshHold.Text = "17.5 dB"
        ElseIf ltmpValue = 77 Then
            ThresholdPos2Val = &H9000000
            txtThreshHold.Text = "18.0 dB"
        ElseIf ltmpValue = 78 Then
            ThresholdPos2Val = &H9400000
            txtThreshHold.Text = "18.5 dB"
        ElseIf ltmpValue = 79 Then
            ThresholdPos2Val = &H9800000
            txtThreshHold.Text = "19.0 dB"
        ElseIf ltmpValue = 80 Then
            ThresholdPos2Val = &H9C00000
            txtThreshHold.Text = "19.5 dB"
        ElseIf ltmpValue = 81 Then
            ThresholdPos2Val = &HA000000
            txtThreshHold.Text = "20.0 dB"
        ElseIf ltmpValue = 82 Then
            ThresholdPos2Val = &HA400000
            txtThreshHold.Text = "20.5 dB"
        ElseIf ltmpValue = 83 Then
            ThresholdPos2Val = &HA800000
            txtThreshHold.Text = "21.0 dB"
        ElseIf ltmpValue = 84 Then
            ThresholdPos2Val = &HAC00000
            txtThreshHold.Text = "21.5 dB"
        ElseIf ltmpValue = 85 Then
            ThresholdPos2Val = &HB000000
            txtThreshHold.Text = "22.0 dB"
        ElseIf ltmpValue = 86 Then
            ThresholdPos2Val = &HB400000
            txtThreshHold.Text = "22.5 dB"
        ElseIf ltmpValue = 87 Then
            ThresholdPos2Val = &HB800000
            txtThreshHold.Text = "23.0 dB"
        Else
            ' Any position outside 1 to 87 shows a warning, returns 1 and leaves txtThreshHold
            ' unchanged. ThresholdVal2Pos has no entry for 1, so reading that value back would
            ' show its own warning and reset the slider to position 1.
            MsgBox("Invalid SNMP Value - ThresholdPos2Val", MsgBoxStyle.Exclamation, "DS3008")
            ThresholdPos2Val = &H1
        End If

    End Function

    ''' <summary>
    ''' Inverse of ThresholdPos2Val: maps each of the 87 device values back to its position and
    ''' writes the same dB text. The parameter is a String, so the caller's Integer is turned into
    ''' text, and each comparison converts it back to a number; "-167772160" therefore equals
    ''' &amp;HF6000000. A non-numeric string would throw at the first comparison. A new step must be
    ''' added to both functions so the pairs stay mirrored.
    ''' </summary>
    Private Function ThresholdVal2Pos(ByVal ltmpValue As String) As Integer
        If ltmpValue = &HF6000000 Then
            ThresholdVal2Pos = 1
            txtThreshHold.Text = "-20.0 dB"
        ElseIf ltmpValue = &HF6400000 Then
            ThresholdVal2Pos = 2
            txtThreshHold.Text = "-19.5 dB"
        ElseIf ltmpValue = &HF6800000 Then
            ThresholdVal2Pos = 3
            txtThreshHold.Text = "-19.0 dB"
        ElseIf ltmpValue = &HF6C00000 Then
            ThresholdVal2Pos = 4
            txtThreshHold.Text = "-18.5 dB"
        ElseIf ltmpValue = &HF7000000 Then
            ThresholdVal2Pos = 5
            txtThreshHold.Text = "-18.0 dB"
        ElseIf ltmpValue = &HF7400000 Then
            ThresholdVal2Pos = 6
            txtThreshHold.Text = "-17.5 dB"
        ElseIf ltmpValue = &HF7800000 Then
            ThresholdVal2Pos = 7
            txtThreshHold.Text = "-17.0 dB"
        ElseIf ltmpValue = &HF7C00000 Then
            ThresholdVal2Pos = 8
            txtThreshHold.Text = "-16.5 dB"
        ElseIf ltmpValue = &HF8000000 Then
            ThresholdVal2Pos = 9
            txtThreshHold.Text = "-16.0 dB"
        ElseIf ltmpValue = &HF8400000 Then
            ThresholdVal2Pos = 10
            txtThreshHold.Text = "-15.5 dB"
        ElseIf ltmpValue = &HF8800000 Then
            ThresholdVal2Pos = 11
            txtThreshHold.Text = "-15.0 dB"
        ElseIf ltmpValue = &HF8C00000 Then
            ThresholdVal2Pos = 12
            txtThreshHold.Text = "-14.5 dB"
        ElseIf ltmpValue = &HF9000000 Then
            ThresholdVal2Pos = 13
            txtThreshHold.Text = "-14.0 dB"
        ElseIf ltmpValue = &HF9400000 Then
            ThresholdVal2Pos = 14
            txtThreshHold.Text = "-13.5 dB"
        ElseIf ltmpValue = &HF9800000 Then
            ThresholdVal2Pos = 15
            txtThreshHold.Text = "-13.0 dB"
        ElseIf ltmpValue = &HF9C00000 Then
            ThresholdVal2Pos = 16
            txtThreshHold.Text = "-12.5 dB"
        ElseIf ltmpValue = &HFA000000 Then
            ThresholdVal2Pos = 17
            txtThreshHold.Text = "-12.0 dB"
        ElseIf ltmpValue = &HFA400000 Then
            ThresholdVal2Pos = 18
            txtThreshHold.Text = "-11.5 dB"
        ElseIf ltmpValue = &HFA800000 Then
            ThresholdVal2Pos = 19
            txtThreshHold.Text = "-11.0 dB"
        ElseIf ltmpValue = &HFAC00000 Then
            ThresholdVal2Pos = 20
            txtThreshHold.Text = "-10.5 dB"
        ElseIf ltmpValue = &HFB000000 Then
            ThresholdVal2Pos = 21
            txtThreshHold.Text = "-10.0 dB"
        ElseIf ltmpValue = &HFB400000 Then
            ThresholdVal2Pos = 22
            txtThreshHold.Text = "-9.5 dB"
        ElseIf ltmpValue = &HFB800000 Then
            ThresholdVal2Pos = 23
            txtThreshHold.Text = "-9.0 dB"
        ElseIf ltmpValue = &HFBC00000 Then
            ThresholdVal2Pos = 24
            txtThreshHold.Text = "-8.5 dB"
        ElseIf ltmpValue = &HFC000000 Then
            ThresholdVal2Pos = 25
            txtThreshHold.Text = "-8.0 dB"
        ElseIf ltmpValue = &HFC400000 Then
            ThresholdVal2Pos = 26
            txtThreshHold.Text = "-7.5 dB"
        ElseIf ltmpValue = &HFC800000 Then
            ThresholdVal2Pos = 27
            txtThreshHold.Text = "-7.0 dB"
        ElseIf ltmpValue = &HFCC00000 Then
            ThresholdVal2Pos = 28
            txtThreshHold.Text = "-6.5 dB"
        ElseIf ltmpValue = &HFD000000 Then
            ThresholdVal2Pos = 29
            txtThreshHold.Text = "-6.0 dB"
        ElseIf ltmpValue = &HFD400000 Then
            ThresholdVal2Pos = 30
            txtThreshHold.Text = "-5.5 dB"
        ElseIf ltmpValue = &HFD800000 Then
            ThresholdVal2Pos = 31
            txtThreshHold.Text = "-5.0 dB"
        ElseIf ltmpValue = &HFDC00000 Then
            ThresholdVal2Pos = 32
            txtThreshHold.Text = "-4.5 dB"
        ElseIf ltmpValue = &HFE000000 Then
            ThresholdVal2Pos = 33
            txtThreshHold.Text = "-4.0 dB"
        ElseIf ltmpValue = &HFE400000 Then
            ThresholdVal2Pos = 34
            txtThreshHold.Text = "-3.5 dB"
        ElseIf ltmpValue = &HFE800000 Then
            ThresholdVal2Pos = 35
            txtThreshHold.Text = "-3.0 dB"
        ElseIf ltmpValue = &HFEC00000 Then
            ThresholdVal2Pos = 36
            txtThreshHold.Text = "-2.5 dB"
        ElseIf ltmpValue = &HFF000000 Then
            ThresholdVal2Pos = 37
            txtThreshHold.Text = "-2.0 dB"
        ElseIf ltmpValue = &HFF400000 Then
            ThresholdVal2Pos = 38
            txtThreshHold.Text = "-1.5 dB"
        ElseIf ltmpValue = &HFF800000 Then
            ThresholdVal2Pos = 39
            txtThreshHold.Text = "-1.0 dB"
        ElseIf ltmpValue = &HFFC00000 Then
            ThresholdVal2Pos = 40
            txtThreshHold.Text = "-0.5 dB"
        ElseIf ltmpValue = &H0 Then
            ThresholdVal2Pos = 41
            txtThreshHold.Text = "0 dB"
        ElseIf ltmpValue = &H400000 Then
            ThresholdVal2Pos = 42
            txtThreshHold.Text = "0.5 dB"
        ElseIf ltmpValue = &H800000 Then
            ThresholdVal2Pos = 43
            txtThreshHold.Text = "1.0 dB"
        ElseIf ltmpValue = &HC00000 Then
            ThresholdVal2Pos = 44
            txtThreshHold.Text = "1.5 dB"
        ElseIf ltmpValue = &H1000000 Then
            ThresholdVal2Pos = 45
            txtThreshHold.Text = "2.0 dB"
        ElseIf ltmpValue = &H1400000 Then
            ThresholdVal2Pos = 46
            txtThreshHold.Text = "2.5 dB"
        ElseIf ltmpValue = &H1800000 Then
            ThresholdVal2Pos = 47
            txtThreshHold.Text = "3.0 dB"
        ElseIf ltmpValue = &H1C00000 Then
            ThresholdVal2Pos = 48
            txtThreshHold.Text = "3.5 dB"
        ElseIf ltmpValue = &H2000000 Then
            ThresholdVal2Pos = 49
            txtThreshHold.Text = "4.0 dB"
        ElseIf ltmpValue = &H2400000 Then
            ThresholdVal2Pos = 50
            txtThreshHold.Text = "4.5 dB"
        ElseIf ltmpValue = &H2800000 Then
            ThresholdVal2Pos = 51
            txtThreshHold.Text = "5.0 dB"
        ElseIf ltmpValue = &H2C00000 Then
            ThresholdVal2Pos = 52
            txtThreshHold.Text = "5.5 dB"
        ElseIf ltmpValue = &H3000000 Then
            ThresholdVal2Pos = 53
            txtThreshHold.Text = "6.0 dB"
        ElseIf ltmpValue = &H3400000 Then
            ThresholdVal2Pos = 54
            txtThreshHold.Text = "6.5 dB"
        ElseIf ltmpValue = &H3800000 Then
            ThresholdVal2Pos = 55
            txtThreshHold.Text = "7.0 dB"
        ElseIf ltmpValue = &H3C00000 Then
            ThresholdVal2Pos = 56
            txtThreshHold.Text = "7.5 dB"
        ElseIf ltmpValue = &H4000000 Then
            ThresholdVal2Pos = 57
            txtThreshHold.Text = "8.0 dB"
        ElseIf ltmpValue = &H4400000 Then
            ThresholdVal2Pos = 58
            txtThreshHold.Text = "8.5 dB"
        ElseIf ltmpValue = &H4800000 Then
            ThresholdVal2Pos = 59
            txtThreshHold.Text = "9.0 dB"
        ElseIf ltmpValue = &H4C00000 Then
            ThresholdVal2Pos = 60
            txtThreshHold.Text = "9.5 dB"
        ElseIf ltmpValue = &H5000000 Then
            ThresholdVal2Pos = 61
            txtThreshHold.Text = "10.0 dB"
        ElseIf ltmpValue = &H5400000 Then
            ThresholdVal2Pos = 62
            txtThreshHold.Text = "10.5 dB"
        ElseIf ltmpValue = &H5800000 Then
            ThresholdVal2Pos = 63
            txtThreshHold.Text = "11.0 dB"
        ElseIf ltmpValue = &H5C00000 Then
            ThresholdVal2Pos = 64
            txtThreshHold.Text = "11.5 dB"
        ElseIf ltmpValue = &H6000000 Then
            ThresholdVal2Pos = 65
            txtThreshHold.Text = "12.0 dB"
        ElseIf ltmpValue = &H6400000 Then
            ThresholdVal2Pos = 66
            txtThreshHold.Text = "12.5 dB"
        ElseIf ltmpValue = &H6800000 Then
            ThresholdVal2Pos = 67
            txtThreshHold.Text = "13.0 dB"
        ElseIf ltmpValue = &H6C00000 Then
            ThresholdVal2Pos = 68
            txtThreshHold.Text = "13.5 dB"
        ElseIf ltmpValue = &H7000000 Then
            ThresholdVal2Pos = 69
            txtThreshHold.Text = "14.0 dB"
        ElseIf ltmpValue = &H7400000 Then
            ThresholdVal2Pos = 70
            txtThreshHold.Text = "14.5 dB"
        ElseIf ltmpValue = &H7800000 Then
            ThresholdVal2Pos = 71
            txtThreshHold.Text = "15.0 dB"
        ElseIf ltmpValue = &H7C00000 Then
            ThresholdVal2Pos = 72
            txtThreshHold.Text = "15.5 dB"
        ElseIf ltmpValue = &H8000000 Then
            ThresholdVal2Pos = 73
            txtThreshHold.Text = "16.0 dB"
        ElseIf ltmpValue = &H8400000 Then
            ThresholdVal2Pos = 74
            txtThreshHold.Text = "16.5 dB"
        ElseIf ltmpValue = &H8800000 Then
            ThresholdVal2Pos = 75
            txtThreshHold.Text = "17.0 dB"
        ElseIf ltmpValue = &H8C00000 Then
            ThresholdVal2Pos = 76
            txtThreshHold.Text = "17.5 dB"
        ElseIf ltmpValue = &H9000000 Then
            ThresholdVal2Pos = 77
            txtThreshHold.Text = "18.0 dB"
        ElseIf ltmpValue = &H9400000 Then
            ThresholdVal2Pos = 78
            txtThreshHold.Text = "18.5 dB"
        ElseIf ltmpValue = &H9800000 Then
            ThresholdVal2Pos = 79
            txtThreshHold.Text = "19.0 dB"
        ElseIf ltmpValue = &H9C00000 Then
            ThresholdVal2Pos = 80
            txtThreshHold.Text = "19.5 dB"
        ElseIf ltmpValue = &HA000000 Then
            ThresholdVal2Pos = 81
            txtThreshHold.Text = "20.0 dB"
        ElseIf ltmpValue = &HA400000 Then
            ThresholdVal2Pos = 82
            txtThreshHold.Text = "20.5 dB"
        ElseIf ltmpValue = &HA800000 Then
            ThresholdVal2Pos = 83
            txtThreshHold.Text = "21.0 dB"
        ElseIf ltmpValue = &HAC00000 Then
            ThresholdVal2Pos = 84
            txtThreshHold.Text = "21.5 dB"
        ElseIf ltmpValue = &HB000000 Then
            ThresholdVal2Pos = 85
            txtThreshHold.Text = "22.0 dB"
        ElseIf ltmpValue = &HB400000 Then
            ThresholdVal2Pos = 86
            txtThreshHold.Text = "22.5 dB"
        ElseIf ltmpValue = &HB800000 Then
            ThresholdVal2Pos = 87
            txtThreshHold.Text = "23.0 dB"
        Else
            MsgBox("Invalid SNMP Value - ThresholdVal2Pos", MsgBoxStyle.Exclamation, "DS3008")
            ' An unknown value warns and falls back to position 1, the "-20.0 dB" end, but
            ' txtThreshHold keeps whatever text it already showed.
            ThresholdVal2Pos = 1
        End If
    End Function

    ''' <summary>
    ''' Turns a device ratio value into trackbar position 1 to 100 by exact match. The table values
    ''' fit −2^31 × (n − 1) / n truncated toward zero: n = 4 gives −1610612736 and n = 3 gives
    ''' −1431655765. The comparison is numeric on the string parameter, as in ThresholdVal2Pos. It
    ''' writes no text; GetInputCompressor8000 builds txtRatio from the resulting position.
    ''' </summary>
    Private Function RatioVal2Pos(ByVal ltmpValue As String) As Integer
        If ltmpValue = 0 Then
            RatioVal2Pos = 1
        ElseIf ltmpValue = -1073741824 Then
            RatioVal2Pos = 2
        ElseIf ltmpValue = -1431655765 Then
            RatioVal2Pos = 3
        ElseIf ltmpValue = -1610612736 Then
            RatioVal2Pos = 4
        ElseIf ltmpValue = -1717986918 Then
            RatioVal2Pos = 5
        ElseIf ltmpValue = -1789569706 Then
            RatioVal2Pos = 6
        ElseIf ltmpValue = -1840700269 Then
            RatioVal2Pos = 7
        ElseIf ltmpValue = -1879048192 Then
            RatioVal2Pos = 8
        ElseIf ltmpValue = -1908874353 Then
            RatioVal2Pos = 9
        ElseIf ltmpValue = -1932735283 Then
            RatioVal2Pos = 10
        ElseIf ltmpValue = -1952257861 Then
            RatioVal2Pos = 11
        ElseIf ltmpValue = -1968526677 Then
            RatioVal2Pos = 12
        ElseIf ltmpValue = -1982292598 Then
            RatioVal2Pos = 13
        ElseIf ltmpValue = -1994091958 Then
            RatioVal2Pos = 14
        ElseIf ltmpValue = -2004318071 Then
            RatioVal2Pos = 15
        ElseIf ltmpValue = -2013265920 Then
            RatioVal2Pos = 16
        ElseIf ltmpValue = -2021161080 Then
            RatioVal2Pos = 17
        ElseIf ltmpValue = -2028179000 Then
            RatioVal2Pos = 18
        ElseIf ltmpValue = -2034458192 Then
            RatioVal2Pos = 19
        ElseIf ltmpValue = -2040109465 Then
            RatioVal2Pos = 20
        ElseIf ltmpValue = -2045222521 Then
            RatioVal2Pos = 21
        ElseIf ltmpValue = -2049870754 Then
            RatioVal2Pos = 22
        ElseIf ltmpValue = -2054114793 Then
            RatioVal2Pos = 23
        ElseIf ltmpValue = -2058005162 Then
            RatioVal2Pos = 24
        ElseIf ltmpValue = -2061584302 Then
            RatioVal2Pos = 25
        ElseIf ltmpValue = -2064888123 Then
            RatioVal2Pos = 26
        ElseIf ltmpValue = -2067947216 Then
            RatioVal2Pos = 27
        ElseIf ltmpValue = -2070787803 Then
            RatioVal2Pos = 28
        ElseIf ltmpValue = -2073432487 Then
            RatioVal2Pos = 29
        ElseIf ltmpValue = -2075900859 Then
            RatioVal2Pos = 30
        ElseIf ltmpValue = -2078209981 Then
            RatioVal2Pos = 31
        ElseIf ltmpValue = -2080374784 Then
            RatioVal2Pos = 32
        ElseIf ltmpValue = -2082408385 Then
            RatioVal2Pos = 33
        ElseIf ltmpValue = -2084322364 Then
            RatioVal2Pos = 34
        ElseIf ltmpValue = -2086126972 Then
            RatioVal2Pos = 35
        ElseIf ltmpValue = -2087831324 Then
            RatioVal2Pos = 36
        ElseIf ltmpValue = -2089443549 Then
            RatioVal2Pos = 37
        ElseIf ltmpValue = -2090970920 Then
            RatioVal2Pos = 38
        ElseIf ltmpValue = -2092419964 Then
            RatioVal2Pos = 39
        ElseIf ltmpValue = -2093796556 Then
            RatioVal2Pos = 40
        ElseIf ltmpValue = -2095105998 Then
            RatioVal2Pos = 41
        ElseIf ltmpValue = -2096353084 Then
            RatioVal2Pos = 42
        ElseIf ltmpValue = -2097542167 Then
            RatioVal2Pos = 43
        ElseIf ltmpValue = -2098677201 Then
            RatioVal2Pos = 44
        ElseIf ltmpValue = -2099761789 Then
            RatioVal2Pos = 45
        ElseIf ltmpValue = -2100799220 Then
            RatioVal2Pos = 46
        ElseIf ltmpValue = -2101792506 Then
            RatioVal2Pos = 47
        ElseIf ltmpValue = -2102744405 Then
            RatioVal2Pos = 48
        ElseIf ltmpValue = -2103657451 Then
            RatioVal2Pos = 49
        ElseIf ltmpValue = -2104533975 Then
            RatioVal2Pos = 50
        ElseIf ltmpValue = -2105376125 Then
            RatioVal2Pos = 51
        ElseIf ltmpValue = -2106185885 Then
            RatioVal2Pos = 52
        ElseIf ltmpValue = -2106965088 Then
            RatioVal2Pos = 53
        ElseIf ltmpValue = -2107715432 Then
            RatioVal2Pos = 54
        ElseIf ltmpValue = -2108438490 Then
            RatioVal2Pos = 55
        ElseIf ltmpValue = -2109135725 Then
            RatioVal2Pos = 56
        ElseIf ltmpValue = -2109808496 Then
            RatioVal2Pos = 57
        ElseIf ltmpValue = -2110458067 Then
            RatioVal2Pos = 58
        ElseIf ltmpValue = -2111085620 Then
            RatioVal2Pos = 59
        ElseIf ltmpValue = -2111692253 Then
            RatioVal2Pos = 60
        ElseIf ltmpValue = -2112278998 Then
            RatioVal2Pos = 61
        ElseIf ltmpValue = -2112846814 Then
            RatioVal2Pos = 62
        ElseIf ltmpValue = -2113396605 Then
            RatioVal2Pos = 63
        ElseIf ltmpValue = -2113929216 Then
            RatioVal2Pos = 64
        ElseIf ltmpValue = -2114445438 Then
            RatioVal2Pos = 65
        ElseIf ltmpValue = -2114946016 Then
            RatioVal2Pos = 66
        ElseIf ltmpValue = -2115431653 Then
            RatioVal2Pos = 67
        ElseIf ltmpValue = -2115903006 Then
            RatioVal2Pos = 68
        ElseIf ltmpValue = -2116360696 Then
            RatioVal2Pos = 69
        ElseIf ltmpValue = -2116805310 Then
            RatioVal2Pos = 70
        ElseIf ltmpValue = -2117237399 Then
            RatioVal2Pos = 71
        ElseIf ltmpValue = -2117657486 Then
            RatioVal2Pos = 72
        ElseIf ltmpValue = -2118066063 Then
            RatioVal2Pos = 73
        ElseIf ltmpValue = -2118463598 Then
            RatioVal2Pos = 74
        ElseIf ltmpValue = -2118850532 Then
            RatioVal2Pos = 75
        ElseIf ltmpValue = -2119227284 Then
            RatioVal2Pos = 76
        ElseIf ltmpValue = -2119594249 Then
            RatioVal2Pos = 77
        ElseIf ltmpValue = -2119951806 Then
            RatioVal2Pos = 78
        ElseIf ltmpValue = -2120300310 Then
            RatioVal2Pos = 79
        ElseIf ltmpValue = -2120640102 Then
            RatioVal2Pos = 80
        ElseIf ltmpValue = -2120971504 Then
            RatioVal2Pos = 81
        ElseIf ltmpValue = -2121294823 Then
            RatioVal2Pos = 82
        ElseIf ltmpValue = -2121610351 Then
            RatioVal2Pos = 83
        ElseIf ltmpValue = -2121918366 Then
            RatioVal2Pos = 84
        ElseIf ltmpValue = -2122219134 Then
            RatioVal2Pos = 85
        ElseIf ltmpValue = -2122512907 Then
            RatioVal2Pos = 86
        ElseIf ltmpValue = -2122799927 Then
            RatioVal2Pos = 87
        ElseIf ltmpValue = -2123080424 Then
            RatioVal2Pos = 88
        ElseIf ltmpValue = -2123354618 Then
            RatioVal2Pos = 89
        ElseIf ltmpValue = -2123622718 Then
            RatioVal2Pos = 90
        ElseIf ltmpValue = -2123884926 Then
            RatioVal2Pos = 91
        ElseIf ltmpValue = -2124141434 Then
            RatioVal2Pos = 92
        ElseIf ltmpValue = -2124392425 Then
            RatioVal2Pos = 93
        ElseIf ltmpValue = -2124638077 Then
            RatioVal2Pos = 94
        ElseIf ltmpValue = -2124878556 Then
            RatioVal2Pos = 95
        ElseIf ltmpValue = -2125114026 Then
            RatioVal2Pos = 96
        ElseIf ltmpValue = -2125344641 Then
            RatioVal2Pos = 97
        ElseIf ltmpValue = -2125570549 Then
            RatioVal2Pos = 98
        ElseIf ltmpValue = -2125791893 Then
            RatioVal2Pos = 99
        ElseIf ltmpValue = -2126008811 Then
            RatioVal2Pos = 100
        Else
            ' An unmatched value, including RatioPos2Val's &H1 fallback, yields position 1 without
            ' a warning; that is also the position that device value 0 gives.
            RatioVal2Pos = 1
        End If
    End Function

    ''' <summary>
    ''' Reverse of RatioVal2Pos, with the same 100 entries. Position n returns exactly the value
    ''' that RatioVal2Pos maps back to n, so a write followed by a read restores the slider
    ''' position.
    ''' </summary>
    Private Function RatioPos2Val(ByVal ltmpValue As Integer) As Long
        If ltmpValue = 1 Then
            RatioPos2Val = 0
        ElseIf ltmpValue = 2 Then
            RatioPos2Val = -1073741824
        ElseIf ltmpValue = 3 Then
            RatioPos2Val = -1431655765
        ElseIf ltmpValue = 4 Then
            RatioPos2Val = -1610612736
        ElseIf ltmpValue = 5 Then
            RatioPos2Val = -1717986918
        ElseIf ltmpValue = 6 Then
            RatioPos2Val = -1789569706
        ElseIf ltmpValue = 7 Then
            RatioPos2Val = -1840700269
        ElseIf ltmpValue = 8 Then
            RatioPos2Val = -1879048192
        ElseIf ltmpValue = 9 Then
            RatioPos2Val = -1908874353
        ElseIf ltmpValue = 10 Then
            RatioPos2Val = -1932735283
        ElseIf ltmpValue = 11 Then
            RatioPos2Val = -1952257861
        ElseIf ltmpValue = 12 Then
            RatioPos2Val = -1968526677
        ElseIf ltmpValue = 13 Then
            RatioPos2Val = -1982292598
        ElseIf ltmpValue = 14 Then
            RatioPos2Val = -1994091958
        ElseIf ltmpValue = 15 Then
            RatioPos2Val = -2004318071
        ElseIf ltmpValue = 16 Then
            RatioPos2Val = -2013265920
        ElseIf ltmpValue = 17 Then
            RatioPos2Val = -2021161080
        ElseIf ltmpValue = 18 Then
            RatioPos2Val = -2028179000
        ElseIf ltmpValue = 19 Then
            RatioPos2Val = -2034458192
        ElseIf ltmpValue = 20 Then
            RatioPos2Val = -2040109465
        ElseIf ltmpValue = 21 Then
            RatioPos2Val = -2045222521
        ElseIf ltmpValue = 22 Then
            RatioPos2Val = -2049870754
        ElseIf ltmpValue = 23 Then
            RatioPos2Val = -2054114793
        ElseIf ltmpValue = 24 Then
            RatioPos2Val = -2058005162
        ElseIf ltmpValue = 25 Then
            RatioPos2Val = -2061584302
        ElseIf ltmpValue = 26 Then
            RatioPos2Val = -2064888123
        ElseIf ltmpValue = 27 Then
            RatioPos2Val = -2067947216
        ElseIf ltmpValue = 28 Then
            RatioPos2Val = -2070787803
        ElseIf ltmpValue = 29 Then
            RatioPos2Val = -2073432487
        ElseIf ltmpValue = 30 Then
            RatioPos2Val = -2075900859
        ElseIf ltmpValue = 31 Then
            RatioPos2Val = -2078209981
        ElseIf ltmpValue = 32 Then
            RatioPos2Val = -2080374784
        ElseIf ltmpValue = 33 Then
            RatioPos2Val = -2082408385
        ElseIf ltmpValue = 34 Then
            RatioPos2Val = -2084322364
        ElseIf ltmpValue = 35 Then
            RatioPos2Val = -2086126972
        ElseIf ltmpValue = 36 Then
            RatioPos2Val = -2087831324
        ElseIf ltmpValue = 37 Then
            RatioPos2Val = -2089443549
        ElseIf ltmpValue = 38 Then
            RatioPos2Val = -2090970920
        ElseIf ltmpValue = 39 Then
            RatioPos2Val = -2092419964
        ElseIf ltmpValue = 40 Then
            RatioPos2Val = -2093796556
        ElseIf ltmpValue = 41 Then
            RatioPos2Val = -2095105998
        ElseIf ltmpValue = 42 Then
            RatioPos2Val = -2096353084
        ElseIf ltmpValue = 43 Then
            RatioPos2Val = -2097542167
        ElseIf ltmpValue = 44 Then
            RatioPos2Val = -2098677201
        ElseIf ltmpValue = 45 Then
            RatioPos2Val = -2099761789
        ElseIf ltmpValue = 46 Then
            RatioPos2Val = -2100799220
        ElseIf ltmpValue = 47 Then
            RatioPos2Val = -2101792506
        ElseIf ltmpValue = 48 Then
            RatioPos2Val = -2102744405
        ElseIf ltmpValue = 49 Then
            RatioPos2Val = -2103657451
        ElseIf ltmpValue = 50 Then
            RatioPos2Val = -2104533975
        ElseIf ltmpValue = 51 Then
            RatioPos2Val = -2105376125
        ElseIf ltmpValue = 52 Then
            RatioPos2Val = -2106185885
        ElseIf ltmpValue = 53 Then
            RatioPos2Val = -2106965088
        ElseIf ltmpValue = 54 Then
            RatioPos2Val = -2107715432
        ElseIf ltmpValue = 55 Then
            RatioPos2Val = -2108438490
        ElseIf ltmpValue = 56 Then
            RatioPos2Val = -2109135725
        ElseIf ltmpValue = 57 Then
            RatioPos2Val = -2109808496
        ElseIf ltmpValue = 58 Then
            RatioPos2Val = -2110458067
        ElseIf ltmpValue = 59 Then
            RatioPos2Val = -2111085620
        ElseIf ltmpValue = 60 Then
            RatioPos2Val = -2111692253
        ElseIf ltmpValue = 61 Then
            RatioPos2Val = -2112278998
        ElseIf ltmpValue = 62 Then
            RatioPos2Val = -2112846814
        ElseIf ltmpValue = 63 Then
            RatioPos2Val = -2113396605
        ElseIf ltmpValue = 64 Then
            RatioPos2Val = -2113929216
        ElseIf ltmpValue = 65 Then
            RatioPos2Val = -2114445438
        ElseIf ltmpValue = 66 Then
            RatioPos2Val = -2114946016
        ElseIf ltmpValue = 67 Then
            RatioPos2Val = -2115431653
        ElseIf ltmpValue = 68 Then
            RatioPos2Val = -2115903006
        ElseIf ltmpValue = 69 Then
            RatioPos2Val = -2116360696
        ElseIf ltmpValue = 70 Then
            RatioPos2Val = -2116805310
        ElseIf ltmpValue = 71 Then
            RatioPos2Val = -2117237399
        ElseIf ltmpValue = 72 Then
            RatioPos2Val = -2117657486
        ElseIf ltmpValue = 73 Then
            RatioPos2Val = -2118066063
        ElseIf ltmpValue = 74 Then
            RatioPos2Val = -2118463598
        ElseIf ltmpValue = 75 Then
            RatioPos2Val = -2118850532
        ElseIf ltmpValue = 76 Then
            RatioPos2Val = -2119227284
        ElseIf ltmpValue = 77 Then
            RatioPos2Val = -2119594249
        ElseIf ltmpValue = 78 Then
            RatioPos2Val = -2119951806
        ElseIf ltmpValue = 79 Then
            RatioPos2Val = -2120300310
        ElseIf ltmpValue = 80 Then
            RatioPos2Val = -2120640102
        ElseIf ltmpValue = 81 Then
            RatioPos2Val = -2120971504
        ElseIf ltmpValue = 82 Then
            RatioPos2Val = -2121294823
        ElseIf ltmpValue = 83 Then
            RatioPos2Val = -2121610351
        ElseIf ltmpValue = 84 Then
            RatioPos2Val = -2121918366
        ElseIf ltmpValue = 85 Then
            RatioPos2Val = -2122219134
        ElseIf ltmpValue = 86 Then
            RatioPos2Val = -2122512907
        ElseIf ltmpValue = 87 Then
            RatioPos2Val = -2122799927
        ElseIf ltmpValue = 88 Then
            RatioPos2Val = -2123080424
        ElseIf ltmpValue = 89 Then
            RatioPos2Val = -2123354618
        ElseIf ltmpValue = 90 Then
            RatioPos2Val = -2123622718
        ElseIf ltmpValue = 91 Then
            RatioPos2Val = -2123884926
        ElseIf ltmpValue = 92 Then
            RatioPos2Val = -2124141434
        ElseIf ltmpValue = 93 Then
            RatioPos2Val = -2124392425
        ElseIf ltmpValue = 94 Then
            RatioPos2Val = -2124638077
        ElseIf ltmpValue = 95 Then
            RatioPos2Val = -2124878556
        ElseIf ltmpValue = 96 Then
            RatioPos2Val = -2125114026
        ElseIf ltmpValue = 97 Then
            RatioPos2Val = -2125344641
        ElseIf ltmpValue = 98 Then
            RatioPos2Val = -2125570549
        ElseIf ltmpValue = 99 Then
            RatioPos2Val = -2125791893
        ElseIf ltmpValue = 100 Then
            RatioPos2Val = -2126008811
        Else
            ' A position outside 1 to 100 returns &H1 without a warning; txtRatio is still written
            ' below.
            RatioPos2Val = &H1
        End If
        ' Runs for every input, valid or not, so txtRatio always shows the position it was given;
        ' 250, for example, would show "250:1".
        txtRatio.Text = ltmpValue & ":1"
    End Function

    ''' <summary>
    ''' Turns knee position 0 to 48 into a device value, linear at &amp;H400000 per step: position 3
    ''' gives &amp;HC00000 and position 48 gives &amp;HC000000. It also writes txtSoftKnee as
    ''' position/2 dB. Position 0 gives value 0, which SoftKneeVal2Pos maps back to 0, so a write
    ''' followed by a read holds at both ends of the range.
    ''' </summary>
    Private Function SoftKneePos2Val(ByVal ltmpValue As Integer) As Long
        If ltmpValue = 0 Then
            SoftKneePos2Val = 0
        ElseIf ltmpValue = 1 Then
            SoftKneePos2Val = &H400000
        ElseIf ltmpValue = 2 Then
            SoftKneePos2Val = &H800000
        ElseIf ltmpValue = 3 Then
            SoftKneePos2Val = &HC00000
        ElseIf ltmpValue = 4 Then
            SoftKneePos2Val = &H1000000
        ElseIf ltmpValue = 5 Then
            SoftKneePos2Val = &H1400000
        ElseIf ltmpValue = 6 Then
            SoftKneePos2Val = &H1800000
        ElseIf ltmpValue = 7 Then
            SoftKneePos2Val = &H1C00000
        ElseIf ltmpValue = 8 Then
            SoftKneePos2Val = &H2000000
        ElseIf ltmpValue = 9 Then
            SoftKneePos2Val = &H2400000
        ElseIf ltmpValue = 10 Then
            SoftKneePos2Val = &H2800000
        ElseIf ltmpValue = 11 Then
            SoftKneePos2Val = &H2C00000
        ElseIf ltmpValue = 12 Then
            SoftKneePos2Val = &H3000000
        ElseIf ltmpValue = 13 Then
            SoftKneePos2Val = &H3400000
        ElseIf ltmpValue = 14 Then
            SoftKneePos2Val = &H3800000
        ElseIf ltmpValue = 15 Then
            SoftKneePos2Val = &H3C00000
        ElseIf ltmpValue = 16 Then
            SoftKneePos2Val = &H4000000
        ElseIf ltmpValue = 17 Then
            SoftKneePos2Val = &H4400000
        ElseIf ltmpValue = 18 Then
            SoftKneePos2Val = &H4800000
        ElseIf ltmpValue = 19 Then
            SoftKneePos2Val = &H4C00000
        ElseIf ltmpValue = 20 Then
            SoftKneePos2Val = &H5000000
        ElseIf ltmpValue = 21 Then
            SoftKneePos2Val = &H5400000
        ElseIf ltmpValue = 22 Then
            SoftKneePos2Val = &H5800000
        ElseIf ltmpValue = 23 Then
            SoftKneePos2Val = &H5C00000
        ElseIf ltmpValue = 24 Then
            SoftKneePos2Val = &H6000000
        ElseIf ltmpValue = 25 Then
            SoftKneePos2Val = &H6400000
        ElseIf ltmpValue = 26 Then
            SoftKneePos2Val = &H6800000
        ElseIf ltmpValue = 27 Then
            SoftKneePos2Val = &H6C00000
        ElseIf ltmpValue = 28 Then
            SoftKneePos2Val = &H7000000
        ElseIf ltmpValue = 29 Then
            SoftKneePos2Val = &H7400000
        ElseIf ltmpValue = 30 Then
            SoftKneePos2Val = &H7800000
        ElseIf ltmpValue = 31 Then
            SoftKneePos2Val = &H7C00000
        ElseIf ltmpValue = 32 Then
            SoftKneePos2Val = &H8000000
        ElseIf ltmpValue = 33 Then
            SoftKneePos2Val = &H8400000
        ElseIf ltmpValue = 34 Then
            SoftKneePos2Val = &H8800000
        ElseIf ltmpValue = 35 Then
            SoftKneePos2Val = &H8C00000
        ElseIf ltmpValue = 36 Then
            SoftKneePos2Val = &H9000000
        ElseIf ltmpValue = 37 Then
            SoftKneePos2Val = &H9400000
        ElseIf ltmpValue = 38 Then
            SoftKneePos2Val = &H9800000
        ElseIf ltmpValue = 39 Then
            SoftKneePos2Val = &H9C00000
        ElseIf ltmpValue = 40 Then
            SoftKneePos2Val = &HA000000
        ElseIf ltmpValue = 41 Then
            SoftKneePos2Val = &HA400000
        ElseIf ltmpValue = 42 Then
            SoftKneePos2Val = &HA800000
        ElseIf ltmpValue = 43 Then
            SoftKneePos2Val = &HAC00000
        ElseIf ltmpValue = 44 Then
            SoftKneePos2Val = &HB000000
        ElseIf ltmpValue = 45 Then
            SoftKneePos2Val = &HB400000
        ElseIf ltmpValue = 46 Then
            SoftKneePos2Val = &HB800000
        ElseIf ltmpValue = 47 Then
            SoftKneePos2Val = &HBC00000
        ElseIf ltmpValue = 48 Then
            SoftKneePos2Val = &HC000000
        Else
            ' An out-of-range position returns &H1 without a warning. SoftKneeVal2Pos has no entry
            ' for that value and would read it back as position 1.
            SoftKneePos2Val = &H1
        End If
        ' The "##.#" format drops the leading zero and prints nothing for zero: position 1 gives
        ' ".5 dB", position 3 gives "1.5 dB", and position 0 would give only " dB", which the next
        ' lines replace with "0 dB".
        txtSoftKnee.Text = Format(ltmpValue / 2, "##.#") & " dB"
        If ltmpValue = 0 Then
            txtSoftKnee.Text = "0" & " dB"
        End If
    End Function

    ''' <summary>
    ''' Inverse of SoftKneePos2Val for the 49 values from 0 to &amp;HC000000, compared numerically
    ''' through the String parameter. It writes no text; GetInputCompressor8000 sets txtSoftKnee
    ''' from the returned position.
    ''' </summary>
    Private Function SoftKneeVal2Pos(ByVal ltmpValue As String) As Integer
        If ltmpValue = 0 Then
            SoftKneeVal2Pos = 0
        ElseIf ltmpValue = &H400000 Then
            SoftKneeVal2Pos = 1
        ElseIf ltmpValue = &H800000 Then
            SoftKneeVal2Pos = 2
        ElseIf ltmpValue = &HC00000 Then
            SoftKneeVal2Pos = 3
        ElseIf ltmpValue = &H1000000 Then
            SoftKneeVal2Pos = 4
        ElseIf ltmpValue = &H1400000 Then
            SoftKneeVal2Pos = 5
        ElseIf ltmpValue = &H1800000 Then
            SoftKneeVal2Pos = 6
        ElseIf ltmpValue = &H1C00000 Then
            SoftKneeVal2Pos = 7
        ElseIf ltmpValue = &H2000000 Then
            SoftKneeVal2Pos = 8
        ElseIf ltmpValue = &H2400000 Then
            SoftKneeVal2Pos = 9
        ElseIf ltmpValue = &H2800000 Then
            SoftKneeVal2Pos = 10
        ElseIf ltmpValue = &H2C00000 Then
            SoftKneeVal2Pos = 11
        ElseIf ltmpValue = &H3000000 Then
            SoftKneeVal2Pos = 12
        ElseIf ltmpValue = &H3400000 Then
            SoftKneeVal2Pos = 13
        ElseIf ltmpValue = &H3800000 Then
            SoftKneeVal2Pos = 14
        ElseIf ltmpValue = &H3C00000 Then
            SoftKneeVal2Pos = 15
        ElseIf ltmpValue = &H4000000 Then
            SoftKneeVal2Pos = 16
        ElseIf ltmpValue = &H4400000 Then
            SoftKneeVal2Pos = 17
        ElseIf ltmpValue = &H4800000 Then
            SoftKneeVal2Pos = 18
        ElseIf ltmpValue = &H4C00000 Then
            SoftKneeVal2Pos = 19
        ElseIf ltmpValue = &H5000000 Then
            SoftKneeVal2Pos = 20
        ElseIf ltmpValue = &H5400000 Then
            SoftKneeVal2Pos = 21
        ElseIf ltmpValue = &H5800000 Then
            SoftKneeVal2Pos = 22
        ElseIf ltmpValue = &H5C00000 Then
            SoftKneeVal2Pos = 23
        ElseIf ltmpValue = &H6000000 Then
            SoftKneeVal2Pos = 24
        ElseIf ltmpValue = &H6400000 Then
            SoftKneeVal2Pos = 25
        ElseIf ltmpValue = &H6800000 Then
            SoftKneeVal2Pos = 26
        ElseIf ltmpValue = &H6C00000 Then
            SoftKneeVal2Pos = 27
        ElseIf ltmpValue = &H7000000 Then
            SoftKneeVal2Pos = 28
        ElseIf ltmpValue = &H7400000 Then
            SoftKneeVal2Pos = 29
        ElseIf ltmpValue = &H7800000 Then
            SoftKneeVal2Pos = 30
        ElseIf ltmpValue = &H7C00000 Then
            SoftKneeVal2Pos = 31
        ElseIf ltmpValue = &H8000000 Then
            SoftKneeVal2Pos = 32
        ElseIf ltmpValue = &H8400000 Then
            SoftKneeVal2Pos = 33
        ElseIf ltmpValue = &H8800000 Then
            SoftKneeVal2Pos = 34
        ElseIf ltmpValue = &H8C00000 Then
            SoftKneeVal2Pos = 35
        ElseIf ltmpValue = &H9000000 Then
            SoftKneeVal2Pos = 36
        ElseIf ltmpValue = &H9400000 Then
            SoftKneeVal2Pos = 37
        ElseIf ltmpValue = &H9800000 Then
            SoftKneeVal2Pos = 38
        ElseIf ltmpValue = &H9C00000 Then
            SoftKneeVal2Pos = 39
        ElseIf ltmpValue = &HA000000 Then
            SoftKneeVal2Pos = 40
        ElseIf ltmpValue = &HA400000 Then
            SoftKneeVal2Pos = 41
        ElseIf ltmpValue = &HA800000 Then
            SoftKneeVal2Pos = 42
        ElseIf ltmpValue = &HAC00000 Then
            SoftKneeVal2Pos = 43
        ElseIf ltmpValue = &HB000000 Then
            SoftKneeVal2Pos = 44
        ElseIf ltmpValue = &HB400000 Then
            SoftKneeVal2Pos = 45
        ElseIf ltmpValue = &HB800000 Then
            SoftKneeVal2Pos = 46
        ElseIf ltmpValue = &HBC00000 Then
            SoftKneeVal2Pos = 47
        ElseIf ltmpValue = &HC000000 Then
            SoftKneeVal2Pos = 48
        Else
            ' An unknown value gives position 1 (0.5 dB), not 0, and no warning is shown.
            SoftKneeVal2Pos = 1
        End If
    End Function

    ''' <summary>
    ''' Scroll fires on user movement, not on Value assignment. While the form is active, this
    ''' handler refreshes the dB text and queues a write instead of sending one. booNetLimiterDirty
    ''' records the pending change, and enabling TimerNetIn lets the next tick send all four
    ''' settings together, so a fast drag produces at most one SET per tick, not one per scroll
    ''' event.
    ''' </summary>
    Private Sub TrkThreshold_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrkThreshold.Scroll
        If booInputLimiterActive = True Then
            Dim thePos As Long
            ' The returned value is discarded. The call is made only for its side effect of
            ' updating txtThreshHold; the value is computed again from the slider when the SET is
            ' built.
            thePos = ThresholdPos2Val(TrkThreshold.Value)
            booNetLimiterDirty = True
            TimerNetIn.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Queues a write the same way as the threshold handler. The text is built here with a leading
    ''' space; the device value is computed later by RatioPos2Val, which rewrites txtRatio without
    ''' that space.
    ''' </summary>
    Private Sub trkRatio_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkRatio.Scroll
        If booInputLimiterActive = True Then
            txtRatio.Text = " " & trkRatio.Value & ":1"
            booNetLimiterDirty = True
            TimerNetIn.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Queues a write the same way as the other sliders, using the same "##.#" format as
    ''' SoftKneePos2Val. Here position 0 shows " dB" until the next send, when SoftKneePos2Val
    ''' writes "0 dB".
    ''' </summary>
    Private Sub TrackBarSK_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarSK.Scroll
        If booInputLimiterActive = True Then
            txtSoftKnee.Text = Format(TrackBarSK.Value / 2, "##.#") & " dB"
            booNetLimiterDirty = True
            TimerNetIn.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends at most one SET per tick, and only when an edit is pending. The timer stays enabled
    ''' after sending, so later ticks return at once until a handler sets booNetLimiterDirty again.
    ''' In this form, only the error branch in SetInputCompressor8000 disables TimerNetIn. The wait
    ''' cursor stays up for the whole SNMP exchange.
    ''' </summary>
    Private Sub TimerNetIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNetIn.Tick
        If booInputLimiterActive AndAlso booNetLimiterDirty Then
            Me.Cursor = Cursors.WaitCursor
            ' Errors inside are caught there, so the cursor reset and flag updates below still run
            ' after a failed send.
            SetInputCompressor8000()
            Me.Cursor = Cursors.Default
            booNetLimiterDirty = False
            ' Raised after every attempt, whether or not the SET succeeded, because
            ' SetInputCompressor8000 reports no result; this form never reads it.
            booDSPDirty = True
        End If
    End Sub


    ''' <summary>
    ''' Reloads the controls for the newly chosen channel; this is not gated by
    ''' booInputLimiterActive. An edit still pending when the channel changes is not sent to the old
    ''' channel. The next tick builds its SET from the combo text and sliders at that moment, and
    ''' after a successful read these already hold the new channel's values.
    ''' </summary>
    Private Sub cmbInputLimiterCh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputLimiterCh.SelectedIndexChanged

        GetInputCompressor8000()
    End Sub

    ''' <summary>
    ''' Queues a write whenever Checked changes while the form is active. That includes changes made
    ''' by GetInputCompressor8000 when it loads a different bypass state, because a user click and a
    ''' programmatic load raise the same event.
    ''' </summary>
    Private Sub chkByPass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkByPass.CheckedChanged
        If booInputLimiterActive Then
            booNetLimiterDirty = True
            TimerNetIn.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick polls the meter once through GetCompMeter. Button2_Click stops the timer for good;
    ''' GetCompMeter's Catch pauses it only while its message box is open.
    ''' </summary>
    Private Sub TimerInCompMeter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerInCompMeter.Tick
        GetCompMeter()
    End Sub
End Class
