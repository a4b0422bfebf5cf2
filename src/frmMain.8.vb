' Copies settings between networked devices over SNMP, using the form-level fields as the shared
' store between the two methods. GetDeviceValuesForConfigFile reads eight values from one address
' in a single get request and stores them by position into those fields.
' SetDeviceValuesFromConfigFile writes the location, notes, zone name and three integer settings
' back to an address in two set requests. For the "DS8000 v3" device string it also sends eight
' more set requests, one per character of the speaker-type value. SNMP errors are shown in message
' boxes and do not stop the remaining requests; exceptions end the method.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.PowerPacks
Imports Dart.Snmp
Imports Dart.Snmp.SimpleType
Imports Dart.Snmp.SimpleTaggedType
Imports PACNFirm.PrintUtils
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    '=============================================================================================
    ' MANAGER
    'access to one manager instance
    '=========================================================================================

    ' Used to configure device

#Region "Utilities"


    ''' <summary>
    ''' Pushes the current field values to cfgIP as SNMP sets with the "Private" community, in up to
    ''' ten requests: two general ones, then eight more only when tmpDevice is exactly "DS8000 v3".
    ''' </summary>
    Private Sub SetDeviceValuesFromConfigFile(ByVal cfgIP As String, ByVal tmpDevice As String)
        Dim tmpTemp As String
        Dim tmpDayI(4) As Integer
        Dim i As Integer

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' =============================
            ' Set device "Default SNMP client"
            Dim m As New ManagerSlave(Manager1)
            Dim response As ResponseMessage

            ' All three value sets go in this one request, so the agent gets location, notes and
            ' zone name together; a nonzero ErrorStatus is only reported, and the method goes on
            ' to the next request.
            Dim setMessage1 As New SetMessage()
            setMessage1.Community = "Private"

            '-- Set Location
            If booIncludeLocation = True Then
                ' The location is written only when booIncludeLocation is True; otherwise the
                ' device keeps its own location and only notes and zone name change.
                setMessage1.Variables.Add(New Variable("1.3.6.1.2.1.1.6.0", New OctetString(tmpLocation)))
            End If
            setMessage1.Variables.Add(New Variable("1.3.6.1.2.1.1.4.0", New OctetString(tmpNotes)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.2.1.1.5.0", New OctetString(tmpZoneName)))

            response = m.GetResponse(setMessage1, cfgIP)
            If response.ErrorStatus <> 0 Then
                MsgBox("There was an error with the SetDeviceValuesFromConfigFile1 operation: " & response.ErrorStatus.ToString)
            End If

            Dim m1 As New ManagerSlave(Manager1)
            Dim setMessage2 As New SetMessage()
            setMessage2.Community = "Private"

            ' Under Option Strict Off these fields are converted to integers at run time; a value
            ' that cannot convert throws, and the outer Catch reports it before any later request
            ' is sent.
            setMessage2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.6.0", New SimpleType.Integer(tmpTimerZone)))
            setMessage2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.5.0", New SimpleType.Integer(tmpGenLink)))
            setMessage2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0", New SimpleType.Integer(tmpSpeakerType)))

            ' Set tmpPageBusy
            Dim response2 As ResponseMessage
            response2 = m.GetResponse(setMessage2, cfgIP)
            If response2.ErrorStatus <> 0 Then
                MsgBox("There was an error with the SetDeviceValuesFromConfigFile2 operation: " & response2.ErrorStatus.ToString)
            End If

            ' The device check is an exact, case-sensitive string comparison, so any other
            ' spelling skips the per-character writes.
            If tmpDevice = "DS8000 v3" Then
                ' Mid with start 2 drops the first character, so "X10110011" leaves "10110011" for
                ' characters 1 through 8.
                tmpTemp = Mid(tmpSpeakerType, 2)
                For i = 1 To 8
                    ' Each character is compared as a number: "1" picks the first set of four
                    ' values and "0" the second. Any other character leaves tmpDayI unchanged, so
                    ' it keeps the previous pass's values, or zeros on the first pass. A blank or
                    ' non-numeric character, including a string shorter than eight, throws a
                    ' conversion exception instead.
                    If Mid(tmpTemp, i, 1) = 1 Then
                        tmpDayI(1) = 130023424
                        tmpDayI(2) = -2126008811
                        tmpDayI(3) = 113246208
                        tmpDayI(4) = 71581
                    ElseIf Mid(tmpTemp, i, 1) = 0 Then
                        tmpDayI(1) = 150994944
                        tmpDayI(2) = -2126008811
                        tmpDayI(3) = 201326592
                        tmpDayI(4) = 715708
                    End If

                    ' Set ECL_MGR SNMP settings

                    Dim response3 As ResponseMessage
                    ' =============================
                    ' Set device "Default SNMP client"
                    Dim m2 As New ManagerSlave(Manager1)
                    ' A new message is built on each pass, so every character position is written
                    ' in its own request.
                    Dim setMessage3 As New SetMessage()
                    setMessage3.Community = "Private"

                    ' Position i selects four OIDs whose last arc is base, base+2, base+1 and
                    ' base+4 for tmpDayI(1) to (4); the bases are 1060 for i=1, then 1040 stepping
                    ' down by 7 to 998 for i=8. For example, character "1" at i=2 writes 130023424
                    ' to ...1040 and 71581 to ...1044.
                    If i = 1 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1064", New SimpleType.Integer(tmpDayI(4))))
                    ElseIf i = 2 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1044", New SimpleType.Integer(tmpDayI(4))))
                    ElseIf i = 3 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1037", New SimpleType.Integer(tmpDayI(4))))
                    ElseIf i = 4 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1030", New SimpleType.Integer(tmpDayI(4))))
                    ElseIf i = 5 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1023", New SimpleType.Integer(tmpDayI(4))))
                    ElseIf i = 6 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1016", New SimpleType.Integer(tmpDayI(4))))
                    ElseIf i = 7 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1009", New SimpleType.Integer(tmpDayI(4))))
                    ElseIf i = 8 Then
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998", New SimpleType.Integer(tmpDayI(1))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000", New SimpleType.Integer(tmpDayI(2))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999", New SimpleType.Integer(tmpDayI(3))))
                        setMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1002", New SimpleType.Integer(tmpDayI(4))))
                    End If


                    ' Errors on each pass include cfgIP and the status, and the loop continues
                    ' with the next character.
                    response3 = m.GetResponse(setMessage3, cfgIP)
                    If response3.ErrorStatus <> 0 Then
                        MsgBox("Error in SetDeviceValuesFromConfigFile3 " & cfgIP & " " & response3.ErrorStatus.ToString)
                    End If
                Next

            End If


        Catch ex As Exception
            ' Any exception, including a failed conversion or a missing response, ends the whole
            ' method here, so later requests are never sent.
            MsgBox("Error in SetDeviceValuesFromConfigFile " & cfgIP & " " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reads eight values from cfgIP in one request and, only when the agent reports no error,
    ''' stores their text into the shared fields that SetDeviceValuesFromConfigFile writes back.
    ''' </summary>
    Private Sub GetDeviceValuesForConfigFile(ByVal cfgIP As String)
        Dim i As Integer

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' =============================
            Dim m As New ManagerSlave(Manager1)

            ' =============================
            Dim getMessage1 As New GetMessage()
            ' The order of these eight OIDs fixes which field each value lands in below; adding,
            ' removing or reordering one means changing the Select Case to match.
            getMessage1.Variables.Add(New Variable("1.3.6.1.2.1.1.6.0"))
            getMessage1.Variables.Add(New Variable("1.3.6.1.2.1.1.4.0"))
            getMessage1.Variables.Add(New Variable("1.3.6.1.2.1.1.5.0"))
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.7.1.1.2.1"))
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.6.1.1.2.1"))
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.6.0"))
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.5.0"))
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.3.0"))

            ' On a nonzero ErrorStatus nothing is assigned and no message is shown, so the fields
            ' keep whatever values they held before.
            Dim response1 As ResponseMessage = m.GetResponse(getMessage1, cfgIP)
            If response1.ErrorStatus = 0 Then

                ' ========== Set controls to Variable data
                myfrmConfigDevice.lblIP.Text = strIP

                ' The mapping is by position, counting from 1, and relies on the response listing
                ' variables in request order: location, notes, zone name, tmpOut, tmpIN, timer
                ' zone, gen link, speaker type. Extra variables past the eighth fall through the
                ' Select Case unused.
                i = 1
                For Each v As Variable In response1.Variables
                    ' Each value is kept as text, so the integer settings are stored in their
                    ' string form and converted again when they are sent in a set.
                    Dim tmp As String = v.Value.ToString()
                    Select Case i
                        Case 1 : tmpLocation = tmp
                        Case 2 : tmpNotes = tmp
                        Case 3 : tmpZoneName = tmp
                        Case 4 : tmpOut = tmp
                        Case 5 : tmpIN = tmp
                        Case 6 : tmpTimerZone = tmp
                        Case 7 : tmpGenLink = tmp
                        Case 8 : tmpSpeakerType = tmp
                    End Select
                    i += 1
                Next
            End If
        Catch Excep As System.Exception
            ' Err.Description reads the Visual Basic error object, which holds the caught
            ' exception's message at this point.
            MsgBox("Error in GetDeviceValuesForConfigFile. " & Err.Description)
        End Try
    End Sub

#End Region

End Class
