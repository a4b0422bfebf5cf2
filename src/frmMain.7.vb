' Queries networked audio devices over SNMP through the shared Manager1 manager and uses the
' answers to update this form. Each query builds a GET message, sends it through a new
' ManagerSlave to one device IP, and reads the returned variables in the order they were
' requested. The results go to labels, to form-level fields such as tmpOut and tmpIN, or back to
' the caller. Most failures increment sysErrorCount or leave fields and labels unchanged instead
' of raising an error. UpdateFirmWare starts a save job on a Deployer and pumps the message loop
' until the job reports a finished state.
Imports Dart.Snmp
Imports Dart.Snmp.SnmpBase
Imports Dart.Snmp.PathTools
Imports Dart.Snmp.MessageBase
Imports CobraNet
Imports CobraNet.PACNFirm
Imports System.Drawing
Imports System

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Input and Output Routing"
    ''' <summary>
    ''' Reads the input-source setting for eight channels from the device at the form-level strIP
    ''' and shows "analog" or "CobraNet" on the input labels, depending on DeviceMode.
    ''' </summary>
    Private Sub GetInputRouters()
        ' Has indices 0 to 8, and index 0 is never used, so Input #n lands in slot n. If more than
        ' eight variables came back, the ninth would go past the end and be caught below.
        Dim arrInputRouters(8) As Integer

        Try
            Dim tmpIP As String
            Dim mySlave As New ManagerSlave(Manager1)
            Dim myGetRequestMessage As New GetMessage
            ' Create the Variable objects and add them to the GET request.
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.894"))     '- Input #1
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.848"))     '- Input #2
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.802"))     '- Input #3
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.756"))     '- Input #4
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.710"))     '- Input #5
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.664"))     '- Input #6
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.618"))     '- Input #7
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.572"))     '- Input #8

            ' Replies come back in request order, so the first variable is Input #1.
            Dim myResponseMessage As ResponseMessage = mySlave.GetResponse(myGetRequestMessage, strIP)

            If myResponseMessage.ErrorStatus = ErrorStatus.NoError Then
                Dim e As Integer = 0
                For Each oVar As Variable In myResponseMessage.Variables
                    ' The value's text is stored into an Integer slot by implicit conversion. Text
                    ' that is not a number throws and ends up in the Catch, which counts an error.
                    tmpIP = oVar.Value.ToString
                    arrInputRouters(e + 1) = tmpIP
                    e = e + 1
                Next

                ' Only the two v2 modes are handled. For any other DeviceMode, the labels keep
                ' their previous text even though the values were read.
                If DeviceMode = "DS3008 v2" Then
                    ' Only the value 1 means analog. Any other number, including 0 in a slot that
                    ' was never filled, shows as CobraNet.
                    If arrInputRouters(1) = 1 Then lblIn1.Text = "analog" Else lblIn1.Text = "CobraNet"
                    If arrInputRouters(2) = 1 Then lblIn2.Text = "analog" Else lblIn2.Text = "CobraNet"
                    If arrInputRouters(3) = 1 Then lblIn3.Text = "analog" Else lblIn3.Text = "CobraNet"
                    If arrInputRouters(4) = 1 Then lblIn4.Text = "analog" Else lblIn4.Text = "CobraNet"
                    If arrInputRouters(5) = 1 Then lblIn5.Text = "analog" Else lblIn5.Text = "CobraNet"
                    If arrInputRouters(6) = 1 Then lblIn6.Text = "analog" Else lblIn6.Text = "CobraNet"
                    If arrInputRouters(7) = 1 Then lblIn7.Text = "analog" Else lblIn7.Text = "CobraNet"
                    If arrInputRouters(8) = 1 Then lblIn8.Text = "analog" Else lblIn8.Text = "CobraNet"
                ElseIf DeviceMode = "DS3002 v2" Then
                    If arrInputRouters(1) = 1 Then lblIn1.Text = "analog" Else lblIn1.Text = "CobraNet"
                    If arrInputRouters(2) = 1 Then lblIn2.Text = "analog" Else lblIn2.Text = "CobraNet"
                    ' The two-input model clears the six unused labels so that text left from an
                    ' earlier eight-input device does not remain.
                    lblIn3.Text = "" : lblIn4.Text = "" : lblIn5.Text = "" : lblIn6.Text = "" : lblIn7.Text = "" : lblIn8.Text = ""
                End If
            Else
                sysErrorCount += 1
            End If


        Catch ex As Exception
            sysErrorCount += 1
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Saves the device's DSP settings through a Deployer job and reports the result through
    ''' booSaveError. The flag stays False for success, for cancellation and for any finish code not
    ''' listed below.
    ''' </summary>
    Public Sub UpdateFirmWare(ByVal tIP As String, ByRef booSaveError As Boolean)
        booSaveError = False
        Me.Cursor = Cursors.WaitCursor
        txtConDevInfo.ForeColor = Color.Red
        txtConDevInfo.Text = "Saving- Wait!"
        txtConDevInfo.Refresh()
        Me.Refresh()

        objDeployer = New Deployer
        ' objJob and objDeployer are form-level, so the job started here can be seen from the rest
        ' of the form while the loop runs.
        objJob = objDeployer.save_dsp_args(tIP)

        Do
            ' DoEvents keeps the window painting and handling input while this loop waits for the
            ' job. Without it the form would freeze until the save finished.
            Application.DoEvents()
            Dim tmpStatus As String = objJob.percent & "% done saving device: " & tIP

            If txtStatusBar.Text <> tmpStatus Then
                txtConDevInfo.Text = tmpStatus
                txtConDevInfo.Refresh()
                txtConDevInfo.Text = tmpStatus
            End If
        Loop Until objJob.done <> 0

        If objJob.done = 1 Then
            booSaveError = False
            ' SetClean runs only on success, after the device memory has been saved.
            SetClean(tIP)
            txtConDevInfo.ForeColor = Color.DimGray
            txtConDevInfo.Text = "connected to: " & tIP
            txtConDevInfo.BackColor = Color.LightGray
        ElseIf objJob.done = 2 Then
            MsgBox("Error saving Device Memory! Please disable Windows firewall or configure it to allow Privacy Manager.", MsgBoxStyle.Critical)
            booSaveError = True
        ElseIf objJob.done = 3 Then
            MsgBox("Job Cancelled", MsgBoxStyle.OkOnly)
        End If


    End Sub

    ''' <summary>
    ''' Reads the range codes for two EQ bands, but only band 1's code decides the answer. One fixed
    ''' code returns True, the other returns False, and any other value or an error status also
    ''' returns False. There is no Try block here, so failures in sending the request reach the
    ''' caller.
    ''' </summary>
    Private Function GetEQRange100(ByVal tIP As String) As Boolean
        Dim eqRange As Boolean
        ' Indices 1 and 2 hold band 1 and band 2. Index 0 is unused.
        Dim resultsArray(2) As Integer

        Dim mySlave As New ManagerSlave(Manager1)
        Dim myGetRequestMessage As New GetMessage
        ' Create the Variable objects and add them to the GET request.
        myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.544"))  'band 1 range
        myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.545"))  'band 2 range

        Dim myResponseMessage As ResponseMessage = mySlave.GetResponse(myGetRequestMessage, tIP)

        If myResponseMessage.ErrorStatus = ErrorStatus.NoError Then
            Dim e As Integer = 1
            For Each oVar As Variable In myResponseMessage.Variables
                Dim devType As String = oVar.Value.ToString
                ' Val turns text that is not a number into 0, so a reply that cannot be parsed
                ' falls through to the default False.
                resultsArray(e) = Val(oVar.Value.ToString)
                e = e + 1
            Next
        End If

        If resultsArray(1) = 2141049338 Then
            eqRange = True
        ElseIf resultsArray(1) = 1602741433 Then
            eqRange = False
        End If

        Return eqRange
    End Function

#Region "Get Dirty Status"
    ''' <summary>
    ''' Returns True only when the device reports the value 1 for its single status variable. Any
    ''' other value, an error status, or an exception (which is silently swallowed) gives False.
    ''' </summary>
    Public Function GetDirtyStatus(ByVal tIP As String) As Boolean
        Dim isDirty As Boolean
        Try

            Dim mySlave As New ManagerSlave(Manager1)
            Dim myGetRequestMessage As New GetMessage
            ' Create the Variable objects and add them to the GET request.
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.10.1.2.0"))
            Dim myResponseMessage As ResponseMessage = mySlave.GetResponse(myGetRequestMessage, tIP)

            If myResponseMessage.ErrorStatus = ErrorStatus.NoError Then
                ' As a side effect, this shows the form-level strIP on the config form, not the
                ' tIP that was queried. The two differ if the caller passes a different address.
                myfrmConfigDevice.lblIP.Text = strIP

                Dim e As Integer = 1
                For Each osnmp As Variable In myResponseMessage.Variables
                    Dim isDirty2 As String = osnmp.Value.ToString
                    Select Case e

                        Case 1
                            If isDirty2 = 1 Then
                                isDirty = True
                            Else
                                isDirty = False
                            End If

                    End Select
                    e = e + 1
                Next

            End If

        Catch ex As Exception
        End Try
        Return isDirty
    End Function
#End Region

#Region "Get Device Type"
    ''' <summary>
    ''' Works out a model string in two stages. First it matches the standard sysDescr text to a
    ''' family. Then it probes family-specific variables, and a variable that answers without an
    ''' error marks that version. Returns "" when sysDescr cannot be read or matches no family.
    ''' </summary>
    Public Function GetDeviceType(ByVal tmpIP As String) As String        'needed for firmware update-this will identify exactly what type of EVRALIX device it is on the IP feed
        Dim rVal As String = ""                                             'return value
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim tDeviceDesc As String = ""
            '1.3.6.1.2.1.1.1.0
            Dim mySlave As New ManagerSlave(Manager1)
            Dim myGetRequestMessage As New GetMessage
            ' Create the Variable objects and add them to the GET request.
            myGetRequestMessage.Variables.Add(Manager1.Mib.CreateVariable(NodeName.sysDescr))
            Dim myResponseMessage As ResponseMessage = mySlave.GetResponse(myGetRequestMessage, tmpIP)
            If myResponseMessage.ErrorStatus = ErrorStatus.NoError Then

                Dim e As Integer = 1
                For Each oVar As Variable In myResponseMessage.Variables
                    Dim devType As String = oVar.Value.ToString

                    Select Case e
                        Case 1
                            tDeviceDesc = devType
                    End Select
                Next

                ' CompareMethod.Text makes the substring match case-insensitive. The first family
                ' that matches wins.
                If InStr(tDeviceDesc, "Soldevan-DS3008", CompareMethod.Text) > 0 Then
                    rVal = "DS3008"      'Identifies Mixers and ext devices
                ElseIf InStr(tDeviceDesc, "Soldevan-DS3002", CompareMethod.Text) > 0 Then
                    rVal = "DS3002"      'Identifies Mixers and ext devices
                ElseIf InStr(tDeviceDesc, "Soldevan DS8000", CompareMethod.Text) > 0 Then
                    rVal = "DS8000"      'Identifies Mixers and ext devices
                End If
            Else
                Return ""
            End If

            ' The four probes run in order and each success overwrites rVal. So the last one that
            ' answers wins: if both the v2 and v4 variables respond, the result is "DS8000 v4". If
            ' none respond, the result stays plain "DS8000".
            If rVal = "DS8000" Then
                strDeviceDescription = ""

                '#################### Check for 8000 v1 ##########
                Dim mySlave0 As New ManagerSlave(Manager1)
                Dim myGetRequestMessage0 As New GetMessage                                  'Check for 8000 v1 first
                ' Create the Variable objects and add them to the GET request.
                myGetRequestMessage0.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416"))
                Dim myResponseMessage0 As ResponseMessage = mySlave0.GetResponse(myGetRequestMessage0, tmpIP)
                If myResponseMessage0.ErrorStatus = ErrorStatus.NoError Then
                    rVal = "DS8000 v1"
                End If

                '#################### Check for 8000 v2 ##########
                Dim mySlave2 As New ManagerSlave(Manager1)
                Dim myGetRequestMessage2 As New GetMessage                                  'Check for 8000 v2 next
                ' Create the Variable objects and add them to the GET request.
                myGetRequestMessage2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142"))
                Dim myResponseMessage2 As ResponseMessage = mySlave2.GetResponse(myGetRequestMessage2, tmpIP)
                If myResponseMessage2.ErrorStatus = ErrorStatus.NoError Then
                    rVal = "DS8000 v2"
                End If

                '#################### Check for 8000 v3 ##########
                Dim mySlave3 As New ManagerSlave(Manager1)
                Dim myGetRequestMessage3 As New GetMessage                                  'Check for 8000 v3 next
                ' Create the Variable objects and add them to the GET request.
                myGetRequestMessage3.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413"))
                Dim myResponseMessage3 As ResponseMessage = mySlave3.GetResponse(myGetRequestMessage3, tmpIP)
                If myResponseMessage3.ErrorStatus = ErrorStatus.NoError Then
                    rVal = "DS8000 v3"
                End If

                '#################### Check for 8000 v4 ##########
                Dim mySlave4 As New ManagerSlave(Manager1)
                Dim myGetRequestMessage4 As New GetMessage                                  'Check for 8000 v4 next
                ' Create the Variable objects and add them to the GET request.
                myGetRequestMessage4.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576"))
                Dim myResponseMessage4 As ResponseMessage = mySlave4.GetResponse(myGetRequestMessage4, tmpIP)
                If myResponseMessage4.ErrorStatus = ErrorStatus.NoError Then
                    rVal = "DS8000 v4"
                End If
            End If

            ' Here suffixes are appended instead of replacing the value. If both probes answer,
            ' the result is "DS3008 v1 v2", and if neither answers it stays "DS3008". Callers that
            ' compare against exact strings such as "DS3008 v2" only match when exactly one probe
            ' succeeds.
            If rVal = "DS3002" Or rVal = "DS3008" Then
                strDeviceDescription = ""

                '#################### Check for 3000 v1 ##########
                Dim mySlave1 As New ManagerSlave(Manager1)
                Dim myGetRequestMessage1 As New GetMessage                                  'Check for 3000x v1 first
                ' Create the Variable objects and add them to the GET request.
                myGetRequestMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.4.1.2.92"))
                Dim myResponseMessage1 As ResponseMessage = mySlave1.GetResponse(myGetRequestMessage1, tmpIP)
                If myResponseMessage1.ErrorStatus = ErrorStatus.NoError Then
                    rVal = rVal & " v1"
                End If

                '#################### Check for 3000 v2 ##########
                Dim mySlave2 As New ManagerSlave(Manager1)
                Dim myGetRequestMessage2 As New GetMessage                                  'Check for 3000x v2 next
                ' Create the Variable objects and add them to the GET request.
                myGetRequestMessage2.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.4.1.2.92"))
                Dim myResponseMessage2 As ResponseMessage = mySlave2.GetResponse(myGetRequestMessage2, tmpIP)
                If myResponseMessage2.ErrorStatus = ErrorStatus.NoError Then
                    rVal = rVal & " v2"
                End If
            End If

        Catch ex As Exception
            sysErrorCount += 1
        End Try
        Return rVal
    End Function
#End Region

#Region "Get Number of Bundles"
    ''' <summary>
    ''' Reads the device's transmit and receive bundle counts into the form-level tmpOut and tmpIN,
    ''' as text. On an error status or an exception, both fields keep their earlier values.
    ''' </summary>
    Private Sub GetBundleNumbers(ByVal tmpIP As String)
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim mySlave As New ManagerSlave(Manager1)
            Dim myGetRequestMessage As New GetMessage
            ' Create the Variable objects and add them to the GET request.
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.7.1.1.2.1"))   '### Number of transmit bundles
            myGetRequestMessage.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.1.6.1.1.2.1"))   '### Number of receive bundles
            Dim myResponseMessage As ResponseMessage = mySlave.GetResponse(myGetRequestMessage, tmpIP)
            If myResponseMessage.ErrorStatus = ErrorStatus.NoError Then
                Dim e As Integer = 1
                For Each oVar As Variable In myResponseMessage.Variables
                    Dim devType As String = oVar.Value.ToString
                    ' The position of the reply matches the request order: first transmit, then
                    ' receive.
                    Select Case e
                        Case 1
                            tmpOut = devType
                        Case 2
                            tmpIN = devType
                    End Select
                    e = e + 1
                Next
            End If

        Catch ex As Exception
            sysErrorCount += 1
        End Try
    End Sub

#End Region

End Class
