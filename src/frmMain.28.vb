Option Explicit On

Imports Dart.Snmp
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports System.Net.Mail
Imports PACNFirm
Imports System.Data.SqlClient


Partial Public Class frmMain
    Inherits Form


    ''' <summary>
    ''' This reads one generator's equalizer settings over SNMP from the device at GenIP, converts
    ''' them to decibels and frequencies, and overwrites row 1 of cmdGenerator. GenName selects
    ''' which generator's variables are requested, and the device type looked up from GenIP selects
    ''' the OID prefix and index set. Errors are shown in message boxes and not raised to the
    ''' caller.
    ''' </summary>
    Private Sub TuneGetCurrentEQ(ByVal GenIP As String, ByVal GenName As String, ByVal booLP12 As Boolean)

        ' RetValue and EQVal are both indexed 0 to 30. RetValue(n) holds the n-th SNMP value in
        ' request order. EQVal uses slot 3 for the level, 4 for the low pass, 5 for the high pass
        ' and 6 to 25 for the band gains. Slots that are never assigned stay 0.
        Dim RetValue(30) As Long, EQVal(30) As Single, f As Integer, DeviceType As String, strSQL As String
        ' This call runs before the Try, so an exception from it reaches the caller directly. The
        ' returned text is compared with the five device-type strings below; any other value adds
        ' no variables, and an empty request is sent.
        DeviceType = GetDeviceType(GenIP)

        Dim oGet As GetMessage, oResponse As ResponseMessage
        Dim oManager As ManagerSlave, screenVariable As String
        Dim oVariable As Variable

        Try
            ' A new ManagerSlave on the form's Manager1 and a new GetMessage are made on every
            ' call, so no variables carry over from an earlier request.
            oManager = New ManagerSlave(Manager1)
            oGet = New GetMessage


            ' Each device type has its own OID prefix. For every generator, the DS3002/DS3008 v1
            ' and v2 lists use the same final indexes and differ only in the prefix.
            If DeviceType = "DS3002 v2" Or DeviceType = "DS3008 v2" Then 'snmp for v2
                ' "Generators A & B" reads only the Gen A variables. The name is stored in genName
                ' exactly as it was passed in.
                If (GenName = "Generator A" Or GenName = "Generators A & B") Then
                    ' Gen A layout: master level at 413, then the 20 band gains six apart from 432
                    ' (125) to 546 (10000), then the nine filter entries.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.413")) 'Gen A Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.432")) 'Gen A eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.438")) 'Gen A eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.444")) 'Gen A eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.450")) 'Gen A eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.456")) 'Gen A eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.462")) 'Gen A eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.468")) 'Gen A eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.474")) 'Gen A eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.480")) 'Gen A eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.486")) 'Gen A eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.492")) 'Gen A eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.498")) 'Gen A eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.504")) 'Gen A eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.510")) 'Gen A eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.516")) 'Gen A eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.522")) 'Gen A eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.528")) 'Gen A eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.534")) 'Gen A eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.540")) 'Gen A eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.546")) 'Gen A eq gain 10000
                    ' These nine filter entries fill slots 22 to 30 in the order written here,
                    ' which is not ascending index order (417, 420, 418, 421, 419, 422, 426, 427,
                    ' 428). The decoding below depends only on this list order, so reordering
                    ' these lines changes which raw value each table sees even though the OIDs
                    ' stay the same.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.417")) 'Gen A eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.420")) 'Gen A eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.418")) 'Gen A eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.421")) 'Gen A eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.419")) 'Gen A eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.422")) 'Gen A eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.426")) ' Gen A eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.427")) ' Gen A eq high pass state
                    ' The last entry added always lands in slot 30. That slot chooses which
                    ' low-pass decoding table is used below and is also stored unchanged as
                    ' genLP12, so whichever variable sits last in a list controls both.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.428")) ' Gen A eq state
                ElseIf (GenName = "Generator B") Then
                    ' Gen B's master level is index 6, far below its gains at 295 to 409. It still
                    ' lands in slot 1 because it is added first.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.6")) 'Gen B Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.295")) 'Gen B eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.301")) 'Gen B eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.307")) 'Gen B eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.313")) 'Gen B eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.319")) 'Gen B eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.325")) 'Gen B eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.331")) 'Gen B eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.337")) 'Gen B eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.343")) 'Gen B eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.349")) 'Gen B eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.355")) 'Gen B eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.361")) 'Gen B eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.367")) 'Gen B eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.373")) 'Gen B eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.379")) 'Gen B eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.385")) 'Gen B eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.391")) 'Gen B eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.397")) 'Gen B eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.403")) 'Gen B eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.409")) 'Gen B eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.280")) 'Gen B eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.283")) 'Gen B eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.281")) 'Gen B eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.284")) 'Gen B eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.282")) 'Gen B eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.285")) 'Gen B eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.289")) 'Gen B eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.290")) 'Gen B eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.291")) 'Gen B eq state
                ElseIf GenName = "Generator C" Then
                    ' Gen C layout: master level at 4, gains six apart from 160 to 274, filter
                    ' entries 145 to 156.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.4")) 'Gen C Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.160")) 'Gen C eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.166")) 'Gen C eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.172")) 'Gen C eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.178")) 'Gen C eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.184")) 'Gen C eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.190")) 'Gen C eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.196")) 'Gen C eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.202")) 'Gen C eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.208")) 'Gen C eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.214")) 'Gen C eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.220")) 'Gen C eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.226")) 'Gen C eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.232")) 'Gen C eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.238")) 'Gen C eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.244")) 'Gen C eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.250")) 'Gen C eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.256")) 'Gen C eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.262")) 'Gen C eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.268")) 'Gen C eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.274")) 'Gen C eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.145")) 'Gen C eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.148")) 'Gen C eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.146")) 'Gen C eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.149")) 'Gen C eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.147")) 'Gen C eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.150")) 'Gen C eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.154")) ' Gen C eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.155")) ' Gen C eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.156")) ' Gen C eq state
                ElseIf GenName = "Generator D" Then
                    ' Gen D's gains run from 25 to 139 in steps of six. Its filter entries, 10 to
                    ' 21, have lower indexes than the gains but are added after them, so they
                    ' still land in slots 22 to 30.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.2")) 'Gen D Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.25")) 'Gen D eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.31")) 'Gen D eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.37")) 'Gen D eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.43")) 'Gen D eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.49")) 'Gen D eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.55")) 'Gen D eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.61")) 'Gen D eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.67")) 'Gen D eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.73")) 'Gen D eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.79")) 'Gen D eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.85")) 'Gen D eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.91")) 'Gen D eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.97")) 'Gen D eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.103")) 'Gen D eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.109")) 'Gen D eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.115")) 'Gen D eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.121")) 'Gen D eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.127")) 'Gen D eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.133")) 'Gen D eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.139")) 'Gen D eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.10")) 'Gen D eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.13")) 'Gen D eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.11")) 'Gen D eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.14")) 'Gen D eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.12")) 'Gen D eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.15")) 'Gen D eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.19")) ' Gen D eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.20")) ' Gen D eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.21")) ' Gen D eq state
                End If

            ElseIf DeviceType = "DS3008 v1" Or DeviceType = "DS3002 v1" Then 'snmp for v1

                ' snmp commands for v1
                If (GenName = "Generator A" Or GenName = "Generators A & B") Then
                    ' This list uses the same final indexes as the v2 Gen A list above, under the
                    ' v1 prefix.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.413")) 'Gen A Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.432")) 'Gen A eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.438")) 'Gen A eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.444")) 'Gen A eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.450")) 'Gen A eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.456")) 'Gen A eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.462")) 'Gen A eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.468")) 'Gen A eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.474")) 'Gen A eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.480")) 'Gen A eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.486")) 'Gen A eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.492")) 'Gen A eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.498")) 'Gen A eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.504")) 'Gen A eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.510")) 'Gen A eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.516")) 'Gen A eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.522")) 'Gen A eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.528")) 'Gen A eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.534")) 'Gen A eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.540")) 'Gen A eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.546")) 'Gen A eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.417")) 'Gen A eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.420")) 'Gen A eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.418")) 'Gen A eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.421")) 'Gen A eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.419")) 'Gen A eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.422")) 'Gen A eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.426")) ' Gen A eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.427")) ' Gen A eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.428")) ' Gen A eq state
                ElseIf GenName = "Generator B" Then
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.6")) 'Gen B Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.295")) 'Gen B eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.301")) 'Gen B eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.307")) 'Gen B eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.313")) 'Gen B eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.319")) 'Gen B eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.325")) 'Gen B eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.331")) 'Gen B eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.337")) 'Gen B eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.343")) 'Gen B eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.349")) 'Gen B eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.355")) 'Gen B eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.361")) 'Gen B eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.367")) 'Gen B eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.373")) 'Gen B eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.379")) 'Gen B eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.385")) 'Gen B eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.391")) 'Gen B eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.397")) 'Gen B eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.403")) 'Gen B eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.409")) 'Gen B eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.280")) 'Gen B eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.283")) 'Gen B eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.281")) 'Gen B eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.284")) 'Gen B eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.282")) 'Gen B eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.285")) 'Gen B eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.289")) ' Gen B eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.290")) ' Gen B eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.291")) ' Gen B eq state
                ElseIf GenName = "Generator C" Then
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.4")) 'Gen C Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.160")) 'Gen C eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.166")) 'Gen C eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.172")) 'Gen C eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.178")) 'Gen C eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.184")) 'Gen C eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.190")) 'Gen C eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.196")) 'Gen C eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.202")) 'Gen C eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.208")) 'Gen C eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.214")) 'Gen C eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.220")) 'Gen C eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.226")) 'Gen C eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.232")) 'Gen C eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.238")) 'Gen C eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.244")) 'Gen C eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.250")) 'Gen C eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.256")) 'Gen C eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.262")) 'Gen C eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.268")) 'Gen C eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.274")) 'Gen C eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.145")) 'Gen C eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.148")) 'Gen C eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.146")) 'Gen C eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.149")) 'Gen C eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.147")) 'Gen C eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.150")) 'Gen C eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.154")) ' Gen C eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.155")) ' Gen C eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.156")) ' Gen C eq state
                ElseIf GenName = "Generator D" Then
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.2")) 'Gen D Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.25")) 'Gen D eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.31")) 'Gen D eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.37")) 'Gen D eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.43")) 'Gen D eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.49")) 'Gen D eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.55")) 'Gen D eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.61")) 'Gen D eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.67")) 'Gen D eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.73")) 'Gen D eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.79")) 'Gen D eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.85")) 'Gen D eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.91")) 'Gen D eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.97")) 'Gen D eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.103")) 'Gen D eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.109")) 'Gen D eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.115")) 'Gen D eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.121")) 'Gen D eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.127")) 'Gen D eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.133")) 'Gen D eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.139")) 'Gen D eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.10")) 'Gen D eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.13")) 'Gen D eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.11")) 'Gen D eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.14")) 'Gen D eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.12")) 'Gen D eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.15")) 'Gen D eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.19")) ' Gen D eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.20")) ' Gen D eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.21")) ' Gen D eq state
                End If

            ElseIf DeviceType = "DS8000 v1" Then 'snmp for v1 DS8000
                If (GenName = "Generator A" Or GenName = "Generators A & B") Then
                    ' DS8000 v1 Gen A indexes are the DS3002/DS3008 Gen A indexes shifted up by
                    ' three: master 416, gains 435 to 549, filter entries 420 to 431.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.416")) 'Gen A Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.435")) 'Gen A eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.441")) 'Gen A eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.447")) 'Gen A eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.453")) 'Gen A eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.459")) 'Gen A eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.465")) 'Gen A eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.471")) 'Gen A eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.477")) 'Gen A eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.483")) 'Gen A eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.489")) 'Gen A eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.495")) 'Gen A eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.501")) 'Gen A eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.507")) 'Gen A eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.513")) 'Gen A eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.519")) 'Gen A eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.525")) 'Gen A eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.531")) 'Gen A eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.537")) 'Gen A eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.543")) 'Gen A eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.549")) 'Gen A eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.420")) 'Gen A eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.423")) 'Gen A eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.421")) 'Gen A eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.424")) 'Gen A eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.422")) 'Gen A eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.425")) 'Gen A eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.429")) ' Gen A eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.430")) ' Gen A eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.431")) ' Gen A eq state
                ElseIf GenName = "Generator B" Then
                    ' DS8000 v1 Gen B does not use one contiguous block: gains are at 298 to 412,
                    ' filter frequency, Q and gain at 154 to 159, and the states at 292 to 294.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.6")) 'Gen B Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.298")) 'Gen B eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.304")) 'Gen B eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.310")) 'Gen B eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.316")) 'Gen B eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.322")) 'Gen B eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.328")) 'Gen B eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.334")) 'Gen B eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.340")) 'Gen B eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.346")) 'Gen B eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.352")) 'Gen B eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.358")) 'Gen B eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.364")) 'Gen B eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.370")) 'Gen B eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.376")) 'Gen B eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.382")) 'Gen B eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.388")) 'Gen B eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.394")) 'Gen B eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.400")) 'Gen B eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.406")) 'Gen B eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.412")) 'Gen B eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.154")) 'Gen B eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.157")) 'Gen B eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.155")) 'Gen B eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.158")) 'Gen B eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.156")) 'Gen B eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.159")) 'Gen B eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.292")) ' Gen B eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.293")) ' Gen B eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.294")) ' Gen B eq state
                ElseIf GenName = "Generator C" Then
                    ' DS8000 v1 Gen C places its gains from 34 to 148, above its filter entries at
                    ' 19 to 30.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.4")) 'Gen C Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.34")) 'Gen C eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.40")) 'Gen C eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.46")) 'Gen C eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.52")) 'Gen C eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.58")) 'Gen C eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.64")) 'Gen C eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.70")) 'Gen C eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.76")) 'Gen C eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.82")) 'Gen C eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.88")) 'Gen C eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.94")) 'Gen C eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.100")) 'Gen C eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.106")) 'Gen C eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.112")) 'Gen C eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.118")) 'Gen C eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.124")) 'Gen C eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.130")) 'Gen C eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.136")) 'Gen C eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.142")) 'Gen C eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.148")) 'Gen C eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.19")) 'Gen C eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.22")) 'Gen C eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.20")) 'Gen C eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.23")) 'Gen C eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.21")) 'Gen C eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.24")) 'Gen C eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.28")) ' Gen C eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.29")) ' Gen C eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.30")) ' Gen C eq state
                ElseIf GenName = "Generator D" Then
                    ' DS8000 v1 Gen D: master level 2, gains 169 to 283, filter frequency, Q and
                    ' gain at 10 to 15, states at 163 to 165.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.2")) 'Gen D Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.169")) 'Gen D eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.175")) 'Gen D eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.181")) 'Gen D eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.187")) 'Gen D eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.193")) 'Gen D eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.199")) 'Gen D eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.205")) 'Gen D eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.211")) 'Gen D eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.217")) 'Gen D eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.223")) 'Gen D eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.229")) 'Gen D eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.235")) 'Gen D eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.241")) 'Gen D eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.247")) 'Gen D eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.253")) 'Gen D eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.259")) 'Gen D eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.265")) 'Gen D eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.271")) 'Gen D eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.277")) 'Gen D eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.283")) 'Gen D eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.10")) 'Gen D eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.13")) 'Gen D eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.11")) 'Gen D eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.14")) 'Gen D eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.12")) 'Gen D eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.15")) 'Gen D eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.163")) ' Gen D eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.164")) ' Gen D eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.165")) ' Gen D eq state
                End If
            ElseIf DeviceType = "DS8000 v2" Then 'SNMP for v2 DS8000
                ' DS8000 v2 has lists for Generator A (also used for "Generators A & B") and for
                ' Generator B only. For Generator C or D no variable is added, so the request goes
                ' out empty.
                If (GenName = "Generator A" Or GenName = "Generators A & B") Then
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.142")) 'Gen A Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.161")) 'Gen A eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.167")) 'Gen A eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.173")) 'Gen A eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.179")) 'Gen A eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.185")) 'Gen A eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.191")) 'Gen A eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.197")) 'Gen A eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.203")) 'Gen A eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.209")) 'Gen A eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.215")) 'Gen A eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.221")) 'Gen A eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.227")) 'Gen A eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.233")) 'Gen A eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.239")) 'Gen A eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.245")) 'Gen A eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.251")) 'Gen A eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.257")) 'Gen A eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.263")) 'Gen A eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.269")) 'Gen A eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.275")) 'Gen A eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.146")) 'Gen A eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.149")) 'Gen A eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.147")) 'Gen A eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.150")) 'Gen A eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.148")) 'Gen A eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.151")) ' Gen A eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.155")) ' Gen A eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.156")) ' Gen A eq  state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.157")) ' Gen A eq  state
                ElseIf GenName = "Generator B" Then
                    ' DS8000 v2 Gen B: master level 2, gains 24 to 138, filter entries 146 to 151,
                    ' states 18 to 20.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.2")) 'Gen B Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.24")) 'Gen B eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.30")) 'Gen B eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.36")) 'Gen B eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.42")) 'Gen B eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.48")) 'Gen B eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.54")) 'Gen B eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.60")) 'Gen B eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.66")) 'Gen B eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.72")) 'Gen B eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.78")) 'Gen B eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.84")) 'Gen B eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.90")) 'Gen B eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.96")) 'Gen B eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.102")) 'Gen B eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.108")) 'Gen B eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.114")) 'Gen B eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.120")) 'Gen B eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.126")) 'Gen B eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.132")) 'Gen B eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.138")) 'Gen B eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.146")) 'Gen B eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.149")) 'Gen B eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.147")) 'Gen B eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.150")) 'Gen B eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.148")) 'Gen B eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.151")) 'Gen B eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.18")) ' Gen B eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.19")) ' Gen B eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.20")) ' Gen B eq state
                End If
            ElseIf DeviceType = "DS8000 v3" Then 'SNMP for v3 DS8000
                If (GenName = "Generator A" Or GenName = "Generators A & B") Then
                    ' DS8000 v3 Gen A uses the same final indexes as the DS3002/DS3008 Gen A
                    ' lists; only the prefix differs.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.413")) 'Gen A Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.432")) 'Gen A eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.438")) 'Gen A eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.444")) 'Gen A eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.450")) 'Gen A eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.456")) 'Gen A eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.462")) 'Gen A eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.468")) 'Gen A eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.474")) 'Gen A eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.480")) 'Gen A eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.486")) 'Gen A eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.492")) 'Gen A eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.498")) 'Gen A eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.504")) 'Gen A eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.510")) 'Gen A eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.516")) 'Gen A eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.522")) 'Gen A eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.528")) 'Gen A eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.534")) 'Gen A eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.540")) 'Gen A eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.546")) 'Gen A eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.417")) 'Gen A eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.420")) 'Gen A eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.418")) 'Gen A eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.421")) 'Gen A eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.419")) 'Gen A eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.422")) 'Gen A eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.426")) ' Gen A eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.427")) ' Gen A eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.428")) ' Gen A eq state
                ElseIf GenName = "Generator B" Then
                    ' DS8000 v3 Gen B combines two index sets. Its gains (295 to 409) and states
                    ' (289 to 291) match DS3002/DS3008 Gen B, while its filter entries (154 to
                    ' 159) match DS8000 v1 Gen B.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.6")) 'Gen B Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.295")) 'Gen B eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.301")) 'Gen B eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.307")) 'Gen B eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.313")) 'Gen B eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.319")) 'Gen B eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.325")) 'Gen B eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.331")) 'Gen B eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.337")) 'Gen B eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.343")) 'Gen B eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.349")) 'Gen B eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.355")) 'Gen B eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.361")) 'Gen B eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.367")) 'Gen B eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.373")) 'Gen B eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.379")) 'Gen B eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.385")) 'Gen B eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.391")) 'Gen B eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.397")) 'Gen B eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.403")) 'Gen B eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.409")) 'Gen B eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.154")) 'Gen B eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.157")) 'Gen B eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.155")) 'Gen B eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.158")) 'Gen B eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.156")) 'Gen B eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.159")) 'Gen B eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.289")) ' Gen B eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.290")) ' Gen B eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.291")) ' Gen B eq state
                ElseIf GenName = "Generator C" Then
                    ' DS8000 v3 Gen C and Gen D use the same final indexes as DS8000 v1 Gen C and
                    ' Gen D.
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.4")) 'Gen C Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.34")) 'Gen C eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.40")) 'Gen C eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.46")) 'Gen C eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.52")) 'Gen C eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.58")) 'Gen C eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.64")) 'Gen C eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.70")) 'Gen C eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.76")) 'Gen C eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.82")) 'Gen C eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.88")) 'Gen C eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.94")) 'Gen C eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.100")) 'Gen C eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.106")) 'Gen C eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.112")) 'Gen C eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.118")) 'Gen C eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.124")) 'Gen C eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.130")) 'Gen C eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.136")) 'Gen C eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.142")) 'Gen C eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.148")) 'Gen C eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.19")) 'Gen C eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.22")) 'Gen C eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.20")) 'Gen C eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.23")) 'Gen C eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.21")) 'Gen C eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.24")) 'Gen C eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.28")) ' Gen C eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.29")) ' Gen C eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.30")) ' Gen C eq state
                ElseIf GenName = "Generator D" Then
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.2")) 'Gen D Master Level
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.169")) 'Gen D eq gain 125
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.175")) 'Gen D eq gain 160
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.181")) 'Gen D eq gain 200
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.187")) 'Gen D eq gain 250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.193")) 'Gen D eq gain 315
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.199")) 'Gen D eq gain 400
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.205")) 'Gen D eq gain 500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.211")) 'Gen D eq gain 630
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.217")) 'Gen D eq gain 800
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.223")) 'Gen D eq gain 1000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.229")) 'Gen D eq gain 1250
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.235")) 'Gen D eq gain 1600
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.241")) 'Gen D eq gain 2000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.247")) 'Gen D eq gain 2500
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.253")) 'Gen D eq gain 3150
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.259")) 'Gen D eq gain 4000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.265")) 'Gen D eq gain 5000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.271")) 'Gen D eq gain 6300
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.277")) 'Gen D eq gain 8000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.283")) 'Gen D eq gain 10000
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.10")) 'Gen D eq low pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.13")) 'Gen D eq high pass freq
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.11")) 'Gen D eq low pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.14")) 'Gen D eq high pass Q
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.12")) 'Gen D eq low pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.15")) 'Gen D eq high pass gain
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.163")) ' Gen D eq low pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.164")) ' Gen D eq high pass state
                    oGet.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.165")) ' Gen D eq state
                End If
            End If

            ' One Get request carries all 30 variables to GenIP. Under the SNMP standard the
            ' response lists its variable bindings in the same order as the request, and that
            ' order is the only thing tying each value to its meaning in the decoding below. If
            ' this call throws, control jumps straight to the outer Catch and the database update
            ' is skipped. An error status in the reply also skips the update, after a message.
            oResponse = oManager.GetResponse(oGet, GenIP)
            ' A nonzero SNMP error status skips all decoding; none of the returned values are
            ' read, even partially.
            If oResponse.ErrorStatus = ErrorStatus.NoError Then

                ' Slots start at 1 so that RetValue(n) holds the n-th variable added above; slot 0
                ' is never written. Every branch adds exactly 30 variables, which matches the
                ' upper bound of RetValue. If the response held a 31st binding, the store below
                ' would throw IndexOutOfRangeException, and the outer Catch would report it with
                ' no database update.
                f = 1
                ' Values are stored in response order. If the device returns fewer than 30
                ' bindings, the remaining slots keep 0, and each table below then handles them as
                ' an unmatched or zero value.
                For Each oVariable In oResponse.Variables
                    screenVariable = (oVariable.Value.ToString)
                    ' Val reads the leading number of the text and gives 0 for text that does not
                    ' start with one, so a non-numeric or empty reply becomes 0 instead of raising
                    ' an exception. CLng then rounds any fraction to the nearest whole number.
                    ' Negative replies, such as those compared against slot 28, keep their sign
                    ' through both steps.
                    RetValue(f) = CLng(Val(oVariable.Value.ToString))
                    f = f + 1
                Next

                ' This is an exact-match lookup from the raw master level to decibels. A raw value
                ' missing from the list leaves EQVal(3) at its initial 0, which cannot be told
                ' apart from a real 0 dB reading (raw 9490626). The table runs from -100 to +12
                ' dB: 10 dB steps up to -30, 2 dB steps from -30 to -20, then 0.5 dB steps. Any
                ' new entry must be the exact integer the device returns, since nothing between
                ' two entries is matched.
                If RetValue(1) = 94 Then 'Main Level
                    EQVal(3) = -100.0
                ElseIf RetValue(1) = 300 Then
                    EQVal(3) = -90.0
                ElseIf RetValue(1) = 949 Then
                    EQVal(3) = -80.0
                ElseIf RetValue(1) = 3001 Then
                    EQVal(3) = -70.0
                ElseIf RetValue(1) = 9490 Then
                    EQVal(3) = -60.0
                ElseIf RetValue(1) = 30011 Then
                    EQVal(3) = -50.0
                ElseIf RetValue(1) = 94906 Then
                    EQVal(3) = -40.0
                ElseIf RetValue(1) = 300119 Then
                    ' Below -30 dB the table only has 10 dB points (-40, -50 and so on down to
                    ' -100). A device level between two of those points matches nothing and is
                    ' stored as 0.
                    EQVal(3) = -30.0
                ElseIf RetValue(1) = 377828 Then
                    EQVal(3) = -28.0
                ElseIf RetValue(1) = 475658 Then
                    EQVal(3) = -26.0
                ElseIf RetValue(1) = 598818 Then
                    EQVal(3) = -24.0
                ElseIf RetValue(1) = 753867 Then
                    EQVal(3) = -22.0
                ElseIf RetValue(1) = 949062 Then
                    EQVal(3) = -20.0
                ElseIf RetValue(1) = 1005298 Then
                    EQVal(3) = -19.5
                ElseIf RetValue(1) = 1064865 Then
                    EQVal(3) = -19.0
                ElseIf RetValue(1) = 1127963 Then
                    EQVal(3) = -18.5
                ElseIf RetValue(1) = 1194799 Then
                    EQVal(3) = -18.0
                ElseIf RetValue(1) = 1265595 Then
                    EQVal(3) = -17.5
                ElseIf RetValue(1) = 1340586 Then
                    EQVal(3) = -17.0
                ElseIf RetValue(1) = 1420021 Then
                    EQVal(3) = -16.5
                ElseIf RetValue(1) = 1504162 Then
                    EQVal(3) = -16.0
                ElseIf RetValue(1) = 1593290 Then
                    EQVal(3) = -15.5
                ElseIf RetValue(1) = 1687698 Then
                    EQVal(3) = -15.0
                ElseIf RetValue(1) = 1787700 Then
                    EQVal(3) = -14.5
                ElseIf RetValue(1) = 1893628 Then
                    EQVal(3) = -14.0
                ElseIf RetValue(1) = 2005833 Then
                    EQVal(3) = -13.5
                ElseIf RetValue(1) = 2124686 Then
                    EQVal(3) = -13.0
                ElseIf RetValue(1) = 2250582 Then
                    EQVal(3) = -12.5
                ElseIf RetValue(1) = 2383937 Then
                    EQVal(3) = -12.0
                ElseIf RetValue(1) = 2525194 Then
                    EQVal(3) = -11.5
                ElseIf RetValue(1) = 2674821 Then
                    EQVal(3) = -11.0
                ElseIf RetValue(1) = 2833315 Then
                    EQVal(3) = -10.5
                ElseIf RetValue(1) = 3001199 Then
                    EQVal(3) = -10
                ElseIf RetValue(1) = 3179031 Then
                    EQVal(3) = -9.5
                ElseIf RetValue(1) = 3367401 Then
                    EQVal(3) = -9
                ElseIf RetValue(1) = 3566932 Then
                    EQVal(3) = -8.5
                ElseIf RetValue(1) = 3778286 Then
                    EQVal(3) = -8.0
                ElseIf RetValue(1) = 4002164 Then
                    EQVal(3) = -7.5
                ElseIf RetValue(1) = 4239307 Then
                    EQVal(3) = -7.0
                ElseIf RetValue(1) = 4490501 Then
                    EQVal(3) = -6.5
                ElseIf RetValue(1) = 4756580 Then
                    EQVal(3) = -6.0
                ElseIf RetValue(1) = 5038425 Then
                    EQVal(3) = -5.5
                ElseIf RetValue(1) = 5336971 Then
                    EQVal(3) = -5.0
                ElseIf RetValue(1) = 5653206 Then
                    EQVal(3) = -4.5
                ElseIf RetValue(1) = 5988180 Then
                    EQVal(3) = -4.0
                ElseIf RetValue(1) = 6343002 Then
                    EQVal(3) = -3.5
                ElseIf RetValue(1) = 6718849 Then
                    EQVal(3) = -3.0
                ElseIf RetValue(1) = 7116965 Then
                    EQVal(3) = -2.5
                ElseIf RetValue(1) = 7538672 Then
                    EQVal(3) = -2.0
                ElseIf RetValue(1) = 7985367 Then
                    EQVal(3) = -1.5
                ElseIf RetValue(1) = 8458529 Then
                    EQVal(3) = -1.0
                ElseIf RetValue(1) = 8959729 Then
                    EQVal(3) = -0.5
                ElseIf RetValue(1) = 9490626 Then
                    ' Raw 9490626 is the 0 dB point of this table. Each 10 dB step changes the raw
                    ' value by a factor of about 3.162: +10 dB is 30011996 and -10 dB is 3001199.
                    ' Each 20 dB step is a factor of about 10, e.g. 949062 at -20 dB and 94906 at
                    ' -40 dB.
                    EQVal(3) = 0
                ElseIf RetValue(1) = 10052981 Then
                    EQVal(3) = 0.5
                ElseIf RetValue(1) = 10648658 Then
                    EQVal(3) = 1.0
                ElseIf RetValue(1) = 11279630 Then
                    EQVal(3) = 1.5
                ElseIf RetValue(1) = 11947990 Then
                    EQVal(3) = 2.0
                ElseIf RetValue(1) = 12655953 Then
                    EQVal(3) = 2.5
                ElseIf RetValue(1) = 13405866 Then
                    EQVal(3) = 3.0
                ElseIf RetValue(1) = 14200213 Then
                    EQVal(3) = 3.5
                ElseIf RetValue(1) = 15041629 Then
                    EQVal(3) = 4.0
                ElseIf RetValue(1) = 15932901 Then
                    EQVal(3) = 4.5
                ElseIf RetValue(1) = 16876985 Then
                    EQVal(3) = 5.0
                ElseIf RetValue(1) = 17877009 Then
                    EQVal(3) = 5.5
                ElseIf RetValue(1) = 18936289 Then
                    EQVal(3) = 6.0
                ElseIf RetValue(1) = 20058335 Then
                    EQVal(3) = 6.5
                ElseIf RetValue(1) = 21246866 Then
                    EQVal(3) = 7.0
                ElseIf RetValue(1) = 22505822 Then
                    EQVal(3) = 7.5
                ElseIf RetValue(1) = 23839375 Then
                    EQVal(3) = 8.0
                ElseIf RetValue(1) = 25251947 Then
                    EQVal(3) = 8.5
                ElseIf RetValue(1) = 26748219 Then
                    EQVal(3) = 9.0
                ElseIf RetValue(1) = 28333151 Then
                    EQVal(3) = 9.5
                ElseIf RetValue(1) = 30011996 Then
                    EQVal(3) = 10.0
                ElseIf RetValue(1) = 31790318 Then
                    EQVal(3) = 10.5
                ElseIf RetValue(1) = 33674013 Then
                    EQVal(3) = 11.0
                ElseIf RetValue(1) = 35669324 Then
                    EQVal(3) = 11.5
                ElseIf RetValue(1) = 37782864 Then
                    EQVal(3) = 12.0
                End If

                ' Eq_ValtodB converts each raw band value. Slots 2 to 21 hold the 20 gains in list
                ' order, so EQVal(6) receives the second variable added and EQVal(25) the
                ' twenty-first, whatever band those lines name.
                EQVal(6) = Eq_ValtodB(RetValue(2)) 'Gain 125
                EQVal(7) = Eq_ValtodB(RetValue(3)) 'Gain 160
                EQVal(8) = Eq_ValtodB(RetValue(4)) 'Gain 200
                EQVal(9) = Eq_ValtodB(RetValue(5)) 'Gain 250
                EQVal(10) = Eq_ValtodB(RetValue(6)) 'Gain 315
                EQVal(11) = Eq_ValtodB(RetValue(7)) 'Gain 400
                EQVal(12) = Eq_ValtodB(RetValue(8)) 'Gain 500
                EQVal(13) = Eq_ValtodB(RetValue(9)) 'Gain 630
                EQVal(14) = Eq_ValtodB(RetValue(10)) 'Gain 800
                EQVal(15) = Eq_ValtodB(RetValue(11)) 'Gain 1000
                EQVal(16) = Eq_ValtodB(RetValue(12)) 'Gain 1250
                EQVal(17) = Eq_ValtodB(RetValue(13)) 'Gain 1600
                EQVal(18) = Eq_ValtodB(RetValue(14)) 'Gain 2000
                EQVal(19) = Eq_ValtodB(RetValue(15)) 'Gain 2500
                EQVal(20) = Eq_ValtodB(RetValue(16)) 'Gain 3150
                EQVal(21) = Eq_ValtodB(RetValue(17)) 'Gain 4000
                EQVal(22) = Eq_ValtodB(RetValue(18)) 'Gain 5000
                EQVal(23) = Eq_ValtodB(RetValue(19)) 'Gain 6300
                EQVal(24) = Eq_ValtodB(RetValue(20)) 'Gain 8000
                EQVal(25) = Eq_ValtodB(RetValue(21)) 'Gain 10000

                ' Slot 24 is matched against five raw values that give the high-pass frequencies
                ' 125 to 315; any other value leaves EQVal(5) at 0. The raw value grows as the
                ' frequency falls, from 2145658337 for 315 up to 2147196181 for 125. As with the
                ' low-pass table, the string is converted to Single when it is assigned.
                If RetValue(24) = 2145658337 Then
                    EQVal(5) = "315"
                End If
                If RetValue(24) = 2146333858 Then
                    EQVal(5) = "250"
                End If
                If RetValue(24) = 2146747758 Then
                    EQVal(5) = "200"
                End If
                If RetValue(24) = 2147012669 Then
                    EQVal(5) = "160"
                End If
                If RetValue(24) = 2147196181 Then
                    EQVal(5) = "125"
                End If
                ' Slot 30 selects which of two tables decodes slot 28. Zero uses the table of
                ' negative raw values; any other value, including a reply that Val turned into
                ' something nonzero, uses the table of positive ones. Both tables list the same 33
                ' frequencies from 250 to 10000, but each frequency has a different raw value in
                ' each, so a slot 28 value only means something together with slot 30. No match in
                ' the chosen table leaves EQVal(4) at 0.
                If RetValue(30) = 0 Then
                    ' These are separate If blocks rather than ElseIf, so every comparison runs.
                    ' All raw values in the table are distinct, though, so at most one assignment
                    ' takes effect. In this table the raw value rises toward zero as the frequency
                    ' rises, e.g. -2078332718 for 250 and -282721585 for 10000.
                    If RetValue(28) = -2078332718 Then
                        EQVal(4) = "250"
                    End If
                    If RetValue(28) = -2070182230 Then
                        EQVal(4) = "280"
                    End If
                    If RetValue(28) = -2060712234 Then
                        EQVal(4) = "315"
                    End If
                    If RetValue(28) = -2049940228 Then
                        EQVal(4) = "355"
                    End If
                    If RetValue(28) = -2037885889 Then
                        EQVal(4) = "400"
                    End If
                    If RetValue(28) = -2024570955 Then
                        EQVal(4) = "450"
                    End If
                    If RetValue(28) = -2011337926 Then
                        EQVal(4) = "500"
                    End If
                    If RetValue(28) = -1995564952 Then
                        EQVal(4) = "560"
                    End If
                    If RetValue(28) = -1977307994 Then
                        EQVal(4) = "630"
                    End If
                    If RetValue(28) = -1956630562 Then
                        EQVal(4) = "710"
                    End If
                    If RetValue(28) = -1933602961 Then
                        EQVal(4) = "800"
                    End If
                    If RetValue(28) = -1908301482 Then
                        EQVal(4) = "900"
                    End If
                    If RetValue(28) = -1883292613 Then
                        EQVal(4) = "1000"
                    End If
                    If RetValue(28) = -1853658160 Then
                        EQVal(4) = "1120"
                    End If
                    If RetValue(28) = -1822004187 Then
                        EQVal(4) = "1250"
                    End If
                    If RetValue(28) = -1786043297 Then
                        EQVal(4) = "1400"
                    End If
                    If RetValue(28) = -1738997969 Then
                        EQVal(4) = "1600"
                    End If
                    If RetValue(28) = -1692939602 Then
                        EQVal(4) = "1800"
                    End If
                    If RetValue(28) = -1647822159 Then
                        EQVal(4) = "2000"
                    End If
                    If RetValue(28) = -1594862106 Then
                        EQVal(4) = "2240"
                    End If
                    If RetValue(28) = -1538865019 Then
                        EQVal(4) = "2500"
                    End If
                    If RetValue(28) = -1475924620 Then
                        EQVal(4) = "2800"
                    End If
                    If RetValue(28) = -1404604886 Then
                        EQVal(4) = "3150"
                    End If
                    If RetValue(28) = -1325665801 Then
                        EQVal(4) = "3550"
                    End If
                    If RetValue(28) = -1239850262 Then
                        EQVal(4) = "4000"
                    End If
                    If RetValue(28) = -1147853924 Then
                        EQVal(4) = "4500"
                    End If
                    If RetValue(28) = -1059021738 Then
                        EQVal(4) = "5000"
                    End If
                    If RetValue(28) = -956121321 Then
                        EQVal(4) = "5600"
                    End If
                    If RetValue(28) = -840508898 Then
                        EQVal(4) = "6300"
                    End If
                    If RetValue(28) = -713332172 Then
                        EQVal(4) = "7100"
                    End If
                    If RetValue(28) = -575416509 Then
                        EQVal(4) = "8000"
                    End If
                    If RetValue(28) = -427161056 Then
                        EQVal(4) = "9000"
                    End If
                    If RetValue(28) = -282721585 Then
                        EQVal(4) = "10000"
                    End If
                Else
                    ' In this table the raw value falls as the frequency rises, from 2050362754
                    ' for 250 to 404468153 for 10000. The frequencies are written as strings but
                    ' EQVal is Single, so each one is converted on assignment: EQVal(4) ends up
                    ' holding the number 1000, not the text "1000".
                    If RetValue(28) = 2050362754 Then
                        EQVal(4) = "250"
                    End If
                    If RetValue(28) = 2039007415 Then
                        EQVal(4) = "280"
                    End If
                    If RetValue(28) = 2025838980 Then
                        EQVal(4) = "315"
                    End If
                    If RetValue(28) = 2010893447 Then
                        EQVal(4) = "355"
                    End If
                    If RetValue(28) = 1994211482 Then
                        EQVal(4) = "400"
                    End If
                    If RetValue(28) = 1975838233 Then
                        EQVal(4) = "450"
                    End If
                    If RetValue(28) = 1957634275 Then
                        EQVal(4) = "500"
                    End If
                    If RetValue(28) = 1936010798 Then
                        EQVal(4) = "560"
                    End If
                    If RetValue(28) = 1911085142 Then
                        EQVal(4) = "630"
                    End If
                    If RetValue(28) = 1882991469 Then
                        EQVal(4) = "710"
                    End If
                    If RetValue(28) = 1851879573 Then
                        EQVal(4) = "800"
                    End If
                    If RetValue(28) = 1817913573 Then
                        EQVal(4) = "900"
                    End If
                    If RetValue(28) = 1784570914 Then
                        EQVal(4) = "1000"
                    End If
                    If RetValue(28) = 1745366618 Then
                        EQVal(4) = "1120"
                    End If
                    If RetValue(28) = 1703867693 Then
                        EQVal(4) = "1250"
                    End If
                    If RetValue(28) = 1657210811 Then
                        EQVal(4) = "1400"
                    End If
                    If RetValue(28) = 1596987371 Then
                        EQVal(4) = "1600"
                    End If
                    If RetValue(28) = 1538959524 Then
                        EQVal(4) = "1800"
                    End If
                    If RetValue(28) = 1483049894 Then
                        EQVal(4) = "2000"
                    End If
                    If RetValue(28) = 1418650242 Then
                        EQVal(4) = "2240"
                    End If
                    If RetValue(28) = 1352064304 Then
                        EQVal(4) = "2500"
                    End If
                    If RetValue(28) = 1279157642 Then
                        EQVal(4) = "2800"
                    End If
                    If RetValue(28) = 1199142714 Then
                        EQVal(4) = "3150"
                    End If
                    If RetValue(28) = 1113965272 Then
                        EQVal(4) = "3550"
                    End If
                    If RetValue(28) = 1025621547 Then
                        EQVal(4) = "4000"
                    End If
                    If RetValue(28) = 936104009 Then
                        EQVal(4) = "4500"
                    End If
                    If RetValue(28) = 855025540 Then
                        EQVal(4) = "5000"
                    End If
                    If RetValue(28) = 768021668 Then
                        EQVal(4) = "5600"
                    End If
                    If RetValue(28) = 679558019 Then
                        EQVal(4) = "6300"
                    End If
                    If RetValue(28) = 594150495 Then
                        EQVal(4) = "7100"
                    End If
                    If RetValue(28) = 516272690 Then
                        EQVal(4) = "8000"
                    End If
                    If RetValue(28) = 450360301 Then
                        EQVal(4) = "9000"
                    End If
                    If RetValue(28) = 404468153 Then
                        EQVal(4) = "10000"
                    End If
                End If

            Else
                ' This shows a message, resets the cursor and leaves without touching the
                ' database, so the stored values are kept.
                MsgBox("There was an error with the Tune - Get operation: " & oResponse.ErrorStatus.ToString)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'Update the On-Line Database
            Using NewSQLConnection As New SqlConnection("Data Source=" & strRemoteDataPath & ";Initial Catalog=soldevan;Integrated Security=True;MultipleActiveResultSets=True")
                ' The update runs after the SNMP section only when the Get reported no error
                ' status. Open sits outside the inner Try, so a connection failure is handled by
                ' the outer Catch, which shows the same message.
                NewSQLConnection.Open()
                Try
                    ' Every value reaches the statement only through a named parameter; each
                    ' parameter name matches its column, and the statement text itself is fixed.
                    strSQL = "UPDATE cmdGenerator SET [genDeviceIP] = @genDeviceIP, [genName] = @genName, " _
                        & "[genLevel] = @genLevel, [genLowPass] = @genLowPass, [genHighPass] = @genHighPass, " _
                        & "[gen125] = @gen125, [gen160] = @gen160, [gen200] = @gen200, [gen250] = @gen250, " _
                        & "[gen315] = @gen315, [gen400] = @gen400, [gen500] = @gen500, [gen630] = @gen630, " _
                        & "[gen800] = @gen800, [gen1000] = @gen1000, [gen1250] = @gen1250, [gen1600] = @gen1600, " _
                        & "[gen2000] = @gen2000, [gen2500] = @gen2500, [gen3150] = @gen3150, [gen4000] = @gen4000, " _
                        & "[gen5000] = @gen5000, [gen6300] = @gen6300, [gen8000] = @gen8000, [gen10000] = @gen10000, [genLP12] = @genLP12"
                    ' Only row 1 is ever updated. Each call overwrites the previous one with
                    ' whichever generator was read last, and genName records which that was. If no
                    ' row has genRowNumber 1, the UPDATE affects no rows and raises no error.
                    strSQL = strSQL & " WHERE genRowNumber = 1"

                    Using SQLCmd As New SqlCommand(strSQL, NewSQLConnection)
                        ' If(..., "") replaces Nothing with an empty string. SqlClient treats a
                        ' parameter whose value is Nothing as not supplied and the command then
                        ' fails, so both text parameters are guarded this way. The EQVal and
                        ' RetValue entries are value types and are never Nothing.
                        SQLCmd.Parameters.AddWithValue("@genDeviceIP", If(GenIP, ""))
                        SQLCmd.Parameters.AddWithValue("@genName", If(GenName, ""))
                        ' AddWithValue takes the SQL type from the .NET type, so these Single
                        ' values are sent as real. The 0.5 dB steps of the level table are exact
                        ' in binary floating point, so for example -19.5 is stored without
                        ' rounding.
                        SQLCmd.Parameters.AddWithValue("@genLevel", EQVal(3))
                        SQLCmd.Parameters.AddWithValue("@genLowPass", EQVal(4))
                        SQLCmd.Parameters.AddWithValue("@genHighPass", EQVal(5))
                        ' EQVal(6) to EQVal(25) map in order to the columns gen125 to gen10000, in
                        ' the same order they were filled from RetValue(2) to RetValue(21).
                        SQLCmd.Parameters.AddWithValue("@gen125", EQVal(6))
                        SQLCmd.Parameters.AddWithValue("@gen160", EQVal(7))
                        SQLCmd.Parameters.AddWithValue("@gen200", EQVal(8))
                        SQLCmd.Parameters.AddWithValue("@gen250", EQVal(9))
                        SQLCmd.Parameters.AddWithValue("@gen315", EQVal(10))
                        SQLCmd.Parameters.AddWithValue("@gen400", EQVal(11))
                        SQLCmd.Parameters.AddWithValue("@gen500", EQVal(12))
                        SQLCmd.Parameters.AddWithValue("@gen630", EQVal(13))
                        SQLCmd.Parameters.AddWithValue("@gen800", EQVal(14))
                        SQLCmd.Parameters.AddWithValue("@gen1000", EQVal(15))
                        SQLCmd.Parameters.AddWithValue("@gen1250", EQVal(16))
                        SQLCmd.Parameters.AddWithValue("@gen1600", EQVal(17))
                        SQLCmd.Parameters.AddWithValue("@gen2000", EQVal(18))
                        SQLCmd.Parameters.AddWithValue("@gen2500", EQVal(19))
                        SQLCmd.Parameters.AddWithValue("@gen3150", EQVal(20))
                        SQLCmd.Parameters.AddWithValue("@gen4000", EQVal(21))
                        SQLCmd.Parameters.AddWithValue("@gen5000", EQVal(22))
                        SQLCmd.Parameters.AddWithValue("@gen6300", EQVal(23))
                        SQLCmd.Parameters.AddWithValue("@gen8000", EQVal(24))
                        SQLCmd.Parameters.AddWithValue("@gen10000", EQVal(25))
                        ' This stores the raw slot 30 value, the same value that chose between the
                        ' two low-pass tables. Being a Long, it is sent as bigint.
                        SQLCmd.Parameters.AddWithValue("@genLP12", RetValue(30))
                        ' The returned count of affected rows is discarded, so an update that
                        ' matched no row is not reported.
                        SQLCmd.ExecuteNonQuery()
                    End Using
                Catch ex As System.Exception
                    MessageBox.Show("Could Not Update On-Line Record!")
                    ' This reports errors from preparing or running the UPDATE. The Using blocks
                    ' still dispose the command and close the connection on the way out.
                    MsgBox(ex.Message & " -  " & ex.Source)
                End Try
            End Using

        Catch ex As System.Exception
            ' This is reached when building the request or GetResponse throws, when storing the
            ' response overflows RetValue, or when the connection cannot be opened. In each of
            ' these cases nothing is written to the database.
            MessageBox.Show("Could Not Update On-Line Record!")
            MsgBox(ex.Message & " -  " & ex.Source)
        End Try
        ' The cursor is reset on every path through the Try, including after either error message.
        ' An exception from GetDeviceType, which runs before the Try, skips this line.
        Me.Cursor = Cursors.Default

    End Sub


End Class
