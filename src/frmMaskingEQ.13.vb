Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Dart.Snmp
Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one fixed-width string from the location code and the eight zone entries and writes
    ''' it to the device at strIP in a single SNMP set.
    ''' </summary>
    Private Sub SetVirtualSpeakerZones()
        Dim response As ResponseMessage
        Dim sm As ManagerSlave
        Dim set_vz_message As SetMessage
        Dim vzString As String

        'This sub routine will save the location code and the associations at the current location
        'Make sure certain zone fields that may be left blank are saved in the string
        If Len(Trim(cbVZ1.Text)) = 0 Then cbVZ1.Text = Space(2)
        If Len(Trim(cbVZ2.Text)) = 0 Then cbVZ2.Text = Space(2)
        If Len(Trim(cbVZ3.Text)) = 0 Then cbVZ3.Text = Space(2)
        If Len(Trim(cbVZ4.Text)) = 0 Then cbVZ4.Text = Space(2)
        If Len(Trim(cbVZ5.Text)) = 0 Then cbVZ5.Text = Space(2)
        If Len(Trim(cbVZ6.Text)) = 0 Then cbVZ6.Text = Space(2)
        If Len(Trim(cbVZ7.Text)) = 0 Then cbVZ7.Text = Space(2)
        If Len(Trim(cbVZ8.Text)) = 0 Then cbVZ8.Text = Space(2)

        ' The second field of each zone is one character, so a blank one becomes a single space.
        ' The padding is written back into the combo boxes.
        If Len(Trim(cbVZ1_A.Text)) = 0 Then cbVZ1_A.Text = Space(1)
        If Len(Trim(cbVZ2_A.Text)) = 0 Then cbVZ2_A.Text = Space(1)
        If Len(Trim(cbVZ3_A.Text)) = 0 Then cbVZ3_A.Text = Space(1)
        If Len(Trim(cbVZ4_A.Text)) = 0 Then cbVZ4_A.Text = Space(1)
        If Len(Trim(cbVZ5_A.Text)) = 0 Then cbVZ5_A.Text = Space(1)
        If Len(Trim(cbVZ6_A.Text)) = 0 Then cbVZ6_A.Text = Space(1)
        If Len(Trim(cbVZ7_A.Text)) = 0 Then cbVZ7_A.Text = Space(1)
        If Len(Trim(cbVZ8_A.Text)) = 0 Then cbVZ8_A.Text = Space(1)

        ' The location code is padded or cut to exactly 10 characters, then each zone adds its
        ' two-character and one-character fields. For example, "AB" becomes "AB" plus 8 spaces,
        ' and eight blank zones add 24 spaces, for 34 in all. Every entry is padded or cut to
        ' its width.
        vzString = Mid$(strLocCode & Space(10), 1, 10) & _
        Mid$(cbVZ1.Text & Space(2), 1, 2) & Mid$(cbVZ1_A.Text & Space(1), 1, 1) & _
        Mid$(cbVZ2.Text & Space(2), 1, 2) & Mid$(cbVZ2_A.Text & Space(1), 1, 1) & _
        Mid$(cbVZ3.Text & Space(2), 1, 2) & Mid$(cbVZ3_A.Text & Space(1), 1, 1) & _
        Mid$(cbVZ4.Text & Space(2), 1, 2) & Mid$(cbVZ4_A.Text & Space(1), 1, 1) & _
        Mid$(cbVZ5.Text & Space(2), 1, 2) & Mid$(cbVZ5_A.Text & Space(1), 1, 1) & _
        Mid$(cbVZ6.Text & Space(2), 1, 2) & Mid$(cbVZ6_A.Text & Space(1), 1, 1) & _
        Mid$(cbVZ7.Text & Space(2), 1, 2) & Mid$(cbVZ7_A.Text & Space(1), 1, 1) & _
        Mid$(cbVZ8.Text & Space(2), 1, 2) & Mid$(cbVZ8_A.Text & Space(1), 1, 1)
        sm = New ManagerSlave(ManagerSM)
        set_vz_message = New SetMessage()

        'Build the SetMessage to be sent to the slave
        set_vz_message.Community = "Private"

        '************************************************************************************************************************

        'UCX24 VSPKR Objects
        'State 1 Zone Object Grouping:
        set_vz_message.Variables.Add(New Variable("1.3.6.1.2.1.1.6.0", New SimpleType.OctetString(vzString)))

        response = sm.GetResponse(set_vz_message, strIP)

        'Lets see if any errors were returned
        If response.ErrorStatus = ErrorStatus.NoError Then
            MsgBox("Virtual Zones saved!")
            ' The button is disabled only on success, so a failed save can be retried.
            btnSaveVzones.Enabled = False
        Else
            MsgBox("There was an error with the SetVirtualSpeaker operation: " & response.ErrorStatus.ToString)
            ' Each rejected set adds one to sysErrorCount.
            sysErrorCount = sysErrorCount + 1
        End If

    End Sub
End Class
