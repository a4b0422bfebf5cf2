' Steps the level of every sound-masking device listed in ListBox_IP by a given decibel change,
' over SNMP. For each address it looks up the device type, reads that type's channel levels in one
' GetRequest, and passes only the levels above 94 through ReturnLevelAjustment. It then writes all
' of them back in one SetRequest built from per-type address lists. After an accepted write it
' marks the device through SetDirty. Unless booInitiatedByRemote is set, a single message box at
' the end reports whether any write was refused.
Imports System.Runtime.InteropServices
Imports System.Security.Permissions ' Namespace for PermissionSet
Imports System.Windows.Forms
Imports Dart
Imports Dart.Snmp
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' dBChange is handed unchanged to ReturnLevelAjustment for every level that is adjusted, and it
   ''' is echoed in lbldBChange and in the final message. Devices are handled one at a time in list
   ''' order, and a device whose readings all equal 94 gets no write at all.
   ''' </summary>
   Private Sub AutoAdjustMasking(ByVal dBChange As Single)
      Dim Row As Integer
      ' These eight Integers hold the values written back, one per channel slot, and their names
      ' do not follow slot order: slot 1 is lngNewPresetLevel, 2 lngNewTestLevel, 3
      ' lngPresetLevel, 4 lngTestLevel, 5 lngHallwayLevel, 6 lngWaitingLevel, 7 lngNewHallwayLevel
      ' and 8 lngNewWaitingLevel.
      Dim lngPresetLevel As Integer
      Dim lngTestLevel As Integer
      Dim lngHallwayLevel As Integer
      Dim lngWaitingLevel As Integer
      Dim lngNewPresetLevel As Integer
      Dim lngNewTestLevel As Integer
      Dim lngNewHallwayLevel As Integer
      Dim lngNewWaitingLevel As Integer
      ' porc through keni hold the raw readings for slots 1 to 8 in the order the device returned
      ' them, and each is reset to 94 before every device is read.
      Dim porc As Long
      Dim audi As Long
      Dim baro As Long
      Dim polc As Long
      Dim totc As Long
      Dim zong As Long
      Dim hang As Long
      Dim keni As Long
      Dim booManyLevel As Boolean
      Dim strDeviceType As String
      Dim mySlave As ManagerSlave

      Dim getMessage1 As GetMessage
      Dim resMessage1 As ResponseMessage

      Dim mySlave2 As ManagerSlave
      Dim setMessage1 As SetMessage
      Dim resMessage2 As ResponseMessage

      Dim strIP As String
      Dim theVariable As Variable
      Dim TheValue As String
      Dim counter As Integer
      ' Once True, booSetFailed is never cleared inside the loop, so a single refused write
      ' anywhere decides the final message.
      Dim booSetFailed As Boolean

      For Row = 0 To ListBox_IP.Items.Count - 1
         ' Setting SelectedIndex and then reading Text gives the item text of that row, and it
         ' also moves the visible selection down the list as the loop runs.
         ListBox_IP.SelectedIndex = Row
         strIP = ListBox_IP.Text
         ' The returned type string picks both the addresses to read and the addresses to write,
         ' so it must match one of the literals compared below.
         strDeviceType = GetDeviceType(strIP)
         ' A new ManagerSlave bound to Manager1 is created for each device, and a second one is
         ' created later for the write.
         mySlave = New ManagerSlave(Me.Manager1)

         ' A fresh GetMessage per device keeps each request's variables separate: DS8000 v2 asks
         ' for two levels, DS8000 v4 for eight, and the other listed types for four.
         getMessage1 = New GetMessage
         'if the device is a DS3002 v1...
         If strDeviceType = "DS3002 v1" Then
            'Get levels for Preset 1 Channels 1-4
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.413")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.6")) 'Preset1 Chan2 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.4")) 'Preset1 Chan3 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.2")) 'Preset1 Chan4 Level
         ElseIf strDeviceType = "DS3008 v1" Then
            'Get levels for Preset 1 Channels 1-4
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.413")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.6")) 'Preset1 Chan2 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.4")) 'Preset1 Chan3 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.2")) 'Preset1 Chan4 Level
         ElseIf strDeviceType = "DS3002 v2" Then
            'Get levels for Preset 1 Channels 1-4
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.413")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.6")) 'Preset1 Chan2 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.4")) 'Preset1 Chan3 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.2")) 'Preset1 Chan4 Level
         ElseIf strDeviceType = "DS3008 v2" Then
            'Get levels for Preset 1 Channels 1-4
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.413")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.6")) 'Preset1 Chan2 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.4")) 'Preset1 Chan3 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.2")) 'Preset1 Chan4 Level
         ElseIf strDeviceType = "DS8000 v1" Then
            'Get levels for Preset 1 Channels 1-4
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.6")) 'Preset1 Chan2 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.4")) 'Preset1 Chan3 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.2")) 'Preset1 Chan4 Level
         ElseIf strDeviceType = "DS8000 v2" Then
            'Get levels for Preset 1 Channels 1-2
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.2")) 'Preset1 Chan2 Level
         ElseIf strDeviceType = "DS8000 v3" Then
            'Get levels for Preset 1 Channels 1-4
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.6")) 'Preset1 Chan2 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.4")) 'Preset1 Chan3 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.2")) 'Preset1 Chan4 Level
         ElseIf strDeviceType = "DS8000 v4" Then
            'Get levels for Preset 1 Channels 1-8
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576")) 'Preset1 Chan1 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6")) 'Preset1 Chan2 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974")) 'Preset1 Chan3 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52")) 'Preset1 Chan4 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4")) 'Preset1 Chan5 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2")) 'Preset1 Chan6 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50")) 'Preset1 Chan7 Level
            getMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36")) 'Preset1 Chan8 Level
         Else
            ' For any other type no variable is added to the request, and the user is shown this
            ' message once per such device.
            MsgBox("an unknown device was encountered.")
         End If

         'Send the GetRequest message.
         resMessage1 = mySlave.GetResponse(getMessage1, strIP)

         'start each device from the default levels
         porc = 94 : audi = 94 : baro = 94 : polc = 94 : totc = 94 : zong = 94 : hang = 94 : keni = 94

         ' Receive response
         counter = 1
         ' Readings are copied only when the response reports error status 0; otherwise every slot
         ' keeps 94, the all-default check below skips the device, and it is not counted as a
         ' failed write.
         If resMessage1.ErrorStatus = 0 Then
            ' SNMP returns variables in the order they were requested, so counter 1 is the first
            ' address added above, counter 2 the second, and so on.
            For Each theVariable In resMessage1.Variables
               ' Each value goes through its text form and CLng, so a reading whose text is not
               ' numeric makes the conversion throw.
               TheValue = theVariable.Value.ToString
               Select Case counter
                  ' Example: a DS8000 v2 returns two values, which land in porc and audi, while
                  ' baro through keni stay at 94 from the reset.
                  Case 1 : porc = CLng(TheValue) 'temporary with original levels
                  Case 2 : audi = CLng(TheValue) 'temporary with original levels
                  Case 3 : baro = CLng(TheValue) 'temporary with original levels
                  Case 4 : polc = CLng(TheValue) 'temporary with original levels
                  Case 5 : totc = CLng(TheValue) 'temporary with original levels
                  Case 6 : zong = CLng(TheValue) 'temporary with original levels
                  Case 7 : hang = CLng(TheValue) 'temporary with original levels
                  Case 8 : keni = CLng(TheValue) 'temporary with original levels
               End Select
               ' Any response entry beyond the eighth matches no Case and is ignored.
               counter = counter + 1
            Next
         End If
         'let's see if levels match defaults.  If they do, then don't bother altering levels.
         If porc = 94 And audi = 94 And baro = 94 And polc = 94 And totc = 94 And zong = 94 And hang = 94 And keni = 94 Then
            ' Example: if every reading is 94, or the read failed, the jump skips the write,
            ' SetDirty and the label update for this device and goes straight to the next row.
            GoTo NextModule
         End If
         ' The label is rewritten from dBChange for every device, which drops any "+" added for
         ' the previous device; the CSng calls below read the change back from this text.
         lbldBChange.Text = CStr(dBChange)
         ' The branch decides how many slots are adjusted: two for DS8000 v2, all eight for DS8000
         ' v4 and the first four for every other type.
         If strDeviceType = "DS8000 v2" Then
            ' Only readings above 94 go through ReturnLevelAjustment; a reading of 94 or below is
            ' written back unchanged. Example: porc 100 and audi 90 give ReturnLevelAjustment(100,
            ' change) for slot 1 and 90 for slot 2.
            If porc > 94 Then
               lngNewPresetLevel = ReturnLevelAjustment(porc, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewPresetLevel = porc
            End If
            If audi > 94 Then
               lngNewTestLevel = ReturnLevelAjustment(audi, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewTestLevel = audi
            End If
         ElseIf strDeviceType = "DS8000 v4" Then
            ' Same rule as above, applied to all eight slots in order, so slot 3 (baro) ends up in
            ' lngPresetLevel and slot 5 (totc) in lngHallwayLevel.
            If porc > 94 Then
               lngNewPresetLevel = ReturnLevelAjustment(porc, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewPresetLevel = porc
            End If
            If audi > 94 Then
               lngNewTestLevel = ReturnLevelAjustment(audi, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewTestLevel = audi
            End If
            If baro > 94 Then
               lngPresetLevel = ReturnLevelAjustment(baro, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngPresetLevel = baro
            End If
            If polc > 94 Then
               lngTestLevel = ReturnLevelAjustment(polc, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngTestLevel = polc
            End If
            If totc > 94 Then
               lngHallwayLevel = ReturnLevelAjustment(totc, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngHallwayLevel = totc
            End If
            If zong > 94 Then
               lngWaitingLevel = ReturnLevelAjustment(zong, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngWaitingLevel = zong
            End If
            If hang > 94 Then
               lngNewHallwayLevel = ReturnLevelAjustment(hang, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewHallwayLevel = hang
            End If
            If keni > 94 Then
               lngNewWaitingLevel = ReturnLevelAjustment(keni, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewWaitingLevel = keni
            End If
         Else
            ' Four-channel types fill only slots 1 to 4, and slots 5 to 8 are neither computed nor
            ' written for them.
            If porc > 94 Then
               lngNewPresetLevel = ReturnLevelAjustment(porc, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewPresetLevel = porc
            End If
            If audi > 94 Then
               lngNewTestLevel = ReturnLevelAjustment(audi, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngNewTestLevel = audi
            End If
            If baro > 94 Then
               lngPresetLevel = ReturnLevelAjustment(baro, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngPresetLevel = baro
            End If
            If polc > 94 Then
               lngTestLevel = ReturnLevelAjustment(polc, CSng(lbldBChange.Text))
               booManyLevel = True
            Else
               lngTestLevel = polc
            End If
         End If

         mySlave2 = New ManagerSlave(Me.Manager1)
         ' Each device gets a fresh SetMessage, so no variables carry over from the previous
         ' device's write.
         setMessage1 = New SetMessage
         ' Only the write request sets a community string here; the read request above leaves the
         ' GetMessage default in place.
         setMessage1.Community = "Private"
         'if the device is a DS3002 v1...
         If strDeviceType = "DS3002 v1" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.413", New SimpleType.Integer(lngNewPresetLevel)))
            ' Write order matches read order for each type, so slot n is written back to the same
            ' address it was read from.
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.6", New SimpleType.Integer(lngNewTestLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.4", New SimpleType.Integer(lngPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.2", New SimpleType.Integer(lngTestLevel)))
         ElseIf strDeviceType = "DS3008 v1" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.413", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.6", New SimpleType.Integer(lngNewTestLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.4", New SimpleType.Integer(lngPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.2", New SimpleType.Integer(lngTestLevel)))
         ElseIf strDeviceType = "DS3002 v2" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.413", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.6", New SimpleType.Integer(lngNewTestLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.4", New SimpleType.Integer(lngPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.2", New SimpleType.Integer(lngTestLevel)))
         ElseIf strDeviceType = "DS3008 v2" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.413", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.6", New SimpleType.Integer(lngNewTestLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.4", New SimpleType.Integer(lngPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.2", New SimpleType.Integer(lngTestLevel)))
         ElseIf strDeviceType = "DS3008 v3" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("", New SimpleType.Integer(lngNewTestLevel)))
         ElseIf strDeviceType = "DS8000 v1" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.6", New SimpleType.Integer(lngNewTestLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.4", New SimpleType.Integer(lngPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.2", New SimpleType.Integer(lngTestLevel)))
         ElseIf strDeviceType = "DS8000 v2" Then
            ' DS8000 v2 writes just the two adjusted slots, matching the two it read.
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.2", New SimpleType.Integer(lngNewTestLevel)))
         ElseIf strDeviceType = "DS8000 v3" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.6", New SimpleType.Integer(lngNewTestLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.4", New SimpleType.Integer(lngPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.2", New SimpleType.Integer(lngTestLevel)))
         ElseIf strDeviceType = "DS8000 v4" Then
            'preset 1
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576", New SimpleType.Integer(lngNewPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6", New SimpleType.Integer(lngNewTestLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974", New SimpleType.Integer(lngPresetLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52", New SimpleType.Integer(lngTestLevel)))
            ' Slots 5 to 8 are written only for DS8000 v4, which is the only type whose read fills
            ' them.
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4", New SimpleType.Integer(lngHallwayLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2", New SimpleType.Integer(lngWaitingLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50", New SimpleType.Integer(lngNewHallwayLevel)))
            setMessage1.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36", New SimpleType.Integer(lngNewWaitingLevel)))
         End If

         'Send the SetRequest message.
         resMessage2 = mySlave2.GetResponse(setMessage1, strIP)
         ' If successful, set SetDirty
         If resMessage2.ErrorStatus = 0 Then
            ' SetDirty is called only after the device has accepted the write, and the label gains
            ' a sign only for these devices.
            SetDirty(strIP)
            ' InStr gives the position of "-", which is nonzero for a negative change, so the text
            ' stays as it is. Otherwise a plus is prefixed: a change of 2 shows "+2" and a change
            ' of -2 shows "-2".
            If InStr(lbldBChange.Text, "-") Then
            Else
               lbldBChange.Text = "+" + lbldBChange.Text
            End If
         Else
            ' A refused write only records the failure; the loop still goes on to the remaining
            ' devices.
            booSetFailed = True
         End If
' Devices skipped by the all-default check land here, with no write attempted and booSetFailed
' left as it was.
NextModule:
      Next
      ' Repaints the form once all devices are done, so the last label text and list selection are
      ' shown.
      Me.Refresh()
      ' The cursor is restored to the default on every path out of the loop, including when every
      ' device was skipped.
      Me.Cursor = Cursors.Default
      ' When booInitiatedByRemote is set, no message box is shown at all, whatever the outcome of
      ' the writes.
      If booInitiatedByRemote Then
      Else
         If booSetFailed Then
            ' Shown when at least one device refused its write; devices skipped because of
            ' unchanged defaults or failed reads are not counted here.
            MsgBox("one or more soundmasking generators could not be adjusted by " & dBChange & " decibels.", MsgBoxStyle.Exclamation, "Privacy Manager")
         Else
            ' Shown when no write was refused, which also covers the case where every device was
            ' skipped and nothing was written.
            MsgBox("all active soundmasking generators have been adjusted by " & dBChange & " decibels.", MsgBoxStyle.Information, "Privacy Manager")
         End If
      End If
   End Sub

End Class
