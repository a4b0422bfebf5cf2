' Packs a location code and eight virtual speaker zones into one 34-character string, and writes
' it to a device over SNMP or reads it back. Each zone is a two-character field followed by a
' one-character field. Both directions use the same OID and the same fixed layout, so the reader's
' offsets depend on the writer's padding. The device address comes from strIP, and the write path
' adds to sysErrorCount when the device reports an error. Load only sets the colors used for
' button fills and highlights.
Imports System.IO, System.Drawing.Printing, System.Data.SqlClient, System.Text
Imports PACNFirm
Imports Dart.Snmp
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SNMP manager shared by both zone methods; each call wraps it in a new ManagerSlave to send
    ''' one request and wait for the reply.
    ''' </summary>
    Private WithEvents Manager1 As Dart.Snmp.Manager

    ''' <summary>
    ''' Writes the eight zones from the combo boxes to the device; nothing is sent when booDemoMode
    ''' is True.
    ''' </summary>
    Private Sub SetVirtualSpeakerZones()
        Dim mSnmpResp As ResponseMessage
        Dim mAgent As ManagerSlave
        Dim mRequest As SetMessage
        Dim Value As String

        If booDemoMode = False Then

            ' Empty or whitespace-only zone fields are set to two spaces, so the box shows the
            ' same blank that gets sent.
            If Len(Trim(cbVZ1.Text)) = 0 Then
                cbVZ1.Text = Space(2)
            End If
            If Len(Trim(cbVZ2.Text)) = 0 Then
                cbVZ2.Text = Space(2)
            End If
            If Len(Trim(cbVZ3.Text)) = 0 Then
                cbVZ3.Text = Space(2)
            End If
            If Len(Trim(cbVZ4.Text)) = 0 Then
                cbVZ4.Text = Space(2)
            End If
            If Len(Trim(cbVZ5.Text)) = 0 Then
                cbVZ5.Text = Space(2)
            End If
            If Len(Trim(cbVZ6.Text)) = 0 Then
                cbVZ6.Text = Space(2)
            End If
            If Len(Trim(cbVZ7.Text)) = 0 Then
                cbVZ7.Text = Space(2)
            End If
            If Len(Trim(cbVZ8.Text)) = 0 Then
                cbVZ8.Text = Space(2)
            End If

            ' The one-character fields get a single space for the same reason.
            If Len(Trim(cbVZ1_A.Text)) = 0 Then
                cbVZ1_A.Text = Space(1)
            End If
            If Len(Trim(cbVZ2_A.Text)) = 0 Then
                cbVZ2_A.Text = Space(1)
            End If
            If Len(Trim(cbVZ3_A.Text)) = 0 Then
                cbVZ3_A.Text = Space(1)
            End If
            If Len(Trim(cbVZ4_A.Text)) = 0 Then
                cbVZ4_A.Text = Space(1)
            End If
            If Len(Trim(cbVZ5_A.Text)) = 0 Then
                cbVZ5_A.Text = Space(1)
            End If
            If Len(Trim(cbVZ6_A.Text)) = 0 Then
                cbVZ6_A.Text = Space(1)
            End If
            If Len(Trim(cbVZ7_A.Text)) = 0 Then
                cbVZ7_A.Text = Space(1)
            End If
            If Len(Trim(cbVZ8_A.Text)) = 0 Then
                cbVZ8_A.Text = Space(1)
            End If

            ' Each part is padded with spaces and cut to its width, giving 10 + 8 × 3 = 34
            ' characters. Example: strLocCode "ABC", zone 1 "5" and an empty attribute give "ABC"
            ' plus seven spaces, then "5 " and " ", so zone 1 starts at character 11.
            Value = Mid(strLocCode & Space(10), 1, 10) & Mid(cbVZ1.Text & Space(2), 1, 2) & Mid(cbVZ1_A.Text & Space(1), 1, 1) & Mid(cbVZ2.Text & Space(2), 1, 2) & Mid(cbVZ2_A.Text & Space(1), 1, 1) & Mid(cbVZ3.Text & Space(2), 1, 2) & Mid(cbVZ3_A.Text & Space(1), 1, 1) & Mid(cbVZ4.Text & Space(2), 1, 2) & Mid(cbVZ4_A.Text & Space(1), 1, 1) & Mid(cbVZ5.Text & Space(2), 1, 2) & Mid(cbVZ5_A.Text & Space(1), 1, 1) & Mid(cbVZ6.Text & Space(2), 1, 2) & Mid(cbVZ6_A.Text & Space(1), 1, 1) & Mid(cbVZ7.Text & Space(2), 1, 2) & Mid(cbVZ7_A.Text & Space(1), 1, 1) & Mid(cbVZ8.Text & Space(2), 1, 2) & Mid(cbVZ8_A.Text & Space(1), 1, 1)
            mAgent = New ManagerSlave(Manager1)
            mRequest = New SetMessage
            mRequest.Community = "Private"
            ' The whole string goes as one OctetString to the MIB-II sysLocation object, using the
            ' "Private" community.
            mRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.2.1.1.6.0", New SimpleType.OctetString(Value)))
            mSnmpResp = mAgent.GetResponse(mRequest, strIP)

            ' On success the save button is disabled; on an error status it is left as it was and
            ' the status name is shown.
            If mSnmpResp.ErrorStatus = ErrorStatus.noError Then
                MsgBox("Virtual Zones saved!")
                btnSaveVzones.Enabled = False
            Else
                MsgBox("There was an error with the SetVirtualSpeaker operation: " & mSnmpResp.ErrorStatus.ToString)
                sysErrorCount = sysErrorCount + 1
            End If

        End If

    End Sub


    ''' <summary>
    ''' Reads the same object back into the zone boxes; unlike the write, this runs regardless of
    ''' booDemoMode.
    ''' </summary>
    Private Sub GetVirtualSpeakerZones()
        Dim mSnmpResp As ResponseMessage
        Dim mAgent As ManagerSlave
        Dim mRequest As GetMessage
        Dim mVar As Variable
        Dim Value As String

        mAgent = New ManagerSlave(Manager1)
        mRequest = New GetMessage
        mRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.2.1.1.6.0"))
        mSnmpResp = mAgent.GetResponse(mRequest, strIP)

        ' If the device reports an error, the boxes keep their current text and no message is
        ' shown.
        If mSnmpResp.ErrorStatus = ErrorStatus.noError Then
            For Each mVar In mSnmpResp.Variables
                Value = mVar.Value.ToString
                ' Only a value of exactly 34 characters matches the layout SetVirtualSpeakerZones
                ' writes. The first ten characters, the location code, are skipped, and zone n
                ' starts at 11 + 3 × (n − 1), so zone 8 is at 32 with its one-character field at
                ' 34.
                If Len(Value) = 34 Then
                    ' Label27 also shows zone 1's two-character field.
                    Label27.Text = Mid(Value, 11, 2)
                    cbVZ1.Text = Mid(Value, 11, 2)
                    cbVZ1_A.Text = Mid(Value, 13, 1)
                    cbVZ2.Text = Mid(Value, 14, 2)
                    cbVZ2_A.Text = Mid(Value, 16, 1)
                    cbVZ3.Text = Mid(Value, 17, 2)
                    cbVZ3_A.Text = Mid(Value, 19, 1)
                    cbVZ4.Text = Mid(Value, 20, 2)
                    cbVZ4_A.Text = Mid(Value, 22, 1)
                    cbVZ5.Text = Mid(Value, 23, 2)
                    cbVZ5_A.Text = Mid(Value, 25, 1)
                    cbVZ6.Text = Mid(Value, 26, 2)
                    cbVZ6_A.Text = Mid(Value, 28, 1)
                    cbVZ7.Text = Mid(Value, 29, 2)
                    cbVZ7_A.Text = Mid(Value, 31, 1)
                    cbVZ8.Text = Mid(Value, 32, 2)
                    cbVZ8_A.Text = Mid(Value, 34, 1)
                Else
                    cbVZ1.Text = "  "
                    cbVZ1_A.Text = " "
                    cbVZ2.Text = "  "
                    cbVZ2_A.Text = " "
                    cbVZ3.Text = "  "
                    cbVZ3_A.Text = " "
                    cbVZ4.Text = "  "
                    cbVZ4_A.Text = " "
                    cbVZ5.Text = "  "
                    cbVZ5_A.Text = " "
                    cbVZ6.Text = "  "
                    cbVZ6_A.Text = " "
                    cbVZ7.Text = "  "
                    cbVZ7_A.Text = " "
                    cbVZ8.Text = "  "
                    cbVZ8_A.Text = " "
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Sets the fill, gradient and highlight colors, with a separate set for master buttons.
    ''' </summary>
    Private Sub frmOutput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        fillclr = Color.DeepSkyBlue 'set fill color
        fillGrad = Color.Red 'set fill gradient color
        hlightClr = Color.Yellow 'set color of button when selected
        fillclrM = Color.DarkCyan  'set master fill color
        fillGradM = Color.Black 'set MASTER fill gradient color
        hlightClrM = Color.SpringGreen 'set color of button when selected

    End Sub

End Class
