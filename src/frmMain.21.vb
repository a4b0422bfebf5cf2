' Sends sound-masking level changes over SNMP to each device whose address is listed in
' ListBox_IP. It picks the variable OIDs from the variant string that GetDeviceType returns for
' that address. AutoAdjustZoneMasking reads each device's current levels with one GET, shifts
' those above fixed thresholds through ReturnLevelAjustment or ReturnInputLevelAdjustment, and
' writes every value back with one SET to the same OIDs in the same order. ZoneMute writes fixed
' values to six OIDs on "DS8000 v3" devices only and, on success, updates booMuted and the
' TimerSchedules timer. Both walk the list by changing ListBox_IP.SelectedIndex, so the selection
' ends on the last entry, and both send through ManagerSlave objects built on the form's Manager1.
Imports System.Timers
Imports Dart.Snmp
Imports System.Threading
Imports System.Net.Sockets
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "DS8000 Auto Adjust"
    ''' <summary>
    ''' Makes one pass over every listed device, reading, adjusting and writing back each one. A
    ''' device is written only if its variant is known and its read succeeded. Errors are reported
    ''' per device in message boxes, and a closing summary appears once at the end unless
    ''' booInitiatedByRemote is set.
    ''' </summary>
    Private Sub AutoAdjustZoneMasking(ByVal dBChange As Single)
        Const intZero As Integer = 0
        ' The 1-based position of the current binding in the GET response. The Select Case blocks
        ' use it to choose which level variable receives the value, so the response must come back
        ' in request order.
        Dim intVarBind As Integer
        Dim p As Integer
        ' These hold the new levels to write, as Integer because SimpleType.Integer takes them.
        ' They are declared once for the whole method, so a slot that a variant does not fill
        ' keeps whatever an earlier device left in it; only the slots that variant's SET sends
        ' matter.
        Dim intLeft1 As Integer
        Dim intRight1 As Integer
        Dim intLeft2 As Integer
        Dim intRight2 As Integer
        Dim intLeft3 As Integer
        Dim intRight3 As Integer
        Dim intLeft4 As Integer
        Dim intRight4 As Integer
        Dim intLeftIn As Integer
        Dim intRightIn As Integer
        'controls message
        Dim strDeviceIP As String
        Dim strDeviceVariant As String

        Dim SnmpSlave As ManagerSlave
        Dim objGetMessage As GetMessage
        Dim objSetMessage As SetMessage
        Dim objResponseMessage As ResponseMessage
        Dim vb As Variable
        Dim deviceValue As String

        ' Set once any level is adjusted or any write succeeds, and never cleared inside the loop,
        ' so a single device is enough to trigger the summary message.
        Dim booChange As Boolean
        ' These hold the raw readings from the GET. The In pair holds the values compared against
        ' the larger input threshold.
        Dim lngLeft1 As Long
        Dim lngRight1 As Long
        Dim lngLeft2 As Long
        Dim lngRight2 As Long
        Dim lngLeft3 As Long
        Dim lngRight3 As Long
        Dim lngLeft4 As Long
        Dim lngRight4 As Long
        Dim lngLeft1In As Long
        Dim lngRightIn As Long


        ' An empty list skips the loop entirely; the cursor reset still runs and no summary
        ' appears, since booChange stays False.
        For p = intZero To Me.ListBox_IP.Items.Count - 1
            ' Selecting the row is how the address is fetched, because ListBox_IP.Text returns the
            ' selected item's text.
            Me.ListBox_IP.SelectedIndex = p
            strDeviceIP = Me.ListBox_IP.Text
            ' The returned string is compared exactly against "DS8000 v1" through "DS8000 v4";
            ' anything else is rejected below.
            strDeviceVariant = GetDeviceType(strDeviceIP)
            '=======query SNMP agent to obtain current sensitivity settings
            SnmpSlave = New ManagerSlave(Manager1)
            ' A fresh GET is built per device so that bindings from a previous device never carry
            ' over.
            objGetMessage = New GetMessage

            ' The order of these Add calls fixes the order of values in the response, which the
            ' Select Case below maps to variables. The SET further down repeats the same OIDs in
            ' the same order, so adding, removing or reordering an OID here needs the same change
            ' in both other places.
            If strDeviceVariant = "DS8000 v1" Then
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.6"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.4"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.2"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.573"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.574"))
            ElseIf strDeviceVariant = "DS8000 v2" Then
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.2"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.299"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.300"))
            ElseIf strDeviceVariant = "DS8000 v3" Then
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.6"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.4"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.2"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.576"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.577"))
            ElseIf strDeviceVariant = "DS8000 v4" Then
                ' Only v4 has eight bindings, mapped to four left/right level pairs with no input
                ' pair.
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50"))
                objGetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36"))
            Else
                ' An unknown variant skips this device. Devices after this one are still processed,
                ' and the cursor reset and summary at the end still run.
                MsgBox("error in AutoAdjustZone module.", MsgBoxStyle.Critical, "SoldevanPro")
                Continue For
            End If

            ' The reply is checked through ErrorStatus; only a value of 0 lets the bindings be
            ' read into the variables.
            objResponseMessage = SnmpSlave.GetResponse(objGetMessage, strDeviceIP)

            intVarBind = 1
            If objResponseMessage.ErrorStatus = 0 Then
                For Each vb In objResponseMessage.Variables
                    ' The value passes through text and is then converted implicitly to Long on
                    ' assignment, so a reading that is not numeric raises an exception here.
                    deviceValue = vb.Value.ToString
                    'update variables in select case
                    If strDeviceVariant = "DS8000 v4" Then
                        ' For example, the fifth binding (OID ending .4) lands in lngLeft3 and the
                        ' seventh (.50) lands in lngLeft4. Any binding past the eighth matches no
                        ' Case and is dropped.
                        Select Case intVarBind
                            Case 1
                                lngLeft1 = deviceValue
                            Case 2
                                lngRight1 = deviceValue
                            Case 3
                                lngLeft2 = deviceValue
                            Case 4
                                lngRight2 = deviceValue
                            Case 5
                                lngLeft3 = deviceValue
                            Case 6
                                lngRight3 = deviceValue
                            Case 7
                                lngLeft4 = deviceValue
                            Case 8
                                lngRight4 = deviceValue
                        End Select
                    ElseIf strDeviceVariant = "DS8000 v2" Then
                        ' In v2's four bindings, the third and fourth are the input pair, not a
                        ' second level pair.
                        Select Case intVarBind
                            Case 1
                                lngLeft1 = deviceValue
                            Case 2
                                lngRight1 = deviceValue
                            Case 3
                                lngLeft1In = deviceValue
                            Case 4
                                lngRightIn = deviceValue
                        End Select
                    Else
                        ' Covers v1 and v3, which both request six OIDs: two level pairs followed
                        ' by the input pair.
                        Select Case intVarBind
                            Case 1
                                lngLeft1 = deviceValue
                            Case 2
                                lngRight1 = deviceValue
                            Case 3
                                lngLeft2 = deviceValue
                            Case 4
                                lngRight2 = deviceValue
                            Case 5
                                lngLeft1In = deviceValue
                            Case 6
                                lngRightIn = deviceValue
                        End Select
                    End If
                    intVarBind = intVarBind + 1
                Next
            Else
                ' A read error skips this device. The adjust and write steps below do not
                ' run for it.
                MsgBox("an error was encountered reading device: " & strDeviceIP, MsgBoxStyle.Critical, "Privacy Manager")
                Continue For
            End If

            'adjust current sensitivities according to dBChange and selected zone
            Me.lbldBChange.Text = dBChange
            ' dBChange is first written to lbldBChange, and every adjustment call below takes it
            ' back from that label's text, so the label shows the value applied.
            If strDeviceVariant = "DS8000 v2" Then
                ' Only levels above 94 are adjusted: a reading of 95 goes through
                ' ReturnLevelAjustment, while 94 or lower is written back unchanged. booChange
                ' becomes True even if the adjusted value equals the old one.
                If lngLeft1 > 94 Then
                    intLeft1 = ReturnLevelAjustment(lngLeft1, lbldBChange.Text)
                    booChange = True
                Else
                    ' The Long narrows to Integer here, and a reading outside the Integer range
                    ' raises OverflowException.
                    intLeft1 = lngLeft1
                End If

                If lngRight1 > 94 Then
                    intRight1 = ReturnLevelAjustment(lngRight1, lbldBChange.Text)
                    booChange = True
                Else
                    intRight1 = lngRight1
                End If

                ' Input values use an inclusive threshold: exactly 42442866 is adjusted, while
                ' 42442865 passes through unchanged.
                If lngLeft1In >= 42442866 Then
                    intLeftIn = ReturnInputLevelAdjustment(lngLeft1In, lbldBChange.Text)
                    booChange = True
                Else
                    intLeftIn = lngLeft1In
                End If

                If lngRightIn >= 42442866 Then
                    intRightIn = ReturnInputLevelAdjustment(lngRightIn, lbldBChange.Text)
                    booChange = True
                Else
                    intRightIn = lngRightIn
                End If
            ElseIf strDeviceVariant = "DS8000 v4" Then
                ' v4 has no input pair, so only the eight level values are checked, each against
                ' the same threshold of 94.
                If lngLeft1 > 94 Then
                    intLeft1 = ReturnLevelAjustment(lngLeft1, lbldBChange.Text)
                    booChange = True
                Else
                    intLeft1 = lngLeft1
                End If

                If lngRight1 > 94 Then
                    intRight1 = ReturnLevelAjustment(lngRight1, lbldBChange.Text)
                    booChange = True
                Else
                    intRight1 = lngRight1
                End If

                If lngLeft2 > 94 Then
                    intLeft2 = ReturnLevelAjustment(lngLeft2, lbldBChange.Text)
                    booChange = True
                Else
                    intLeft2 = lngLeft2
                End If

                If lngRight2 > 94 Then
                    intRight2 = ReturnLevelAjustment(lngRight2, lbldBChange.Text)
                    booChange = True
                Else
                    intRight2 = lngRight2
                End If

                If lngLeft3 > 94 Then
                    intLeft3 = ReturnLevelAjustment(lngLeft3, lbldBChange.Text)
                    booChange = True
                Else
                    intLeft3 = lngLeft3
                End If

                If lngRight3 > 94 Then
                    intRight3 = ReturnLevelAjustment(lngRight3, lbldBChange.Text)
                    booChange = True
                Else
                    intRight3 = lngRight3
                End If

                If lngLeft4 > 94 Then
                    intLeft4 = ReturnLevelAjustment(lngLeft4, lbldBChange.Text)
                    booChange = True
                Else
                    intLeft4 = lngLeft4
                End If

                If lngRight4 > 94 Then
                    intRight4 = ReturnLevelAjustment(lngRight4, lbldBChange.Text)
                    booChange = True
                Else
                    intRight4 = lngRight4
                End If
            Else 'ds8000 v1 or v3
                ' Applies the same rules as v2 to the first pair and the input pair, plus a second
                ' level pair.
                If lngLeft1 > 94 Then
                    intLeft1 = ReturnLevelAjustment(lngLeft1, lbldBChange.Text)
                    booChange = True
                Else
                    intLeft1 = lngLeft1
                End If

                If lngRight1 > 94 Then
                    intRight1 = ReturnLevelAjustment(lngRight1, lbldBChange.Text)
                    booChange = True
                Else
                    intRight1 = lngRight1
                End If

                If lngLeft2 > 94 Then
                    intLeft2 = ReturnLevelAjustment(lngLeft2, lbldBChange.Text)
                    booChange = True
                Else
                    intLeft2 = lngLeft2
                End If

                If lngRight2 > 94 Then
                    intRight2 = ReturnLevelAjustment(lngRight2, lbldBChange.Text)
                    booChange = True
                Else
                    intRight2 = lngRight2
                End If

                If lngLeft1In >= 42442866 Then
                    intLeftIn = ReturnInputLevelAdjustment(lngLeft1In, lbldBChange.Text)
                    booChange = True
                Else
                    intLeftIn = lngLeft1In
                End If

                If lngRightIn >= 42442866 Then
                    intRightIn = ReturnInputLevelAdjustment(lngRightIn, lbldBChange.Text)
                    booChange = True
                Else
                    intRightIn = lngRightIn
                End If
            End If


            'update SNMP device with new sensitivity settings
            SnmpSlave = New ManagerSlave(Manager1)
            'cast set message
            objSetMessage = New SetMessage

            'set current working group
            objSetMessage.Community = "Private"

            'zone sensitivity variable binding
            If strDeviceVariant = "DS8000 v1" Then
                ' The SET is built even if no value changed, so every readable known-variant
                ' device is written on each pass. Each OID's bound value must come from the
                ' variable the GET mapped that OID to.
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416", New SimpleType.Integer(intLeft1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.6", New SimpleType.Integer(intRight1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.4", New SimpleType.Integer(intLeft2)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.2", New SimpleType.Integer(intRight2)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.573", New SimpleType.Integer(intLeftIn)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.574", New SimpleType.Integer(intRightIn)))
            ElseIf strDeviceVariant = "DS8000 v2" Then
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142", New SimpleType.Integer(intLeft1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.2", New SimpleType.Integer(intRight1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.299", New SimpleType.Integer(intLeftIn)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.300", New SimpleType.Integer(intRightIn)))
            ElseIf strDeviceVariant = "DS8000 v3" Then
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413", New SimpleType.Integer(intLeft1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.6", New SimpleType.Integer(intRight1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.4", New SimpleType.Integer(intLeft2)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.2", New SimpleType.Integer(intRight2)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.576", New SimpleType.Integer(intLeftIn)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.577", New SimpleType.Integer(intRightIn)))
            ElseIf strDeviceVariant = "DS8000 v4" Then
                ' Uses the same eight OIDs in the same order as the v4 GET, so each pair goes back
                ' where it was read from.
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576", New SimpleType.Integer(intLeft1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6", New SimpleType.Integer(intRight1)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974", New SimpleType.Integer(intLeft2)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52", New SimpleType.Integer(intRight2)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4", New SimpleType.Integer(intLeft3)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2", New SimpleType.Integer(intRight3)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50", New SimpleType.Integer(intLeft4)))
                objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36", New SimpleType.Integer(intRight4)))
            End If

            ' Sent to the same address. The SET reply reuses objResponseMessage, replacing the GET
            ' result.
            objResponseMessage = SnmpSlave.GetResponse(objSetMessage, strDeviceIP)

            If objResponseMessage.ErrorStatus = 0 Then
                booChange = True
                ' SetDirty is called only after the agent reports success, with the device address
                ' as its argument.
                SetDirty(strDeviceIP)
            Else
                MsgBox("an error was encountered updating device: " & strDeviceIP, MsgBoxStyle.Critical, "Privacy Manager")
            End If
        Next
        ' Runs once after all devices, including skipped ones, so the form repaints and the cursor
        ' resets whatever happened in the loop.
        Me.Refresh()
        Me.Cursor = Cursors.Default

        If booChange = True Then
            ' Remote-initiated runs skip the summary box, but the per-device error boxes above
            ' still appear either way. The text reports dBChange as given, not the values actually
            ' written.
            If booInitiatedByRemote = False Then
                MsgBox("all soundmasking levels in " & Me.cmbZoneAdj.Text & " have been adjusted by " & dBChange & " decibels.", MsgBoxStyle.OkOnly, "Privacy Manager")
            End If
        End If

    End Sub
#End Region

#Region "Zone for DS3"
    ''' <summary>
    ''' Mutes or restores the zone on "DS8000 v3" devices: a dbchange of -100 writes 0 to six OIDs,
    ''' and a dbchange of 0 writes 536870912 to the same six. Devices of any other variant are
    ''' passed over silently. Any other dbchange value still sends a SET with no bindings and leaves
    ''' booMuted and the timer untouched.
    ''' </summary>
    Private Sub ZoneMute(ByVal dbchange As Single)
        Const intZero As Integer = 0
        Dim p As Integer

        'controls message
        Dim strDeviceIP As String
        Dim strDeviceVariant As String

        Dim SnmpSlave As ManagerSlave
        Dim objSetMessage As SetMessage
        Dim objResponseMessage As ResponseMessage

        'update SNMP device with new sensitivity settings
        For p = intZero To Me.ListBox_IP.Items.Count - 1
            ' As in AutoAdjustZoneMasking, the selection drives the address read, so the last row
            ' stays selected.
            Me.ListBox_IP.SelectedIndex = p
            strDeviceIP = Me.ListBox_IP.Text
            strDeviceVariant = GetDeviceType(strDeviceIP)

            ' A new ManagerSlave and SetMessage are made per device so that bindings meant for one
            ' device are never sent to another.
            SnmpSlave = New ManagerSlave(Manager1)
            'cast set message
            objSetMessage = New SetMessage
            'set current working group
            objSetMessage.Community = "Private"

            'zone sensitivity variable binding
            If strDeviceVariant = "DS8000 v3" Then
                ' This is an exact Single comparison. -100 and 0 are exactly representable, so
                ' only those exact values select a branch.
                If dbchange = -100 Then
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886", New SimpleType.Integer(0)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.887", New SimpleType.Integer(0)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.551", New SimpleType.Integer(0)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.552", New SimpleType.Integer(0)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.553", New SimpleType.Integer(0)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.554", New SimpleType.Integer(0)))
                ElseIf dbchange = 0 Then
                    ' Targets the same six OIDs in the same order as the mute branch, so the
                    ' restore writes exactly the OIDs that mute sets to 0.
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.886", New SimpleType.Integer(536870912)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.887", New SimpleType.Integer(536870912)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.551", New SimpleType.Integer(536870912)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.552", New SimpleType.Integer(536870912)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.553", New SimpleType.Integer(536870912)))
                    objSetMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.554", New SimpleType.Integer(536870912)))
                End If
                ' Only v3 devices reach the send, since it sits inside the variant check.
                objResponseMessage = SnmpSlave.GetResponse(objSetMessage, strDeviceIP)
                ' booMuted is a single form field set per device, so with several v3 devices the
                ' last successful write decides its value.
                If objResponseMessage.ErrorStatus = 0 Then
                    ' booMuted follows the action that the branch above wrote.
                    If dbchange = -100 Then
                        booMuted = True
                        ' In timer mode, a successful mute stops TimerSchedules and replaces the time
                        ' display with "MUTE ON".
                        If booTimerMode = True Then
                            Me.TimerSchedules.Enabled = False
                            Me.txtTime.Text = "MUTE ON"
                        End If
                    ElseIf dbchange = 0 Then
                        booMuted = False
                        If booTimerMode = True Then
                            ' Unmute re-enables TimerSchedules but leaves txtTime unchanged here.
                            Me.TimerSchedules.Enabled = True
                        End If
                    End If
                Else
                    ' A failed write leaves booMuted and the timer as they were, and the loop
                    ' moves on to the next device.
                    MsgBox("Error in zone mute " & strDeviceIP & " " & objResponseMessage.ErrorStatus.ToString())
                End If
            End If
        Next
    End Sub
#End Region

End Class
