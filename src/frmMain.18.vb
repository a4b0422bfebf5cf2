' Polls one networked device over SNMP and copies its readings into the shared holdEqValues array,
' picking the object identifiers by the device mode string passed in. MaskingValuesToArray runs
' one branch per mode. Each branch builds two to eight GetMessage requests, sends each through a
' new ManagerSlave built on Manager1, and on a NoError response writes every returned value,
' parsed with Val, into a fixed window of holdEqValues. The DS3002, DS3008 and DS8000 v1 and v3
' modes fill four 30-slot windows (1–120), DS8000 v2 fills only 1–60, and DS8000 v4 fills eight
' 27-slot windows (1–216). A value's slot depends only on the order its variable was added, so
' inserting, dropping or reordering an Add shifts every later slot in that window.
Imports GalmeVan.Module1
Imports GalmeVan.PersistenceFunctions
Imports Dart.Snmp
Imports System.Net.Sockets

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Reads the device at tmpIP and fills holdEqValues in place; it returns nothing and reports
    ''' problems only through message boxes. tmpDeviceMode is tested with = against fixed strings.
    ''' Any value that matches none of them falls through every branch, sends no request, shows no
    ''' message and leaves holdEqValues as it was. Slot 0 is never written. The highest slot written
    ''' is 120 for the 30-slot modes, 60 for DS8000 v2 and 216 for DS8000 v4, so holdEqValues must
    ''' reach that index. A shorter array raises an index error that the Catch reports, after the
    ''' earlier slots have already been overwritten.
    ''' </summary>
    Private Sub MaskingValuesToArray(ByVal tmpIP As String, ByVal tmpDeviceMode As String)
        ' One Try covers every request in every branch, so the first exception ends the whole
        ' method. That exception may be an index past the end of holdEqValues or a failure thrown
        ' out of GetResponse. Windows already filled keep their new values, and later windows keep
        ' the values from an earlier call.
        Try

            ' Running slot index shared by all requests in a branch. Each request resets it to its
            ' own window start before copying, so a short or failed response in one request never
            ' shifts the slots of the next.
            Dim i As Integer

            ' Both v2 modes use the same identifiers, so one branch serves both. Its four requests
            ' of thirty variables each fill slots 1–30, 31–60, 61–90 and 91–120.
            If tmpDeviceMode = "DS3002 v2" Or tmpDeviceMode = "DS3008 v2" Then

                '--------------------------------------------------------------------------------------
                ' equipment
                '--------------------------------------------------------------------------------------

                Dim ML1 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Thirty variables under one prefix, differing only in the last arc, in the order
                ' that fixes slots 1–30. The order is .413, then twenty arcs .432 to .546 in steps
                ' of 6, then six arcs in the order 417, 420, 418, 421, 419, 422, then .426–.428.
                ' This 1 + 20 + 6 + 3 shape recurs in every 30-variable request in the method, so
                ' a value's slot follows from its place in that shape.
                Dim msgGet1 As New Dart.Snmp.GetMessage
                ' the part before the port # is the enterprise (specific to the temperature controller)
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.413"))
                ' .413 took slot 1, so .432 lands in slot 2. Each step of 6 in the arc moves one
                ' slot, so .438 is slot 3 and .546 is slot 2 + (546 − 432) / 6 = 21.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.432"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.438"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.444"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.450"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.456"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.462"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.468"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.474"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.480"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.486"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.492"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.498"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.504"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.510"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.516"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.522"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.528"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.534"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.540"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.546"))
                ' These six are added in pairs three apart (417 with 420, 418 with 421, 419 with
                ' 422). Slots 22–27 therefore hold 417, 420, 418, 421, 419, 422 in that order, not
                ' in numeric order.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.417"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.420"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.418"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.421"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.419"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.422"))
                ' .426, .427 and .428 take slots 28, 29 and 30. This closes the window at exactly
                ' 30 variables, so the next request can start at slot 31.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.426"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.427"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.428"))
                ' The exchange is synchronous: the whole 30-variable message goes to tmpIP, and
                ' the returned ResponseMessage is examined on the next line. No later request is
                ' built until this one has answered or thrown.
                Dim r1 As ResponseMessage = ML1.GetResponse(msgGet1, tmpIP)
                ' Only a NoError response is copied. Any other status skips the whole window, so
                ' slots 1–30 keep their previous values instead of being half updated.
                If r1.ErrorStatus = ErrorStatus.NoError Then
                    ' Window start for the equipment request. Values are taken in the order the
                    ' response lists them, which is expected to match the order of the Add calls
                    ' above.
                    i = 1
                    ' The loop walks whatever variables the response holds. With the expected
                    ' thirty, i ends at 31, the first slot of the next window.
                    For Each v As Variable In r1.Variables
                        Dim test As String = v.Value.ToString
                        ' Val reads the leading number from the text form of the value and returns
                        ' a Double. "23.5" gives 23.5, "17 C" gives 17, and text that does not
                        ' start with a number gives 0. A non-numeric value is therefore stored as
                        ' 0 rather than raising an error.
                        holdEqValues(i) = Val(v.Value.ToString)
                        ' i moves one slot per returned variable. A response with fewer variables
                        ' than requested leaves the tail of the window stale, and a longer one
                        ' would run into the next window's first slots.
                        i = i + 1
                    Next
                Else
                    ' The box shows the Description of the Visual Basic Err object; nothing from
                    ' r1 is displayed. MsgBox is modal, so the next request is sent only after the
                    ' box is closed.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR totalizers
                '--------------------------------------------------------------------------------------

                Dim ML2 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Second window, slots 31–60. The order is .6 first, then .295 to .409 in steps of
                ' 6 (slots 32–51), then the interleaved six 280, 283, 281, 284, 282, 285 (slots
                ' 52–57), then .289–.291 (slots 58–60).
                Dim msgGet2 As New Dart.Snmp.GetMessage
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.6"))
                ' For an arc n in this run, the slot is 32 + (n − 295) / 6. For example, .349 is
                ' 32 + 9 = 41 and .409 is 32 + 19 = 51.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.295"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.301"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.307"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.313"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.319"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.325"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.331"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.337"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.343"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.349"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.355"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.361"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.367"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.373"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.379"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.385"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.391"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.397"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.403"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.409"))

                ' Same three-apart pairing as the equipment request: slot 52 is .280, 53 is .283,
                ' 54 is .281, 55 is .284, 56 is .282 and 57 is .285.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.280"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.283"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.281"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.284"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.282"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.285"))

                ' The last three fill slots 58, 59 and 60. Adding or removing any variable above
                ' moves these and every later slot in this window.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.289"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.290"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.291"))

                ' A new ManagerSlave on the same Manager1 carries this second message. The
                ' equipment slots are already written by the time it is sent.
                Dim r2 As ResponseMessage = ML2.GetResponse(msgGet2, tmpIP)
                ' A failed status here leaves slots 31–60 untouched, but the settings and heater
                ' requests below still run.
                If r2.ErrorStatus = ErrorStatus.NoError Then
                    ' 31 = 30 + 1, the slot right after the equipment window.
                    i = 31
                    For Each v As Variable In r2.Variables
                        Dim test As String = v.Value.ToString
                        ' Each slot is overwritten, never added to, so after a successful response
                        ' it reflects only this poll.
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    ' Reached only when a response arrives with an error status. An exception
                    ' thrown by GetResponse goes straight to the Catch and skips this box and
                    ' every later request.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '--------------------------------------------------------------------------------------
                ' LR settings
                '--------------------------------------------------------------------------------------

                Dim ML6 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Third window, slots 61–90. .4 takes slot 61, and the eighteen LR set arcs
                ' .160–.262 take slots 62–79. The two LR status arcs .268 and .274 carry the same
                ' step of 6 on into slots 80–81, so .160–.274 forms one twenty-slot run like those
                ' in the other requests.
                Dim msgGet6 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.4"))
                ' LR set
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.160"))
                ' Slot = 62 + (n − 160) / 6, so .166 is slot 63 and .262 is slot 79.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.166"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.172"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.178"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.184"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.190"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.196"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.202"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.208"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.214"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.220"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.226"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.232"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.238"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.244"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.250"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.256"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.262"))

                'LR status 
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.268"))
                ' .274 is the last arc of the stride-6 run and lands in slot 81.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.274"))

                ' readback masters
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.145"))
                ' .148 is added right after .145, so slot 82 holds .145, slot 83 .148, slot 84
                ' .146, slot 85 .149, slot 86 .147 and slot 87 .150.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.148"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.146"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.149"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.147"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.150"))

                ' .154, .155 and .156 end the window in slots 88, 89 and 90.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.154"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.155"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.156"))

                ' An exception here ends the method through the Catch. Slots 1–60 then hold values
                ' from this poll, and 61–120 hold values from an earlier one.
                Dim r6 As ResponseMessage = ML6.GetResponse(msgGet6, tmpIP)
                If r6.ErrorStatus = ErrorStatus.NoError Then
                    ' 61 = 2 × 30 + 1.
                    i = 61
                    For Each v As Variable In r6.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    ' As with the earlier requests, a failed status costs only this window; the
                    ' heater request still runs.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' heater settings
                '--------------------------------------------------------------------------------------

                Dim ML7 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Fourth window, slots 91–120. The order is .2 first, the twenty heater set arcs
                ' .25–.139 in steps of 6 (slots 92–111), the heater masters paired 10/13, 11/14,
                ' 12/15 (slots 112–117), and .19–.21 (slots 118–120).
                Dim msgGet7 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.2"))
                'heater set 
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.25"))
                ' Slot = 92 + (n − 25) / 6, so .31 is slot 93 and .139 is slot 111.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.31"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.37"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.43"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.49"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.55"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.61"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.67"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.73"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.79"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.85"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.91"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.97"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.103"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.109"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.115"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.121"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.127"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.133"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.139"))

                'heater masters
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.10"))
                ' .13 is added between .10 and .11, so slot 112 holds .10, slot 113 .13 and slot
                ' 114 .11. Keep this order if the list is edited, or slots 113–117 change meaning.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.13"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.11"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.14"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.12"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.15"))

                ' .19, .20 and .21 fill slots 118–120, the highest slots any 30-slot mode writes.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.19"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.20"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.21"))

                ' Last exchange in this branch; after it, control leaves the If and reaches End
                ' Try.
                Dim r7 As ResponseMessage = ML7.GetResponse(msgGet7, tmpIP)
                If r7.ErrorStatus = ErrorStatus.NoError Then
                    ' 91 = 3 × 30 + 1.
                    i = 91
                    For Each v As Variable In r7.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    ' A failure here leaves slots 91–120 stale, while slots 1–90 may already hold
                    ' this poll's values.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '-------------------------------------------------------------------------------------------------------'
                '-------------------------------------------------------------------------------------------------------'

            ElseIf tmpDeviceMode = "DS3002 v1" Or tmpDeviceMode = "DS3008 v1" Then


                '--------------------------------------------------------------------------------------
                ' equipment
                '--------------------------------------------------------------------------------------

                Dim ML1 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Equipment for v1, same 1 + 20 + 6 + 3 order as v2: .413 in slot 1, .432–.546 in
                ' slots 2–21, the 417–422 pairs in slots 22–27 and .426–.428 in slots 28–30.
                Dim msgGet1 As New Dart.Snmp.GetMessage
                ' the part before the port # is the enterprise (specific to the temperature controller)
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.413"))
                ' Slot = 2 + (n − 432) / 6. For example, .480 is 2 + 8 = slot 10.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.432"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.438"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.444"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.450"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.456"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.462"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.468"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.474"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.480"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.486"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.492"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.498"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.504"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.510"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.516"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.522"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.528"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.534"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.540"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.546"))
                ' Added pairwise three apart, so slots 22–27 read 417, 420, 418, 421, 419, 422.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.417"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.420"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.418"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.421"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.419"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.422"))
                ' .426 is slot 28; .427 and .428 follow in 29 and 30.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.426"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.427"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.428"))
                ' A ManagerSlave is created for each request, and the call blocks until the answer
                ' or an exception.
                Dim r1 As ResponseMessage = ML1.GetResponse(msgGet1, tmpIP)
                ' A non-NoError status writes nothing to slots 1–30 for this call.
                If r1.ErrorStatus = ErrorStatus.NoError Then
                    i = 1
                    For Each v As Variable In r1.Variables
                        Dim test As String = v.Value.ToString
                        ' Val always treats a period as the decimal separator, whatever the
                        ' regional settings, so "1.5" gives 1.5 on every machine.
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    ' After this box, the totalizer request is still sent.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR totalizers
                '--------------------------------------------------------------------------------------

                Dim ML2 As New Dart.Snmp.ManagerSlave(Manager1)
                ' v1 totalizers, same arcs and order as v2: .6 in slot 31, .295–.409 step 6 in
                ' 32–51, the 280–285 pairs in 52–57, then .289–.291 in 58–60.
                Dim msgGet2 As New Dart.Snmp.GetMessage
                ' .6 is the first variable, so it lands in slot 31, the window start.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.6"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.295"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.301"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.307"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.313"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.319"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.325"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.331"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.337"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.343"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.349"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.355"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.361"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.367"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.373"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.379"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.385"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.391"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.397"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.403"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.409"))

                ' Slot 52 gets .280, then 53 .283, 54 .281, 55 .284, 56 .282 and 57 .285.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.280"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.283"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.281"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.284"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.282"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.285"))

                ' .289–.291 take slots 58–60, closing the second window.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.289"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.290"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.291"))

                ' Second exchange in this branch; its results reach slots 31–60 only on NoError.
                Dim r2 As ResponseMessage = ML2.GetResponse(msgGet2, tmpIP)
                If r2.ErrorStatus = ErrorStatus.NoError Then
                    ' 31 follows the thirty equipment slots.
                    i = 31
                    For Each v As Variable In r2.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR settings
                '--------------------------------------------------------------------------------------

                Dim ML6 As New Dart.Snmp.ManagerSlave(Manager1)
                ' v1 LR settings: .4 in slot 61, .160–.274 in steps of 6 across the LR set and LR
                ' status groups (slots 62–81), readback masters paired 145/148, 146/149, 147/150
                ' (slots 82–87), and .154–.156 (slots 88–90).
                Dim msgGet6 As New Dart.Snmp.GetMessage

                ' start of settings continues from before
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.4"))
                ' LR set
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.160"))
                ' .160 is slot 62, so this .166 is slot 63.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.166"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.172"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.178"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.184"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.190"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.196"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.202"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.208"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.214"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.220"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.226"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.232"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.238"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.244"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.250"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.256"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.262"))

                ' LR status 
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.268"))
                ' .268 and .274 continue the stride-6 run, so they land in slots 80 and 81.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.274"))

                ' readback masters
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.145"))
                ' Slot 83 holds .148 and slot 84 holds .146, because of the paired add order.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.148"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.146"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.149"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.147"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.150"))

                ' .154 is slot 88; .155 and .156 follow in 89 and 90.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.154"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.155"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.156"))

                ' An exception here stops the method before the heater request is sent.
                Dim r6 As ResponseMessage = ML6.GetResponse(msgGet6, tmpIP)
                If r6.ErrorStatus = ErrorStatus.NoError Then
                    ' 61 = 2 × 30 + 1, as in v2.
                    i = 61
                    For Each v As Variable In r6.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' heater settings
                '--------------------------------------------------------------------------------------

                Dim ML7 As New Dart.Snmp.ManagerSlave(Manager1)
                ' v1 heater settings mirror v2: .2, then .25–.139 step 6, the masters paired
                ' 10/13, 11/14, 12/15, and .19–.21, into slots 91–120.
                Dim msgGet7 As New Dart.Snmp.GetMessage

                ' start of settings continues from before
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.2"))
                'heater set 
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.25"))
                ' Slot = 92 + (n − 25) / 6; .31 is slot 93 and .85 is slot 102.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.31"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.37"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.43"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.49"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.55"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.61"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.67"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.73"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.79"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.85"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.91"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.97"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.103"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.109"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.115"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.121"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.127"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.133"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.139"))

                'heater masters
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.10"))
                ' .13 is added second in the masters group, so slot 113 holds .13, not .11.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.13"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.11"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.14"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.12"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.15"))

                ' .19–.21 fill slots 118–120.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.19"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.20"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.21"))


                ' Fourth and last request of the v1 branch.
                Dim r7 As ResponseMessage = ML7.GetResponse(msgGet7, tmpIP)
                If r7.ErrorStatus = ErrorStatus.NoError Then
                    ' 91 = 3 × 30 + 1.
                    i = 91
                    For Each v As Variable In r7.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '-------------------------------------------------------------------------------------------------------'
                '-------------------------------------------------------------------------------------------------------'

            ElseIf tmpDeviceMode = "DS8000 v1" Then


                '--------------------------------------------------------------------------------------
                ' equipment
                '--------------------------------------------------------------------------------------

                Dim ML1 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Equipment for DS8000 v1: .416, then .435–.549 in steps of 6, then the pairs
                ' 420/423, 421/424, 422/425, then .429–.431. Every arc is 3 above its counterpart
                ' in the DS3002/DS3008 equipment list (413 → 416, 432 → 435, 417 → 420, 426 →
                ' 429), while the slots stay the same.
                Dim msgGet1 As New Dart.Snmp.GetMessage
                ' the part before the port # is the enterprise (specific to the temperature controller)
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416"))
                ' Slot = 2 + (n − 435) / 6, so .441 is slot 3 and .549 is slot 21.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.435"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.441"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.447"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.453"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.459"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.465"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.471"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.477"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.483"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.489"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.495"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.501"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.507"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.513"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.519"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.525"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.531"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.537"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.543"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.549"))
                ' The three-apart order 420, 423, 421, 424, 422, 425 occupies slots 22–27.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.420"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.423"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.421"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.424"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.422"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.425"))
                ' .429, .430, .431 take slots 28–30.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.429"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.430"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.431"))
                ' Synchronous request to tmpIP; the status is checked before any slot is touched.
                Dim r1 As ResponseMessage = ML1.GetResponse(msgGet1, tmpIP)
                If r1.ErrorStatus = ErrorStatus.NoError Then
                    ' Window start 1, as in every branch.
                    i = 1
                    For Each v As Variable In r1.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR totalizers
                '--------------------------------------------------------------------------------------

                Dim ML2 As New Dart.Snmp.ManagerSlave(Manager1)
                ' DS8000 v1 totalizers into slots 31–60: .6, then .298–.412 in steps of 6 (again 3
                ' above the DS3002 arcs), then pairs 154/157, 155/158, 156/159, then .292–.294.
                Dim msgGet2 As New Dart.Snmp.GetMessage
                ' .6 takes slot 31, the same arc as the DS3002/DS3008 totalizers.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.6"))
                ' Slot = 32 + (n − 298) / 6, so .304 is slot 33 and .412 is slot 51.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.298"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.304"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.310"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.316"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.322"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.328"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.334"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.340"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.346"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.352"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.358"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.364"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.370"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.376"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.382"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.388"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.394"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.400"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.406"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.412"))

                ' This paired group uses arcs 154–159 here instead of the 280–285 in the
                ' DS3002/DS3008 totalizers. Slot 52 is .154, 53 .157, 54 .155, 55 .158, 56 .156
                ' and 57 .159.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.154"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.157"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.155"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.158"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.156"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.159"))

                ' .292–.294 take slots 58–60.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.292"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.293"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.294"))

                ' Second exchange of this branch; a failure here leaves slots 31–60 stale.
                Dim r2 As ResponseMessage = ML2.GetResponse(msgGet2, tmpIP)
                If r2.ErrorStatus = ErrorStatus.NoError Then
                    ' 31 = 30 + 1.
                    i = 31
                    For Each v As Variable In r2.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR settings 
                '--------------------------------------------------------------------------------------

                Dim ML6 As New Dart.Snmp.ManagerSlave(Manager1)
                ' DS8000 v1 LR settings into slots 61–90: .4, twenty LR set arcs .34–.148 in steps
                ' of 6 (slots 62–81), six LR status arcs paired 19/22, 20/23, 21/24 (slots 82–87),
                ' then .28–.30 (slots 88–90). Unlike the DS3002/DS3008 lists, the LR status
                ' entries sit in the paired group, not in the stride-6 run.
                Dim msgGet6 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.4"))
                ' LR set
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.34"))
                ' Slot = 62 + (n − 34) / 6, so .40 is slot 63 and .148 is slot 81.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.40"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.46"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.52"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.58"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.64"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.70"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.76"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.82"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.88"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.94"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.100"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.106"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.112"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.118"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.124"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.130"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.136"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.142"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.148"))
                ' LR status
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.19"))
                ' .22 is added right after .19, so slot 82 holds .19, slot 83 .22 and slot 84 .20.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.22"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.20"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.23"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.21"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.24"))
                'autocal and temp controlled LR status
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.28"))
                ' .28 is slot 88, so .29 and .30 fill slots 89 and 90.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.29"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.30"))


                ' Third exchange; it runs even if the first two returned error statuses.
                Dim r6 As ResponseMessage = ML6.GetResponse(msgGet6, tmpIP)
                If r6.ErrorStatus = ErrorStatus.NoError Then
                    ' 61 = 2 × 30 + 1.
                    i = 61
                    For Each v As Variable In r6.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' heater settings
                '--------------------------------------------------------------------------------------

                Dim ML4 As New Dart.Snmp.ManagerSlave(Manager1)
                ' In this branch the heater request is named ML4/msgGet4 rather than ML7/msgGet7,
                ' but it fills the same fourth window, 91–120. The order is .2, .169–.283 in steps
                ' of 6, heater readback pairs 10/13, 11/14, 12/15, and the heater enable lines
                ' .163–.165.
                Dim msgGet4 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.2"))
                ' heater set
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.169"))
                ' Slot = 92 + (n − 169) / 6, so .175 is slot 93 and .283 is slot 111.
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.175"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.181"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.187"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.193"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.199"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.205"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.211"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.217"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.223"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.229"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.235"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.241"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.247"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.253"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.259"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.265"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.271"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.277"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.283"))

                ' heater readback
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.10"))
                ' Slots 112–117 hold .10, .13, .11, .14, .12, .15 in that order.
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.13"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.11"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.14"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.12"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.15"))

                ' heater enable lines
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.163"))
                ' .163 is slot 118, so this .164 is slot 119 and .165 is slot 120.
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.164"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.165"))

                ' Last request of the DS8000 v1 branch.
                Dim r4 As ResponseMessage = ML4.GetResponse(msgGet4, tmpIP)
                If r4.ErrorStatus = ErrorStatus.NoError Then
                    ' 91 = 3 × 30 + 1, matching the heater window of the other 30-slot modes.
                    i = 91
                    For Each v As Variable In r4.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '-------------------------------------------------------------------------------------------------------'
                '-------------------------------------------------------------------------------------------------------'

            ElseIf tmpDeviceMode = "DS8000 v2" Then


                '--------------------------------------------------------------------------------------
                ' equipment
                '--------------------------------------------------------------------------------------

                Dim ML1 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Equipment for DS8000 v2: .142 in slot 1, then a stride-6 run in slots 2–21 that
                ' goes from .161 to .185 and continues from .197 to .281. Then come the pairs
                ' 146/149, 147/150, 148/151 in slots 22–27 and .155–.157 in slots 28–30.
                Dim msgGet1 As New Dart.Snmp.GetMessage
                ' the part before the port # is the enterprise (specific to the temperature controller)
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142"))
                ' .161 is slot 2; .167, .173, .179 and .185 follow in slots 3–6.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.161"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.167"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.173"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.179"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.185"))
                ' .197 follows .185 directly in the list, so it takes slot 7. From here the slot
                ' is 7 + (n − 197) / 6, so .281 is slot 21.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.197"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.203"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.209"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.215"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.221"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.227"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.233"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.239"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.245"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.251"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.257"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.263"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.269"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.275"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.281"))
                ' Slots 22–27 take .146, .149, .147, .150, .148, .151.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.146"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.149"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.147"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.150"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.148"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.151"))
                ' .155, .156, .157 fill slots 28–30.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.155"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.156"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.157"))

                ' First of the two exchanges in this mode.
                Dim r1 As ResponseMessage = ML1.GetResponse(msgGet1, tmpIP)
                If r1.ErrorStatus = ErrorStatus.NoError Then
                    ' Window start 1.
                    i = 1
                    For Each v As Variable In r1.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR totalizers
                '--------------------------------------------------------------------------------------

                Dim ML2 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Totalizers for DS8000 v2: .2 in slot 31, .24–.138 in steps of 6 (slots 32–51),
                ' pairs 146/149, 147/150, 148/151 (slots 52–57), and .18–.20 (slots 58–60).
                Dim msgGet2 As New Dart.Snmp.GetMessage
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.2"))
                ' Slot = 32 + (n − 24) / 6, so .30 is slot 33 and .138 is slot 51.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.24"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.30"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.36"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.42"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.48"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.54"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.60"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.66"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.72"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.78"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.84"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.90"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.96"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.102"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.108"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.114"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.120"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.126"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.132"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.138"))
                ' These six arcs are the same ones requested for slots 22–27 in the equipment
                ' request, so slots 52–57 read the same objects again in a second exchange.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.146"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.149"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.147"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.150"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.148"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.151"))
                ' .18, .19 and .20 take slots 58, 59 and 60, the last slots this mode writes.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.18"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.19"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.20"))

                ' Last exchange in this mode; nothing is sent for slots 61 and up.
                Dim r2 As ResponseMessage = ML2.GetResponse(msgGet2, tmpIP)
                If r2.ErrorStatus = ErrorStatus.NoError Then
                    ' 31 = 30 + 1.
                    i = 31
                    For Each v As Variable In r2.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '-------------------------------------------------------------------------------------------------------'
                '-------------------------------------------------------------------------------------------------------'

            ElseIf tmpDeviceMode = "DS8000 v3" Then


                '--------------------------------------------------------------------------------------
                ' equipment
                '--------------------------------------------------------------------------------------

                Dim ML1 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Equipment for DS8000 v3: .413, .432–.546 in steps of 6, pairs 417/420, 418/421,
                ' 419/422, and .426–.428. These are the same last arcs and slots 1–30 as the
                ' DS3002/DS3008 branches.
                Dim msgGet1 As New Dart.Snmp.GetMessage
                ' the part before the port # is the enterprise (specific to the temperature controller)
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413"))
                ' Slot = 2 + (n − 432) / 6; .432 is slot 2 and .546 is slot 21.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.432"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.438"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.444"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.450"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.456"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.462"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.468"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.474"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.480"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.486"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.492"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.498"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.504"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.510"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.516"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.522"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.528"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.534"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.540"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.546"))
                ' Paired order again: slots 22–27 hold 417, 420, 418, 421, 419, 422.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.417"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.420"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.418"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.421"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.419"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.422"))
                ' .426 is slot 28; .427 and .428 follow.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.426"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.427"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.428"))
                ' Synchronous request; nothing is written until the status is known.
                Dim r1 As ResponseMessage = ML1.GetResponse(msgGet1, tmpIP)
                If r1.ErrorStatus = ErrorStatus.NoError Then
                    ' Window start 1.
                    i = 1
                    For Each v As Variable In r1.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR totalizers
                '--------------------------------------------------------------------------------------

                Dim ML2 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Totalizers for DS8000 v3: .6 and .295–.409 in steps of 6 as in the DS3002/DS3008
                ' branches (slots 31–51), then pairs 154/157, 155/158, 156/159 as in DS8000 v1
                ' (slots 52–57), then .289–.291 (slots 58–60).
                Dim msgGet2 As New Dart.Snmp.GetMessage
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.6"))
                ' Slot = 32 + (n − 295) / 6; .301 is slot 33.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.295"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.301"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.307"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.313"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.319"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.325"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.331"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.337"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.343"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.349"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.355"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.361"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.367"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.373"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.379"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.385"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.391"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.397"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.403"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.409"))

                ' Slot 52 is .154, 53 .157, 54 .155, 55 .158, 56 .156 and 57 .159.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.154"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.157"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.155"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.158"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.156"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.159"))

                ' .289–.291 take slots 58–60, as in the DS3002/DS3008 totalizers.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.289"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.290"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.291"))

                ' Second exchange; a failure here leaves slots 31–60 stale, and the remaining
                ' requests still run.
                Dim r2 As ResponseMessage = ML2.GetResponse(msgGet2, tmpIP)
                If r2.ErrorStatus = ErrorStatus.NoError Then
                    ' 31 = 30 + 1.
                    i = 31
                    For Each v As Variable In r2.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR settings
                '--------------------------------------------------------------------------------------

                Dim ML6 As New Dart.Snmp.ManagerSlave(Manager1)
                ' LR settings for DS8000 v3 use the same arcs and order as DS8000 v1, into slots
                ' 61–90: .4, .34–.148 in steps of 6, LR status pairs 19/22, 20/23, 21/24, then
                ' .28–.30.
                Dim msgGet6 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.4"))
                ' LR set
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.34"))
                ' .34 is slot 62, so .40 is slot 63 and .148 is slot 81.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.40"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.46"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.52"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.58"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.64"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.70"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.76"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.82"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.88"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.94"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.100"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.106"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.112"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.118"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.124"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.130"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.136"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.142"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.148"))
                ' LR status
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.19"))
                ' Added right after .19, so slot 83 is .22 and slot 84 is .20.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.22"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.20"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.23"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.21"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.24"))
                'autocal and temp controlled LR status
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.28"))
                ' .29 is slot 89 and .30 is slot 90.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.29"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.30"))

                ' Third exchange of this branch.
                Dim r6 As ResponseMessage = ML6.GetResponse(msgGet6, tmpIP)
                If r6.ErrorStatus = ErrorStatus.NoError Then
                    ' 61 = 2 × 30 + 1.
                    i = 61
                    For Each v As Variable In r6.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' heater settings
                '--------------------------------------------------------------------------------------

                Dim ML7 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Heater settings for DS8000 v3 match DS8000 v1: .2, .169–.283 in steps of 6,
                ' readback pairs 10/13, 11/14, 12/15, and enable lines .163–.165, in slots 91–120.
                Dim msgGet7 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.2"))
                ' heater set
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.169"))
                ' Slot = 92 + (n − 169) / 6; .175 is slot 93.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.175"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.181"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.187"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.193"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.199"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.205"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.211"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.217"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.223"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.229"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.235"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.241"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.247"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.253"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.259"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.265"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.271"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.277"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.283"))

                ' heater readback
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.10"))
                ' Slot 112 is .10, slot 113 this .13, slot 114 .11.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.13"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.11"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.14"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.12"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.15"))

                ' heater enable lines
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.163"))
                ' .163 is slot 118, .164 slot 119 and .165 slot 120.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.164"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.165"))

                ' Last request of the DS8000 v3 branch.
                Dim r7 As ResponseMessage = ML7.GetResponse(msgGet7, tmpIP)
                If r7.ErrorStatus = ErrorStatus.NoError Then
                    ' 91 = 3 × 30 + 1.
                    i = 91
                    For Each v As Variable In r7.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '-------------------------------------------------------------------------------------------------------'
                '-------------------------------------------------------------------------------------------------------'

            ElseIf tmpDeviceMode = "DS8000 v4" Then


                '--------------------------------------------------------------------------------------
                ' equipment
                '--------------------------------------------------------------------------------------

                Dim ML1 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Equipment for DS8000 v4: .576 in slot 1, twenty-one arcs .850–.970 in steps of 6
                ' (slots 2–22), .580–.582 (slots 23–25), .444 (slot 26) and the timestamp .1127
                ' (slot 27). The shape is 1 + 21 + 3 + 1 + 1 instead of the 1 + 20 + 6 + 3 used by
                ' the other modes.
                Dim msgGet1 As New Dart.Snmp.GetMessage
                ' the part before the port # is the enterprise (specific to the temperature controller)
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576"))
                ' Slot = 2 + (n − 850) / 6; .856 is slot 3 and .970 is slot 22.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.850"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.856"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.862"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.868"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.874"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.880"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.886"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.892"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.898"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.904"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.910"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.916"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.922"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.928"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.934"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.940"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.946"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.952"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.958"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.964"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.970"))
                ' .580, .581 and .582 are added in plain ascending order, so slots 23–25 follow
                ' numeric order here.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.580"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.581"))
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.582"))
                ' .444 is requested in all eight DS8000 v4 messages, always second to last. The
                ' same object is therefore read eight times per call, into slots 26, 53, 80, 107,
                ' 134, 161, 188 and 215.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' Slot 27. The timestamp arcs of the eight requests rise by 9 each time: .1127,
                ' .1136, .1145, .1154, .1163, .1172, .1181, .1190.
                msgGet1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1127")) 'timestamp
                ' First of eight synchronous exchanges. An exception in any of them abandons the
                ' rest through the Catch.
                Dim r1 As ResponseMessage = ML1.GetResponse(msgGet1, tmpIP)
                If r1.ErrorStatus = ErrorStatus.NoError Then
                    ' Window start 1, as in every other mode.
                    i = 1
                    For Each v As Variable In r1.Variables
                        Dim test As String = v.Value.ToString
                        ' Only the leading numeric text of each value survives Val, including the
                        ' timestamp in slot 27.
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' LR totalizers
                '--------------------------------------------------------------------------------------

                Dim ML2 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Totalizers for DS8000 v4, slots 28–54: .6, twenty arcs .452–.566 in steps of 6
                ' plus .574 (slots 29–49), .56–.58 (slots 50–52), .444 (slot 53) and the timestamp
                ' .1136 (slot 54).
                Dim msgGet2 As New Dart.Snmp.GetMessage
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6"))
                ' Slot = 29 + (n − 452) / 6 for the stepped arcs, so .458 is slot 30 and .566 is
                ' slot 48.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.452"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.458"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.464"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.470"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.476"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.482"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.488"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.494"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.500"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.506"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.512"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.518"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.524"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.530"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.536"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.542"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.548"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.554"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.560"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.566"))
                ' .574 follows .566 with a gap of 8 rather than 6 and takes slot 49, the last of
                ' the 21-variable run.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.574"))
                ' .56, .57, .58 fill slots 50–52.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.56"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.57"))
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.58"))
                ' Second copy of .444, in slot 53.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' Slot 54 closes this window.
                msgGet2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1136")) 'timestamp
                ' The status check guards slots 28–54 as a whole.
                Dim r2 As ResponseMessage = ML2.GetResponse(msgGet2, tmpIP)
                If r2.ErrorStatus = ErrorStatus.NoError Then
                    ' Window start 28 = 1 + 27, not 31, because the DS8000 v4 windows are 27 slots
                    ' wide.
                    i = 28
                    For Each v As Variable In r2.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '--------------------------------------------------------------------------------------
                ' LR settings 
                '--------------------------------------------------------------------------------------

                Dim ML3 As New Dart.Snmp.ManagerSlave(Manager1)
                ' LR settings for DS8000 v4, slots 55–81: .974, twenty-one LR set arcs .984–.1104
                ' in steps of 6 (slots 56–76), LR status .978–.980 (slots 77–79), .444 (slot 80)
                ' and the timestamp .1145 (slot 81).
                Dim msgGet3 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974"))
                ' LR set
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.984"))
                ' .984 is slot 56, so .990 is slot 57. In general the slot is 56 + (n − 984) / 6,
                ' giving .1104 in slot 76.
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.990"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.996"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1002"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1008"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1014"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1020"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1026"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1032"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1038"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1044"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1050"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1056"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1062"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1068"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1074"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1080"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1086"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1092"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1098"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1104"))
                ' LR status
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.978"))
                ' .978 is slot 77, so .979 and .980 take slots 78 and 79.
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.979"))
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.980"))
                ' Third copy of .444, in slot 80.
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' Slot 81 ends the third window.
                msgGet3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1145"))  'timestamp
                ' Third exchange; a failure here leaves slots 55–81 stale.
                Dim r3 As ResponseMessage = ML3.GetResponse(msgGet3, tmpIP)
                If r3.ErrorStatus = ErrorStatus.NoError Then
                    ' 55 = 28 + 27.
                    i = 55
                    For Each v As Variable In r3.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' temperature settings 
                '--------------------------------------------------------------------------------------

                Dim ML4 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Temperature settings for DS8000 v4, slots 82–108: .52, .724–.844 in steps of 6
                ' (slots 83–103), .718–.720 (slots 104–106), .444 (slot 107) and .1154 (slot 108).
                Dim msgGet4 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52"))
                ' Slot = 83 + (n − 724) / 6; .730 is slot 84 and .844 is slot 103.
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.724"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.730"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.736"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.742"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.748"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.754"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.760"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.766"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.772"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.778"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.784"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.790"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.796"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.802"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.808"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.814"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.820"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.826"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.832"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.838"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.844"))
                ' .718–.720 are numerically just below the run but are added after it, so they
                ' land in slots 104–106, not before slot 83.
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.718"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.719"))
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.720"))
                ' .444 again, in slot 107.
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' Slot 108, the last of the fourth window.
                msgGet4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1154"))  'temps timestamp
                ' Fourth exchange of this branch.
                Dim r4 As ResponseMessage = ML4.GetResponse(msgGet4, tmpIP)
                If r4.ErrorStatus = ErrorStatus.NoError Then
                    ' 82 = 55 + 27.
                    i = 82
                    For Each v As Variable In r4.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' temperature masters 
                '--------------------------------------------------------------------------------------

                Dim ML5 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Temperature masters for DS8000 v4, slots 109–135: .4, .320–.440 in steps of 6
                ' (slots 110–130), heater readbacks .40–.42 (slots 131–133), .444 (slot 134) and
                ' .1163 (slot 135).
                Dim msgGet5 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4"))
                ' Slot = 110 + (n − 320) / 6; .326 is slot 111 and .440 is slot 130.
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.320"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.326"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.332"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.338"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.344"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.350"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.356"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.362"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.368"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.374"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.380"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.386"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.392"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.398"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.404"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.410"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.416"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.422"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.428"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.434"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.440"))
                ' heater readbacks
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.40"))
                ' .40 is slot 131, so .41 is 132 and .42 is 133.
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.41"))
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.42"))

                ' Fifth copy of .444, in slot 134.
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' Slot 135 ends the fifth window.
                msgGet5.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1163"))  'temps timestamp
                ' Fifth exchange; slots 109–135 change only on NoError.
                Dim r5 As ResponseMessage = ML5.GetResponse(msgGet5, tmpIP)
                If r5.ErrorStatus = ErrorStatus.NoError Then
                    ' 109 = 82 + 27.
                    i = 109
                    For Each v As Variable In r5.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' temperature safety 
                '--------------------------------------------------------------------------------------

                Dim ML6 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Temperature safety for DS8000 v4, slots 136–162. It starts with .2 in slot 136,
                ' then a 21-arc stride-6 run in slots 137–157 that goes from .194 to .266 and
                ' continues from .274 to .316. Heater readbacks .46–.48 follow (slots 158–160),
                ' then .444 (slot 161) and .1172 (slot 162).
                Dim msgGet6 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2"))
                ' .194 is slot 137; .200 through .266 follow in slots 138–149.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.194"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.200"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.206"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.212"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.218"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.224"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.230"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.236"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.242"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.248"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.254"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.260"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.266"))
                ' .274 follows .266 in the list, so it takes slot 150. The slot is then 150 + (n −
                ' 274) / 6, giving .316 in slot 157.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.274"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.280"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.286"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.292"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.298"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.304"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.310"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.316"))
                ' heater readbacks
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.46"))
                ' .46 is slot 158, so .47 is 159 and .48 is 160.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.47"))
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.48"))

                ' Sixth copy of .444, in slot 161.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' Slot 162 ends the sixth window.
                msgGet6.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1172")) 'temps timestamp
                ' Sixth exchange of this branch.
                Dim r6 As ResponseMessage = ML6.GetResponse(msgGet6, tmpIP)
                If r6.ErrorStatus = ErrorStatus.NoError Then
                    ' 136 = 109 + 27.
                    i = 136
                    For Each v As Variable In r6.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


                '--------------------------------------------------------------------------------------
                ' temperature masters
                '--------------------------------------------------------------------------------------

                Dim ML7 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Second temperature masters request for DS8000 v4, slots 163–189: .50, .68–.188
                ' in steps of 6 (slots 164–184), .62–.64 (slots 185–187), .444 (slot 188) and
                ' .1181 (slot 189).
                Dim msgGet7 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50"))
                ' Slot = 164 + (n − 68) / 6; .74 is slot 165 and .188 is slot 184.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.68"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.74"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.80"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.86"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.92"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.98"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.104"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.110"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.116"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.122"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.128"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.134"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.140"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.146"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.152"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.158"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.164"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.170"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.176"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.182"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.188"))

                ' .62, .63, .64 take slots 185–187.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.62"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.63"))
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.64"))
                ' Seventh copy of .444, in slot 188.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' .1181 is 9 above the .1172 of the previous request and takes slot 189, the
                ' position the other requests mark as timestamp.
                msgGet7.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1181"))
                ' Seventh exchange; a failure here leaves slots 163–189 stale and the last request
                ' still runs.
                Dim r7 As ResponseMessage = ML7.GetResponse(msgGet7, tmpIP)
                If r7.ErrorStatus = ErrorStatus.NoError Then
                    ' 163 = 136 + 27.
                    i = 163
                    For Each v As Variable In r7.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If

                '--------------------------------------------------------------------------------------
                ' temperature safety
                '--------------------------------------------------------------------------------------

                Dim ML8 As New Dart.Snmp.ManagerSlave(Manager1)
                ' Second temperature safety request for DS8000 v4, slots 190–216: .36, .592–.712
                ' in steps of 6 (slots 191–211), .586–.588 (slots 212–214), .444 (slot 215) and
                ' .1190 (slot 216), the highest slot this method writes.
                Dim msgGet8 As New Dart.Snmp.GetMessage
                ' start of settings continues from before
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36"))
                ' Slot = 191 + (n − 592) / 6; .598 is slot 192 and .712 is slot 211.
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.592"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.598"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.604"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.610"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.616"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.622"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.628"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.634"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.640"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.646"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.652"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.658"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.664"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.670"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.676"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.682"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.688"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.694"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.700"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.706"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.712"))

                ' .586–.588 are added after the run, so they land in slots 212–214.
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.586"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.587"))
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.588"))
                ' Eighth and last copy of .444, in slot 215.
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.444"))
                ' .1190 lands in slot 216. holdEqValues must reach index 216, or this write raises
                ' an error that the Catch reports after slots 190–215 are already written.
                msgGet8.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1190"))
                ' Last of the eight DS8000 v4 exchanges.
                Dim r8 As ResponseMessage = ML8.GetResponse(msgGet8, tmpIP)
                If r8.ErrorStatus = ErrorStatus.NoError Then
                    ' 190 = 163 + 27, and 190 + 26 = 216.
                    i = 190
                    For Each v As Variable In r8.Variables
                        Dim test As String = v.Value.ToString
                        holdEqValues(i) = Val(v.Value.ToString)
                        i = i + 1
                    Next
                Else
                    ' After this box the branch ends and the method returns normally.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End If


            End If
        Catch ex As Exception
            ' Inside a Catch, Visual Basic loads the Err object from the caught exception, so
            ' Err.Description here is that exception's message. The method then returns with
            ' holdEqValues updated only up to the request that failed.
            MsgBox("catch error in masking values to array " & Err.Description)
        End Try
    End Sub


End Class
