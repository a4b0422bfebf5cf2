Option Strict Off
Option Explicit On

Imports Dart.Snmp
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the values in newInputValues to the device at tmpIP as SNMP sets. It picks the OID
    ''' prefix and register suffixes from tmpDeviceMode. It sends the values in batches and stops at
    ''' the first batch the device rejects, showing a message and setting booFileLoadError to True.
    ''' GetResponse is always given a SetMessage here, so every call writes to the device; nothing
    ''' is read back. A mode string that matches no branch sends nothing and leaves booFileLoadError
    ''' as it was. This routine only ever sets booFileLoadError to True, never back to False, so the
    ''' caller has to clear it first if it should describe this run only.
    ''' </summary>
    Private Sub InputArrayToValues(ByVal tmpIP As String, ByVal tmpDeviceMode As String)
        '  takes the data from a preformatted text file and assigns the values to the controls on the front panel.

        Dim ResponseMessage1 As Dart.Snmp.ResponseMessage
        ' The four response variables are declared once for the whole routine and shared by every
        ' branch. Each holds the answer to the batch with the same number and is assigned only
        ' right after that batch is sent, so a check always reads a response from this run. The
        ' two DS3008/DS3002 branches use all four. The three DS8000 branches use only the first
        ' two.
        Dim ResponseMessage2 As Dart.Snmp.ResponseMessage
        ' Filled only by the second batch of a branch. Any branch that gets this far has already
        ' seen ResponseMessage1 come back with NoError.
        Dim ResponseMessage3 As Dart.Snmp.ResponseMessage
        ' Used only by the DS3008/DS3002 branches, the only ones with a third and fourth batch.
        Dim ResponseMessage4 As Dart.Snmp.ResponseMessage
        ' Each sending object is built on Manager1 just before its batch is filled, so no branch
        ' sends through an object it has not created itself. Like the response variables, the four
        ' are shared by all branches, and each branch assigns its own before using them.
        Dim ManagerGet1 As Dart.Snmp.ManagerSlave
        ' ManagerGet2 is created only after batch 1 has been answered with NoError, so when the
        ' first batch is rejected it is never built.
        Dim ManagerGet2 As Dart.Snmp.ManagerSlave
        Dim ManagerGet3 As Dart.Snmp.ManagerSlave
        Dim ManagerGet4 As Dart.Snmp.ManagerSlave

        ' Each SetMessage variable carries one batch. A batch is filled in full before it is sent,
        ' and nothing is added after its GetResponse call, so the Add lines under a message equal
        ' the values that batch writes. That is 26 per batch for DS3008/DS3002 v1 and 28 for v2
        ' and DS8000 v1. It is 32 for DS8000 v2 and for the first DS8000 v3 batch, and 18 for the
        ' second DS8000 v3 batch.
        Dim SetMessage1 As Dart.Snmp.SetMessage
        ' In every branch this message is filled only once batch 1 has passed its check.
        Dim SetMessage2 As Dart.Snmp.SetMessage
        ' SetMessage3 and SetMessage4 are filled only in the two DS3008/DS3002 branches. In the
        ' three DS8000 branches they stay unassigned for the whole call.
        Dim SetMessage3 As Dart.Snmp.SetMessage
        Dim SetMessage4 As Dart.Snmp.SetMessage

        '  the DS8000 v4 uses a different routine than the older devices.
        If tmpDeviceMode = "DS8000 v4" Then
            ' Leaves before any message is built and before the Try, so for this mode nothing is
            ' sent, no message is shown and booFileLoadError is not touched.
            Exit Sub
        End If

        
        ' One Try covers every branch. An exception from building a variable or sending a batch
        ' skips the rest of the branch and lands in the Catch at the end. The batches already sent
        ' stay on the device.
        Try

            '  Set values for the DS3008v1 device or the DS3002v1
            If tmpDeviceMode = "DS3008 v1" Or tmpDeviceMode = "DS3002 v1" Then

                ' create variables
                ManagerGet1 = New Dart.Snmp.ManagerSlave(Manager1)
                ' DS3008/DS3002 v1 sends four batches of 26 values. Each batch is a fresh message
                ' and a fresh ManagerSlave built on Manager1, so no variables carry over from one
                ' request to the next.
                SetMessage1 = New Dart.Snmp.SetMessage
                ' Each SetMessage gets the same community string. The device has to accept it for
                ' writes, or every batch comes back with an error status.
                SetMessage1.Community = "Private"

                '  assign variables

                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.906", New Dart.Snmp.SimpleType.Integer(newInputValues(1))))
                ' Each line pairs one OID with one explicit index into newInputValues. Moving a
                ' line only changes its place inside the request, not which value reaches which
                ' register. To change the mapping, the suffix or the index on the same line has to
                ' change.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.912", New Dart.Snmp.SimpleType.Integer(newInputValues(2))))
                ' Indexes 1 to 5 go to suffixes 906, 912, 918, 924 and 930, a run that climbs by 6
                ' each step. Index 6 then drops to 900, one step of 6 below the start of the run.
                ' All four v1 batches open with this shape: five rising by 6, then one 6 lower.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.918", New Dart.Snmp.SimpleType.Integer(newInputValues(3))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.924", New Dart.Snmp.SimpleType.Integer(newInputValues(4))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.930", New Dart.Snmp.SimpleType.Integer(newInputValues(5))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.900", New Dart.Snmp.SimpleType.Integer(newInputValues(6))))
                ' Indexes 7 to 12 use six suffixes packed into 891 to 896, in the order 891, 894,
                ' 895, 893, 892, 896. Measured from the first, the offsets are 0, 3, 4, 2, 1, 5,
                ' and every six-row group in both DS3008/DS3002 tables repeats those offsets. The
                ' order does not follow the numbers, so a row cannot be rebuilt by sorting.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.891", New Dart.Snmp.SimpleType.Integer(newInputValues(7))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.894", New Dart.Snmp.SimpleType.Integer(newInputValues(8))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.895", New Dart.Snmp.SimpleType.Integer(newInputValues(9))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.893", New Dart.Snmp.SimpleType.Integer(newInputValues(10))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.892", New Dart.Snmp.SimpleType.Integer(newInputValues(11))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.896", New Dart.Snmp.SimpleType.Integer(newInputValues(12))))
                ' Index 13 goes to 573, away from the runs around it. In this mode one suffix from
                ' 573 to 580 turns up every 13 or 15 indexes: 573 at 13, 574 at 26, 575 at 41, 576
                ' at 54, 577 at 69, 578 at 82, 579 at 97 and 580 at 110. Each batch carries two of
                ' them.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.573", New Dart.Snmp.SimpleType.Integer(newInputValues(13))))
                ' Indexes 14 to 18 restart the rising pattern at 862 and climb by 6 to 886, and
                ' index 19 sits 6 below at 856. This is the five-up, one-down shape of indexes 1
                ' to 6, 44 lower (906 to 862, 900 to 856).
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.862", New Dart.Snmp.SimpleType.Integer(newInputValues(14))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.868", New Dart.Snmp.SimpleType.Integer(newInputValues(15))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.874", New Dart.Snmp.SimpleType.Integer(newInputValues(16))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.880", New Dart.Snmp.SimpleType.Integer(newInputValues(17))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.886", New Dart.Snmp.SimpleType.Integer(newInputValues(18))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.856", New Dart.Snmp.SimpleType.Integer(newInputValues(19))))
                ' Indexes 20 to 25 repeat the group shape of indexes 7 to 12, now on 847 to 852:
                ' 847, 850, 851, 849, 848, 852. Each value lands 44 below the suffix its match 13
                ' indexes earlier uses, for example 894 at index 8 and 850 at index 21.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.847", New Dart.Snmp.SimpleType.Integer(newInputValues(20))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.850", New Dart.Snmp.SimpleType.Integer(newInputValues(21))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.851", New Dart.Snmp.SimpleType.Integer(newInputValues(22))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.849", New Dart.Snmp.SimpleType.Integer(newInputValues(23))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.848", New Dart.Snmp.SimpleType.Integer(newInputValues(24))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.852", New Dart.Snmp.SimpleType.Integer(newInputValues(25))))
                ' Index 26 goes to 574 and closes batch 1. Batch 1 covers indexes 1 to 26 with no
                ' repeat and no gap, 26 lines in all.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.574", New Dart.Snmp.SimpleType.Integer(newInputValues(26))))


                ' GetResponse returns only once it has a response, so the batches go out strictly
                ' one after another and the check below always sees this batch's answer.
                ResponseMessage1 = ManagerGet1.GetResponse(SetMessage1, tmpIP)


                ' Only the response's overall ErrorStatus is checked. NoError means the device
                ' took the whole batch, and any other status stops the load. The same check
                ' follows every batch in every branch.
                If ResponseMessage1.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' The number in each message names the failing batch. 1 to 4 are the four
                    ' DS3008/DS3002 v1 batches, 5 to 8 the v2 batches, 9 and 10 DS8000 v1, 11 and
                    ' 12 DS8000 v2, and 13 and 14 DS8000 v3.
                    MsgBox("Error in InputArray to Values 1" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    ' The flag is set before leaving so the caller can tell the load stopped
                    ' early. Batches after this one are never sent, but the device keeps the
                    ' batches it already accepted, so it can hold part of the preset and part of
                    ' its old settings.
                    booFileLoadError = True
                    ' Exit Sub here skips the rest of the branch and the Catch, so the routine
                    ' returns with booFileLoadError True and nothing after this check runs. The
                    ' Try has no Finally block, so nothing else runs on the way out.
                    Exit Sub
                End If


                ' The second batch starts at index 29, so in this mode indexes 27 and 28 are never
                ' sent. The same two-index step comes before batches 3 and 4 (55 and 56, 83 and
                ' 84).
                ManagerGet2 = New Dart.Snmp.ManagerSlave(Manager1)
                ' SetMessage2 is created after batch 1's response was checked, so when the first
                ' batch is rejected no second message is ever built.
                SetMessage2 = New Dart.Snmp.SetMessage
                ' The community string is set per message, not once for the routine. A new batch
                ' added without this line would carry whatever Community a new SetMessage starts
                ' with, not this one.
                SetMessage2.Community = "Private"

                ' Batch 2 reads indexes 29 to 54 in order, one per line.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.818", New Dart.Snmp.SimpleType.Integer(newInputValues(29))))
                ' Indexes 29 to 33 climb by 6 from 818 to 842, and index 34 drops to 812, the
                ' five-up, one-down shape again. The v1 batches open 88 apart: 906, 818, 730 and
                ' 642.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.824", New Dart.Snmp.SimpleType.Integer(newInputValues(30))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.830", New Dart.Snmp.SimpleType.Integer(newInputValues(31))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.836", New Dart.Snmp.SimpleType.Integer(newInputValues(32))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.842", New Dart.Snmp.SimpleType.Integer(newInputValues(33))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.812", New Dart.Snmp.SimpleType.Integer(newInputValues(34))))
                ' Indexes 35 to 40 use 803 to 808 in the order 803, 806, 807, 805, 804, 808. These
                ' are the same offsets 0, 3, 4, 2, 1, 5 as the group at indexes 7 to 12. Index 41
                ' then takes 575.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.803", New Dart.Snmp.SimpleType.Integer(newInputValues(35))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.806", New Dart.Snmp.SimpleType.Integer(newInputValues(36))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.807", New Dart.Snmp.SimpleType.Integer(newInputValues(37))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.805", New Dart.Snmp.SimpleType.Integer(newInputValues(38))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.804", New Dart.Snmp.SimpleType.Integer(newInputValues(39))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.808", New Dart.Snmp.SimpleType.Integer(newInputValues(40))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.575", New Dart.Snmp.SimpleType.Integer(newInputValues(41))))
                ' Indexes 42 to 46 run from 774 to 798 in steps of 6, and index 47 takes 768.
                ' Indexes 48 to 53 repeat the group pattern on 759 to 764. As in batch 1, the
                ' second half of each v1 batch sits 44 below its first half (818 to 774).
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.774", New Dart.Snmp.SimpleType.Integer(newInputValues(42))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.780", New Dart.Snmp.SimpleType.Integer(newInputValues(43))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.786", New Dart.Snmp.SimpleType.Integer(newInputValues(44))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.792", New Dart.Snmp.SimpleType.Integer(newInputValues(45))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.798", New Dart.Snmp.SimpleType.Integer(newInputValues(46))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.768", New Dart.Snmp.SimpleType.Integer(newInputValues(47))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.759", New Dart.Snmp.SimpleType.Integer(newInputValues(48))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.762", New Dart.Snmp.SimpleType.Integer(newInputValues(49))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.763", New Dart.Snmp.SimpleType.Integer(newInputValues(50))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.761", New Dart.Snmp.SimpleType.Integer(newInputValues(51))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.760", New Dart.Snmp.SimpleType.Integer(newInputValues(52))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.764", New Dart.Snmp.SimpleType.Integer(newInputValues(53))))
                ' Index 54 takes 576 and closes batch 2 at 26 values. The next batch resumes at
                ' index 57.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.576", New Dart.Snmp.SimpleType.Integer(newInputValues(54))))

                ' Sent only after batch 1 came back with NoError.
                ResponseMessage2 = ManagerGet2.GetResponse(SetMessage2, tmpIP)


                ' A failure here leaves batch 1 applied on the device.
                If ResponseMessage2.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Every batch check in this routine shows the same "File Error" caption with
                    ' Critical style and differs only in its number. The number is the only thing
                    ' that tells a user which batch stopped the load.
                    MsgBox("Error in InputArray to Values 2" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    ' MsgBox is modal, so this flag changes only after the user has closed the
                    ' dialog. The routine cannot return before then either.
                    booFileLoadError = True
                    ' Returning here means batches 3 and 4 are never built. No index from 57
                    ' onward is read in this run, so a newInputValues that stops short of index
                    ' 110 causes no exception when this batch fails.
                    Exit Sub
                End If

                ' Batch 3 reads indexes 57 to 82.
                ManagerGet3 = New Dart.Snmp.ManagerSlave(Manager1)
                ' SetMessage3 is created only after batch 2 passed its check.
                SetMessage3 = New Dart.Snmp.SetMessage
                ' Same community string as batches 1 and 2. All four batches of this mode must be
                ' accepted under it for the whole preset to land.
                SetMessage3.Community = "Private"

                ' First of the 26 values in batch 3, index 57.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.730", New Dart.Snmp.SimpleType.Integer(newInputValues(57))))
                ' Indexes 57 to 61 climb from 730 to 754, and index 62 drops to 724, 88 below the
                ' opening rows of batch 2 (818 to 730).
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.736", New Dart.Snmp.SimpleType.Integer(newInputValues(58))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.742", New Dart.Snmp.SimpleType.Integer(newInputValues(59))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.748", New Dart.Snmp.SimpleType.Integer(newInputValues(60))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.754", New Dart.Snmp.SimpleType.Integer(newInputValues(61))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.724", New Dart.Snmp.SimpleType.Integer(newInputValues(62))))
                ' Indexes 63 to 68 take 715 to 720 in the order 715, 718, 719, 717, 716, 720, and
                ' index 69 then takes 577.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.715", New Dart.Snmp.SimpleType.Integer(newInputValues(63))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.718", New Dart.Snmp.SimpleType.Integer(newInputValues(64))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.719", New Dart.Snmp.SimpleType.Integer(newInputValues(65))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.717", New Dart.Snmp.SimpleType.Integer(newInputValues(66))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.716", New Dart.Snmp.SimpleType.Integer(newInputValues(67))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.720", New Dart.Snmp.SimpleType.Integer(newInputValues(68))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.577", New Dart.Snmp.SimpleType.Integer(newInputValues(69))))
                ' Indexes 70 to 74 climb from 686 to 710, and index 75 drops to 680. Indexes 76 to
                ' 81 use the group on 671 to 676. As in the earlier batches, this second half is
                ' 44 below the first (730 to 686).
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.686", New Dart.Snmp.SimpleType.Integer(newInputValues(70))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.692", New Dart.Snmp.SimpleType.Integer(newInputValues(71))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.698", New Dart.Snmp.SimpleType.Integer(newInputValues(72))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.704", New Dart.Snmp.SimpleType.Integer(newInputValues(73))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.710", New Dart.Snmp.SimpleType.Integer(newInputValues(74))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.680", New Dart.Snmp.SimpleType.Integer(newInputValues(75))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.671", New Dart.Snmp.SimpleType.Integer(newInputValues(76))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.674", New Dart.Snmp.SimpleType.Integer(newInputValues(77))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.675", New Dart.Snmp.SimpleType.Integer(newInputValues(78))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.673", New Dart.Snmp.SimpleType.Integer(newInputValues(79))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.672", New Dart.Snmp.SimpleType.Integer(newInputValues(80))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.676", New Dart.Snmp.SimpleType.Integer(newInputValues(81))))
                ' Index 82 takes 578 and ends batch 3 at 26 values. A changed suffix on a line
                ' like this still sends the value to that OID. In SNMP, only a rejected set shows
                ' up as an ErrorStatus other than NoError, so a set the device accepts on another
                ' writable OID is not caught by the check.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.578", New Dart.Snmp.SimpleType.Integer(newInputValues(82))))

                ' Sent only after batches 1 and 2 were both accepted.
                ResponseMessage3 = ManagerGet3.GetResponse(SetMessage3, tmpIP)


                ' A failure here leaves batches 1 and 2 applied.
                If ResponseMessage3.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 3 marks the third DS3008/DS3002 v1 batch.
                    MsgBox("Error in InputArray to Values 3" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Returning here leaves batch 4 unsent. The registers for indexes 85 to 110
                    ' keep whatever values they held before the load.
                    Exit Sub
                End If

                ' Batch 4 reads indexes 85 to 110. For this mode newInputValues has to reach at
                ' least index 110. An index past its end throws, and the load ends in the Catch
                ' after batches 1 to 3 were sent.
                ManagerGet4 = New Dart.Snmp.ManagerSlave(Manager1)
                ' Created only after batch 3 was accepted.
                SetMessage4 = New Dart.Snmp.SetMessage
                ' Fourth and last community assignment for the v1 branch.
                SetMessage4.Community = "Private"

                ' First of the 26 values in batch 4, index 85.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.642", New Dart.Snmp.SimpleType.Integer(newInputValues(85))))
                ' Indexes 85 to 89 climb from 642 to 666, and index 90 drops to 636, 88 below the
                ' opening rows of batch 3.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.648", New Dart.Snmp.SimpleType.Integer(newInputValues(86))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.654", New Dart.Snmp.SimpleType.Integer(newInputValues(87))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.660", New Dart.Snmp.SimpleType.Integer(newInputValues(88))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.666", New Dart.Snmp.SimpleType.Integer(newInputValues(89))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.636", New Dart.Snmp.SimpleType.Integer(newInputValues(90))))
                ' Indexes 91 to 96 use 627 to 632 in the group order 627, 630, 631, 629, 628, 632,
                ' and index 97 takes 579.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.627", New Dart.Snmp.SimpleType.Integer(newInputValues(91))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.630", New Dart.Snmp.SimpleType.Integer(newInputValues(92))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.631", New Dart.Snmp.SimpleType.Integer(newInputValues(93))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.629", New Dart.Snmp.SimpleType.Integer(newInputValues(94))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.628", New Dart.Snmp.SimpleType.Integer(newInputValues(95))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.632", New Dart.Snmp.SimpleType.Integer(newInputValues(96))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.579", New Dart.Snmp.SimpleType.Integer(newInputValues(97))))
                ' Indexes 98 to 102 climb from 598 to 622, and index 103 drops to 592. Indexes 104
                ' to 109 use the group on 583 to 588. This is the lowest run in the v1 table, 44
                ' below the first half of the batch.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.598", New Dart.Snmp.SimpleType.Integer(newInputValues(98))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.604", New Dart.Snmp.SimpleType.Integer(newInputValues(99))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.610", New Dart.Snmp.SimpleType.Integer(newInputValues(100))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.616", New Dart.Snmp.SimpleType.Integer(newInputValues(101))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.622", New Dart.Snmp.SimpleType.Integer(newInputValues(102))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.592", New Dart.Snmp.SimpleType.Integer(newInputValues(103))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.583", New Dart.Snmp.SimpleType.Integer(newInputValues(104))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.586", New Dart.Snmp.SimpleType.Integer(newInputValues(105))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.587", New Dart.Snmp.SimpleType.Integer(newInputValues(106))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.585", New Dart.Snmp.SimpleType.Integer(newInputValues(107))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.584", New Dart.Snmp.SimpleType.Integer(newInputValues(108))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.588", New Dart.Snmp.SimpleType.Integer(newInputValues(109))))
                ' Index 110 takes 580, the last of the 573 to 580 series, and is the highest index
                ' this mode reads.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.580", New Dart.Snmp.SimpleType.Integer(newInputValues(110))))


                ' Last batch for this mode. If it comes back with NoError the whole preset was
                ' accepted, and booFileLoadError is not changed.
                ResponseMessage4 = ManagerGet4.GetResponse(SetMessage4, tmpIP)

                ' A failure here leaves batches 1 to 3 applied.
                If ResponseMessage4.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 4 closes the v1 numbering. A message numbered 5 or higher comes from
                    ' a different mode.
                    MsgBox("Error in InputArray to Values 4" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Exit here leaves batches 1 to 3 on the device. When the check passes,
                    ' control falls through End If and End Try, and the routine ends without
                    ' touching booFileLoadError.
                    Exit Sub
                End If

            ElseIf tmpDeviceMode = "DS3008 v2" Or tmpDeviceMode = "DS3002 v2" Then

                ' DS3008/DS3002 v2 uses its own OID prefix and its own suffixes. The same index
                ' goes to a different register than in v1, so the two tables cannot be swapped.
                ' For example, index 1 goes to suffix 912 here and to 906 in v1. This mode sends
                ' four batches of 28 with no gaps: 1 to 28, 29 to 56, 57 to 84 and 85 to 112.
                ManagerGet1 = New Dart.Snmp.ManagerSlave(Manager1)
                ' v2 builds its four batches the same way as v1. Each message and sending object
                ' is created only after the previous batch was accepted.
                SetMessage1 = New Dart.Snmp.SetMessage
                ' Same community string as the v1 branch. The two layouts differ in OIDs, indexes
                ' and batch sizes, not in how the batches are sent or checked.
                SetMessage1.Community = "Private"

                ' Batch 1 reads indexes 1 to 28.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.912", New Dart.Snmp.SimpleType.Integer(newInputValues(1))))
                ' Indexes 1 to 5 climb by 6 from 912 to 936, and index 6 drops to 906. This is the
                ' v1 five-up, one-down shape started 6 higher (912 against 906), so the same index
                ' reaches a different suffix in each mode.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.918", New Dart.Snmp.SimpleType.Integer(newInputValues(2))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.924", New Dart.Snmp.SimpleType.Integer(newInputValues(3))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.930", New Dart.Snmp.SimpleType.Integer(newInputValues(4))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.936", New Dart.Snmp.SimpleType.Integer(newInputValues(5))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.906", New Dart.Snmp.SimpleType.Integer(newInputValues(6))))
                ' Indexes 7 to 12 use 897 to 902 with the same offsets as v1 (0, 3, 4, 2, 1, 5),
                ' six above the v1 group at 891 to 896.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.897", New Dart.Snmp.SimpleType.Integer(newInputValues(7))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.900", New Dart.Snmp.SimpleType.Integer(newInputValues(8))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.901", New Dart.Snmp.SimpleType.Integer(newInputValues(9))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.899", New Dart.Snmp.SimpleType.Integer(newInputValues(10))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.898", New Dart.Snmp.SimpleType.Integer(newInputValues(11))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.902", New Dart.Snmp.SimpleType.Integer(newInputValues(12))))
                ' Index 13 takes 563. In v2 the suffixes 563 to 570 appear every 14 indexes: 13,
                ' 27, 41, 55, 69, 83, 97 and 111.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.563", New Dart.Snmp.SimpleType.Integer(newInputValues(13))))
                ' Index 14 takes 894. v2 half-batches are 14 rows long against 13 in v1, which is
                ' why v2 batches hold 28 values. The fourteenth row of each half falls 92 lower
                ' each time: 894, 802, 710 and 618 at indexes 14, 42, 70 and 98.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.894", New Dart.Snmp.SimpleType.Integer(newInputValues(14))))
                ' Indexes 15 to 19 climb from 866 to 890, and index 20 drops to 860. Indexes 21 to
                ' 26 use the group on 851 to 856. The second half of each v2 batch sits 46 below
                ' its first half (912 to 866), against 44 in v1.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.866", New Dart.Snmp.SimpleType.Integer(newInputValues(15))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.872", New Dart.Snmp.SimpleType.Integer(newInputValues(16))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.878", New Dart.Snmp.SimpleType.Integer(newInputValues(17))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.884", New Dart.Snmp.SimpleType.Integer(newInputValues(18))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.890", New Dart.Snmp.SimpleType.Integer(newInputValues(19))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.860", New Dart.Snmp.SimpleType.Integer(newInputValues(20))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.851", New Dart.Snmp.SimpleType.Integer(newInputValues(21))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.854", New Dart.Snmp.SimpleType.Integer(newInputValues(22))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.855", New Dart.Snmp.SimpleType.Integer(newInputValues(23))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.853", New Dart.Snmp.SimpleType.Integer(newInputValues(24))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.852", New Dart.Snmp.SimpleType.Integer(newInputValues(25))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.856", New Dart.Snmp.SimpleType.Integer(newInputValues(26))))
                ' Index 27 takes 564, and index 28 takes 848, closing batch 1. Unlike v1, this
                ' mode reads indexes 27 and 28.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.564", New Dart.Snmp.SimpleType.Integer(newInputValues(27))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.848", New Dart.Snmp.SimpleType.Integer(newInputValues(28))))


                ' Sends batch 1 of the v2 layout.
                ResponseMessage1 = ManagerGet1.GetResponse(SetMessage1, tmpIP)


                ' A rejection here stops the load before anything else is sent for this mode.
                If ResponseMessage1.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 5 marks the first v2 batch. The numbering continues from the v1
                    ' branch rather than restarting.
                    MsgBox("Error in InputArray to Values 5 " + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    Exit Sub
                End If

                ' Batch 2 reads indexes 29 to 56, directly after batch 1.
                ManagerGet2 = New Dart.Snmp.ManagerSlave(Manager1)
                ' Built only after batch 1 of v2 was accepted.
                SetMessage2 = New Dart.Snmp.SetMessage
                SetMessage2.Community = "Private"

                ' First of the 28 values in batch 2, index 29.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.820", New Dart.Snmp.SimpleType.Integer(newInputValues(29))))
                ' Indexes 29 to 33 climb from 820 to 844, and index 34 drops to 814. The v2
                ' batches open 92 apart (912, 820, 728, 636), where the v1 batches open 88 apart.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.826", New Dart.Snmp.SimpleType.Integer(newInputValues(30))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.832", New Dart.Snmp.SimpleType.Integer(newInputValues(31))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.838", New Dart.Snmp.SimpleType.Integer(newInputValues(32))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.844", New Dart.Snmp.SimpleType.Integer(newInputValues(33))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.814", New Dart.Snmp.SimpleType.Integer(newInputValues(34))))
                ' Indexes 35 to 40 use 805 to 810 in the group order. Index 41 takes 565, and
                ' index 42 takes 802.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.805", New Dart.Snmp.SimpleType.Integer(newInputValues(35))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.808", New Dart.Snmp.SimpleType.Integer(newInputValues(36))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.809", New Dart.Snmp.SimpleType.Integer(newInputValues(37))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.807", New Dart.Snmp.SimpleType.Integer(newInputValues(38))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.806", New Dart.Snmp.SimpleType.Integer(newInputValues(39))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.810", New Dart.Snmp.SimpleType.Integer(newInputValues(40))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.565", New Dart.Snmp.SimpleType.Integer(newInputValues(41))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.802", New Dart.Snmp.SimpleType.Integer(newInputValues(42))))
                ' Indexes 43 to 47 climb from 774 to 798, index 48 drops to 768, and indexes 49 to
                ' 54 use 759 to 764. v1 sends the same suffix numbers one index earlier (774 from
                ' index 42, 759 from index 48), but under its own prefix, so the full OIDs differ.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.774", New Dart.Snmp.SimpleType.Integer(newInputValues(43))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.780", New Dart.Snmp.SimpleType.Integer(newInputValues(44))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.786", New Dart.Snmp.SimpleType.Integer(newInputValues(45))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.792", New Dart.Snmp.SimpleType.Integer(newInputValues(46))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.798", New Dart.Snmp.SimpleType.Integer(newInputValues(47))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.768", New Dart.Snmp.SimpleType.Integer(newInputValues(48))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.759", New Dart.Snmp.SimpleType.Integer(newInputValues(49))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.762", New Dart.Snmp.SimpleType.Integer(newInputValues(50))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.763", New Dart.Snmp.SimpleType.Integer(newInputValues(51))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.761", New Dart.Snmp.SimpleType.Integer(newInputValues(52))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.760", New Dart.Snmp.SimpleType.Integer(newInputValues(53))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.764", New Dart.Snmp.SimpleType.Integer(newInputValues(54))))
                ' Index 55 takes 566, and index 56 takes 756. That ends batch 2 at 28 values with
                ' no gap before batch 3.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.566", New Dart.Snmp.SimpleType.Integer(newInputValues(55))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.756", New Dart.Snmp.SimpleType.Integer(newInputValues(56))))


                ' Sent only after batch 1 was accepted.
                ResponseMessage2 = ManagerGet2.GetResponse(SetMessage2, tmpIP)


                ' A failure here leaves batch 1 applied.
                If ResponseMessage2.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 6 marks the second v2 batch.
                    MsgBox("Error in InputArray to Values 6 " + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Returning here leaves indexes 57 to 112 unread, so a newInputValues that
                    ' stops short cannot throw once this batch has failed.
                    Exit Sub
                End If

                ' Batch 3 reads indexes 57 to 84.
                ManagerGet3 = New Dart.Snmp.ManagerSlave(Manager1)
                ' Created only after batches 1 and 2 of v2 were accepted.
                SetMessage3 = New Dart.Snmp.SetMessage
                SetMessage3.Community = "Private"

                ' First of the 28 values in batch 3, index 57.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.728", New Dart.Snmp.SimpleType.Integer(newInputValues(57))))
                ' Indexes 57 to 61 climb from 728 to 752, and index 62 drops to 722, 92 below the
                ' opening rows of batch 2.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.734", New Dart.Snmp.SimpleType.Integer(newInputValues(58))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.740", New Dart.Snmp.SimpleType.Integer(newInputValues(59))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.746", New Dart.Snmp.SimpleType.Integer(newInputValues(60))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.752", New Dart.Snmp.SimpleType.Integer(newInputValues(61))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.722", New Dart.Snmp.SimpleType.Integer(newInputValues(62))))
                ' Indexes 63 to 68 use 713 to 718 in the group order, followed by 567 at index 69
                ' and 710 at index 70.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.713", New Dart.Snmp.SimpleType.Integer(newInputValues(63))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.716", New Dart.Snmp.SimpleType.Integer(newInputValues(64))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.717", New Dart.Snmp.SimpleType.Integer(newInputValues(65))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.715", New Dart.Snmp.SimpleType.Integer(newInputValues(66))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.714", New Dart.Snmp.SimpleType.Integer(newInputValues(67))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.718", New Dart.Snmp.SimpleType.Integer(newInputValues(68))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.567", New Dart.Snmp.SimpleType.Integer(newInputValues(69))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.710", New Dart.Snmp.SimpleType.Integer(newInputValues(70))))
                ' Indexes 71 to 75 climb from 682 to 706, and index 76 drops to 676. Indexes 77 to
                ' 82 use 667 to 672, 46 below this batch's first half.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.682", New Dart.Snmp.SimpleType.Integer(newInputValues(71))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.688", New Dart.Snmp.SimpleType.Integer(newInputValues(72))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.694", New Dart.Snmp.SimpleType.Integer(newInputValues(73))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.700", New Dart.Snmp.SimpleType.Integer(newInputValues(74))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.706", New Dart.Snmp.SimpleType.Integer(newInputValues(75))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.676", New Dart.Snmp.SimpleType.Integer(newInputValues(76))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.667", New Dart.Snmp.SimpleType.Integer(newInputValues(77))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.670", New Dart.Snmp.SimpleType.Integer(newInputValues(78))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.671", New Dart.Snmp.SimpleType.Integer(newInputValues(79))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.669", New Dart.Snmp.SimpleType.Integer(newInputValues(80))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.668", New Dart.Snmp.SimpleType.Integer(newInputValues(81))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.672", New Dart.Snmp.SimpleType.Integer(newInputValues(82))))
                ' Index 83 takes 568, and index 84 takes 664, closing batch 3.
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.568", New Dart.Snmp.SimpleType.Integer(newInputValues(83))))
                SetMessage3.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.664", New Dart.Snmp.SimpleType.Integer(newInputValues(84))))


                ' Sent only after batches 1 and 2 were accepted.
                ResponseMessage3 = ManagerGet3.GetResponse(SetMessage3, tmpIP)


                ' A failure here leaves batches 1 and 2 applied.
                If ResponseMessage3.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 7 marks the third v2 batch.
                    MsgBox("Error in InputArray to Values 7" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Returning here leaves batch 4, indexes 85 to 112, unsent.
                    Exit Sub
                End If

                ' Batch 4 reads indexes 85 to 112.
                ManagerGet4 = New Dart.Snmp.ManagerSlave(Manager1)
                ' Created only after the first three v2 batches were accepted.
                SetMessage4 = New Dart.Snmp.SetMessage
                SetMessage4.Community = "Private"

                ' First of the 28 values in batch 4, index 85.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.636", New Dart.Snmp.SimpleType.Integer(newInputValues(85))))
                ' Indexes 85 to 89 climb from 636 to 660, and index 90 drops to 630. v1 sends 642
                ' to 666 from the same indexes 85 to 89, so the two tables differ row by row even
                ' where their numbers are close.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.642", New Dart.Snmp.SimpleType.Integer(newInputValues(86))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.648", New Dart.Snmp.SimpleType.Integer(newInputValues(87))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.654", New Dart.Snmp.SimpleType.Integer(newInputValues(88))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.660", New Dart.Snmp.SimpleType.Integer(newInputValues(89))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.630", New Dart.Snmp.SimpleType.Integer(newInputValues(90))))
                ' Indexes 91 to 96 use 621 to 626 in the group order, then 569 at index 97 and 618
                ' at index 98.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.621", New Dart.Snmp.SimpleType.Integer(newInputValues(91))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.624", New Dart.Snmp.SimpleType.Integer(newInputValues(92))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.625", New Dart.Snmp.SimpleType.Integer(newInputValues(93))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.623", New Dart.Snmp.SimpleType.Integer(newInputValues(94))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.622", New Dart.Snmp.SimpleType.Integer(newInputValues(95))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.626", New Dart.Snmp.SimpleType.Integer(newInputValues(96))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.569", New Dart.Snmp.SimpleType.Integer(newInputValues(97))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.618", New Dart.Snmp.SimpleType.Integer(newInputValues(98))))
                ' Indexes 99 to 103 climb from 590 to 614, and index 104 drops to 584. Indexes 105
                ' to 110 then use the group on 575 to 580.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.590", New Dart.Snmp.SimpleType.Integer(newInputValues(99))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.596", New Dart.Snmp.SimpleType.Integer(newInputValues(100))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.602", New Dart.Snmp.SimpleType.Integer(newInputValues(101))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.608", New Dart.Snmp.SimpleType.Integer(newInputValues(102))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.614", New Dart.Snmp.SimpleType.Integer(newInputValues(103))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.584", New Dart.Snmp.SimpleType.Integer(newInputValues(104))))
                ' The group at indexes 105 to 110 follows the order 575, 578, 579, 577, 576, 580.
                ' v1 sends these six suffix numbers from indexes 41, 54, 69, 82, 97 and 110. Only
                ' index 110 ends in 580 in both modes.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.575", New Dart.Snmp.SimpleType.Integer(newInputValues(105))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.578", New Dart.Snmp.SimpleType.Integer(newInputValues(106))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.579", New Dart.Snmp.SimpleType.Integer(newInputValues(107))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.577", New Dart.Snmp.SimpleType.Integer(newInputValues(108))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.576", New Dart.Snmp.SimpleType.Integer(newInputValues(109))))
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.580", New Dart.Snmp.SimpleType.Integer(newInputValues(110))))
                ' Indexes 111 and 112 are read only in this mode. newInputValues has to reach at
                ' least index 112 here, or the load ends in the Catch after three batches were
                ' sent.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.570", New Dart.Snmp.SimpleType.Integer(newInputValues(111))))
                ' Index 112 takes 572, the fourteenth row of this half. It follows 848, 756 and
                ' 664 at indexes 28, 56 and 84, in steps of 92.
                SetMessage4.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.572", New Dart.Snmp.SimpleType.Integer(newInputValues(112))))


                ' Last batch for this mode. If it comes back with NoError all 112 values were
                ' accepted.
                ResponseMessage4 = ManagerGet4.GetResponse(SetMessage4, tmpIP)

                ' A failure here leaves batches 1 to 3 applied.
                If ResponseMessage4.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 8 marks the last v2 batch and the last DS3008/DS3002 check.
                    MsgBox("Error in InputArray to Values 8" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Exit here leaves batches 1 to 3 applied. When the check passes, control runs
                    ' to End Try and the routine returns with booFileLoadError unchanged.
                    Exit Sub
                End If

                '  Set values for the DS8000 device
            ElseIf tmpDeviceMode = "DS8000 v1" Then

                ' DS8000 v1 sends only two batches of 28, indexes 1 to 56. Values past index 56
                ' are never read for this mode.
                ManagerGet1 = New Dart.Snmp.ManagerSlave(Manager1)
                ' The DS8000 v1 branch builds only two senders. ManagerGet3 and ManagerGet4 are
                ' not used in this branch.
                SetMessage1 = New Dart.Snmp.SetMessage
                ' Same community string as the DS3008/DS3002 branches.
                SetMessage1.Community = "Private"

                ' Batch 1 reads indexes 1 to 28 under the DS8000 v1 prefix. Index 1 goes to suffix
                ' 686.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.686", New Dart.Snmp.SimpleType.Integer(newInputValues(1))))
                ' The DS8000 v1 layout repeats a block of seven indexes: six suffixes climbing by
                ' 6, then one from the 567 to 574 series. Indexes 1 to 6 take 686 to 716, and
                ' index 7 takes 567.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.692", New Dart.Snmp.SimpleType.Integer(newInputValues(2))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.698", New Dart.Snmp.SimpleType.Integer(newInputValues(3))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.704", New Dart.Snmp.SimpleType.Integer(newInputValues(4))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.710", New Dart.Snmp.SimpleType.Integer(newInputValues(5))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.716", New Dart.Snmp.SimpleType.Integer(newInputValues(6))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.567", New Dart.Snmp.SimpleType.Integer(newInputValues(7))))
                ' Indexes 8 to 13 take 650 to 680, 36 below the block at indexes 1 to 6, and index
                ' 14 takes 568.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.650", New Dart.Snmp.SimpleType.Integer(newInputValues(8))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.656", New Dart.Snmp.SimpleType.Integer(newInputValues(9))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.662", New Dart.Snmp.SimpleType.Integer(newInputValues(10))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.668", New Dart.Snmp.SimpleType.Integer(newInputValues(11))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.674", New Dart.Snmp.SimpleType.Integer(newInputValues(12))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.680", New Dart.Snmp.SimpleType.Integer(newInputValues(13))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.568", New Dart.Snmp.SimpleType.Integer(newInputValues(14))))
                ' Indexes 15 to 20 jump up to 834 to 864, and index 21 takes 569. Indexes 22 to 27
                ' then take 798 to 828, 36 below, and index 28 takes 570. The block starts do not
                ' descend steadily across the batch (686, 650, 834, 798), so each row has to be
                ' checked on its own.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.834", New Dart.Snmp.SimpleType.Integer(newInputValues(15))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.840", New Dart.Snmp.SimpleType.Integer(newInputValues(16))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.846", New Dart.Snmp.SimpleType.Integer(newInputValues(17))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.852", New Dart.Snmp.SimpleType.Integer(newInputValues(18))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.858", New Dart.Snmp.SimpleType.Integer(newInputValues(19))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.864", New Dart.Snmp.SimpleType.Integer(newInputValues(20))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.569", New Dart.Snmp.SimpleType.Integer(newInputValues(21))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.798", New Dart.Snmp.SimpleType.Integer(newInputValues(22))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.804", New Dart.Snmp.SimpleType.Integer(newInputValues(23))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.810", New Dart.Snmp.SimpleType.Integer(newInputValues(24))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.816", New Dart.Snmp.SimpleType.Integer(newInputValues(25))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.822", New Dart.Snmp.SimpleType.Integer(newInputValues(26))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.828", New Dart.Snmp.SimpleType.Integer(newInputValues(27))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.570", New Dart.Snmp.SimpleType.Integer(newInputValues(28))))


                ' Sends batch 1 of this mode.
                ResponseMessage1 = ManagerGet1.GetResponse(SetMessage1, tmpIP)

                ' A rejection here means nothing was written for this mode.
                If ResponseMessage1.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 9 marks the first DS8000 v1 batch.
                    MsgBox("Error in InputArray to Values 9 " + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Returning here leaves ManagerGet2 and SetMessage2 unbuilt for this call.
                    Exit Sub
                End If

                ' Batch 2 reads indexes 29 to 56 and is the last batch for this mode.
                ManagerGet2 = New Dart.Snmp.ManagerSlave(Manager1)
                ' Built only after batch 1 of DS8000 v1 was accepted.
                SetMessage2 = New Dart.Snmp.SetMessage
                SetMessage2.Community = "Private"

                ' First of the 28 values in batch 2, index 29.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.758", New Dart.Snmp.SimpleType.Integer(newInputValues(29))))
                ' Indexes 29 to 34 take 758 to 788, and index 35 takes 571. Indexes 36 to 41 take
                ' 722 to 752, and index 42 takes 572. The paired blocks are again 36 apart, as in
                ' batch 1.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.764", New Dart.Snmp.SimpleType.Integer(newInputValues(30))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.770", New Dart.Snmp.SimpleType.Integer(newInputValues(31))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.776", New Dart.Snmp.SimpleType.Integer(newInputValues(32))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.782", New Dart.Snmp.SimpleType.Integer(newInputValues(33))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.788", New Dart.Snmp.SimpleType.Integer(newInputValues(34))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.571", New Dart.Snmp.SimpleType.Integer(newInputValues(35))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.722", New Dart.Snmp.SimpleType.Integer(newInputValues(36))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.728", New Dart.Snmp.SimpleType.Integer(newInputValues(37))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.734", New Dart.Snmp.SimpleType.Integer(newInputValues(38))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.740", New Dart.Snmp.SimpleType.Integer(newInputValues(39))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.746", New Dart.Snmp.SimpleType.Integer(newInputValues(40))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.752", New Dart.Snmp.SimpleType.Integer(newInputValues(41))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.572", New Dart.Snmp.SimpleType.Integer(newInputValues(42))))
                ' Indexes 43 to 48 take 614 to 644, and index 49 takes 573. Indexes 50 to 55 take
                ' 578 to 608, and index 56 takes 574. The 567 to 574 series has now appeared at
                ' every seventh index from 7 to 56.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.614", New Dart.Snmp.SimpleType.Integer(newInputValues(43))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.620", New Dart.Snmp.SimpleType.Integer(newInputValues(44))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.626", New Dart.Snmp.SimpleType.Integer(newInputValues(45))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.632", New Dart.Snmp.SimpleType.Integer(newInputValues(46))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.638", New Dart.Snmp.SimpleType.Integer(newInputValues(47))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.644", New Dart.Snmp.SimpleType.Integer(newInputValues(48))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.573", New Dart.Snmp.SimpleType.Integer(newInputValues(49))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.578", New Dart.Snmp.SimpleType.Integer(newInputValues(50))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.584", New Dart.Snmp.SimpleType.Integer(newInputValues(51))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.590", New Dart.Snmp.SimpleType.Integer(newInputValues(52))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.596", New Dart.Snmp.SimpleType.Integer(newInputValues(53))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.602", New Dart.Snmp.SimpleType.Integer(newInputValues(54))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.608", New Dart.Snmp.SimpleType.Integer(newInputValues(55))))
                ' Index 56 is the highest this mode reads. newInputValues only has to reach it
                ' here, and any entries beyond it are ignored.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.574", New Dart.Snmp.SimpleType.Integer(newInputValues(56))))


                ' Sent only after batch 1 was accepted.
                ResponseMessage2 = ManagerGet2.GetResponse(SetMessage2, tmpIP)

                ' A failure here leaves batch 1 applied. Passing it ends the load for this mode.
                If ResponseMessage2.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 10 marks the second and final DS8000 v1 batch.
                    MsgBox("Error in InputArray to Values 10" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' When this check passes, the branch ends and control reaches End Try with
                    ' booFileLoadError unchanged.
                    Exit Sub
                End If

            ElseIf tmpDeviceMode = "DS8000 v2" Then

                ' DS8000 v2 sends two batches of 32, indexes 1 to 64, under its own prefix.
                ManagerGet1 = New Dart.Snmp.ManagerSlave(Manager1)
                ' DS8000 v2 again builds only the first two senders and messages.
                SetMessage1 = New Dart.Snmp.SetMessage
                SetMessage1.Community = "Private"


                ' Batch 1 reads indexes 1 to 32. Index 1 goes to suffix 734.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.734", New Dart.Snmp.SimpleType.Integer(newInputValues(1))))
                ' DS8000 v2 repeats a block of eight indexes: seven suffixes, then one from the
                ' 293 to 300 series. Indexes 1 to 7 climb by 6 from 734 to 770, and index 8 takes
                ' 293.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.740", New Dart.Snmp.SimpleType.Integer(newInputValues(2))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.746", New Dart.Snmp.SimpleType.Integer(newInputValues(3))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.752", New Dart.Snmp.SimpleType.Integer(newInputValues(4))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.758", New Dart.Snmp.SimpleType.Integer(newInputValues(5))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.764", New Dart.Snmp.SimpleType.Integer(newInputValues(6))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.770", New Dart.Snmp.SimpleType.Integer(newInputValues(7))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.293", New Dart.Snmp.SimpleType.Integer(newInputValues(8))))
                ' Indexes 9 to 15 form the second seven-row block, with suffixes between 675 and
                ' 711, and index 16 takes 294. Each block in this mode starts 59 below the one
                ' before it: 734, 675, 616, 557, 498, 439, 380 and 321.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.675", New Dart.Snmp.SimpleType.Integer(newInputValues(9))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.681", New Dart.Snmp.SimpleType.Integer(newInputValues(10))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.687", New Dart.Snmp.SimpleType.Integer(newInputValues(11))))
                ' .711 takes slot 12, which repeated .687 before, so saved files keep slots 13-15.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.711", New Dart.Snmp.SimpleType.Integer(newInputValues(12))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.693", New Dart.Snmp.SimpleType.Integer(newInputValues(13))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.699", New Dart.Snmp.SimpleType.Integer(newInputValues(14))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.705", New Dart.Snmp.SimpleType.Integer(newInputValues(15))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.294", New Dart.Snmp.SimpleType.Integer(newInputValues(16))))
                ' Indexes 17 to 23 take 616 to 652, and index 24 takes 295. Indexes 25 to 31 take
                ' 557 to 593, and index 32 takes 296.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.616", New Dart.Snmp.SimpleType.Integer(newInputValues(17))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.622", New Dart.Snmp.SimpleType.Integer(newInputValues(18))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.628", New Dart.Snmp.SimpleType.Integer(newInputValues(19))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.634", New Dart.Snmp.SimpleType.Integer(newInputValues(20))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.640", New Dart.Snmp.SimpleType.Integer(newInputValues(21))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.646", New Dart.Snmp.SimpleType.Integer(newInputValues(22))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.652", New Dart.Snmp.SimpleType.Integer(newInputValues(23))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.295", New Dart.Snmp.SimpleType.Integer(newInputValues(24))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.557", New Dart.Snmp.SimpleType.Integer(newInputValues(25))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.563", New Dart.Snmp.SimpleType.Integer(newInputValues(26))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.569", New Dart.Snmp.SimpleType.Integer(newInputValues(27))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.575", New Dart.Snmp.SimpleType.Integer(newInputValues(28))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.581", New Dart.Snmp.SimpleType.Integer(newInputValues(29))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.587", New Dart.Snmp.SimpleType.Integer(newInputValues(30))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.593", New Dart.Snmp.SimpleType.Integer(newInputValues(31))))
                ' Index 32 closes batch 1 at 32 values, four full blocks of eight.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.296", New Dart.Snmp.SimpleType.Integer(newInputValues(32))))


                ' Sends batch 1 of this mode.
                ResponseMessage1 = ManagerGet1.GetResponse(SetMessage1, tmpIP)

                ' A rejection here means nothing was written for this mode.
                If ResponseMessage1.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 11 marks the first DS8000 v2 batch.
                    MsgBox("Error in InputArray to Values 11 " + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Returning here leaves batch 2, indexes 33 to 64, unsent.
                    Exit Sub
                End If

                ' Batch 2 reads indexes 33 to 64 and is the last batch for this mode.
                ManagerGet2 = New Dart.Snmp.ManagerSlave(Manager1)
                ' Built only after batch 1 of DS8000 v2 was accepted.
                SetMessage2 = New Dart.Snmp.SetMessage
                SetMessage2.Community = "Private"

                ' First of the 32 values in batch 2, index 33.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.498", New Dart.Snmp.SimpleType.Integer(newInputValues(33))))
                ' Indexes 33 to 39 take 498 to 534, and index 40 takes 297. This continues the
                ' 59-step descent of block starts from 557 in batch 1.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.504", New Dart.Snmp.SimpleType.Integer(newInputValues(34))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.510", New Dart.Snmp.SimpleType.Integer(newInputValues(35))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.516", New Dart.Snmp.SimpleType.Integer(newInputValues(36))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.522", New Dart.Snmp.SimpleType.Integer(newInputValues(37))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.528", New Dart.Snmp.SimpleType.Integer(newInputValues(38))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.534", New Dart.Snmp.SimpleType.Integer(newInputValues(39))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.297", New Dart.Snmp.SimpleType.Integer(newInputValues(40))))
                ' Indexes 41 to 47 take 439 to 475, and index 48 takes 298. Indexes 49 to 55 take
                ' 380 to 416, and index 56 takes 299.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.439", New Dart.Snmp.SimpleType.Integer(newInputValues(41))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.445", New Dart.Snmp.SimpleType.Integer(newInputValues(42))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.451", New Dart.Snmp.SimpleType.Integer(newInputValues(43))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.457", New Dart.Snmp.SimpleType.Integer(newInputValues(44))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.463", New Dart.Snmp.SimpleType.Integer(newInputValues(45))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.469", New Dart.Snmp.SimpleType.Integer(newInputValues(46))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.475", New Dart.Snmp.SimpleType.Integer(newInputValues(47))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.298", New Dart.Snmp.SimpleType.Integer(newInputValues(48))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.380", New Dart.Snmp.SimpleType.Integer(newInputValues(49))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.386", New Dart.Snmp.SimpleType.Integer(newInputValues(50))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.392", New Dart.Snmp.SimpleType.Integer(newInputValues(51))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.398", New Dart.Snmp.SimpleType.Integer(newInputValues(52))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.404", New Dart.Snmp.SimpleType.Integer(newInputValues(53))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.410", New Dart.Snmp.SimpleType.Integer(newInputValues(54))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.416", New Dart.Snmp.SimpleType.Integer(newInputValues(55))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.299", New Dart.Snmp.SimpleType.Integer(newInputValues(56))))
                ' Indexes 57 to 63 take 321 to 357, and index 64 takes 300. That is the last of
                ' the 293 to 300 series, which appears at every multiple of 8 from 8 to 64.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.321", New Dart.Snmp.SimpleType.Integer(newInputValues(57))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.327", New Dart.Snmp.SimpleType.Integer(newInputValues(58))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.333", New Dart.Snmp.SimpleType.Integer(newInputValues(59))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.339", New Dart.Snmp.SimpleType.Integer(newInputValues(60))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.345", New Dart.Snmp.SimpleType.Integer(newInputValues(61))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.351", New Dart.Snmp.SimpleType.Integer(newInputValues(62))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.357", New Dart.Snmp.SimpleType.Integer(newInputValues(63))))
                ' Index 64 is the highest this mode reads. If newInputValues stops short of it,
                ' building batch 2 throws, and the load ends in the Catch with batch 1 already
                ' applied.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.300", New Dart.Snmp.SimpleType.Integer(newInputValues(64))))


                ' Sent only after batch 1 was accepted.
                ResponseMessage2 = ManagerGet2.GetResponse(SetMessage2, tmpIP)

                ' A failure here leaves batch 1 applied. Passing it ends the load for this mode.
                If ResponseMessage2.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 12 marks the final DS8000 v2 batch.
                    MsgBox("Error in InputArray to Values 12" + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Passing this check ends the DS8000 v2 branch with booFileLoadError
                    ' unchanged.
                    Exit Sub
                End If

                '  Set values for the DS8000 device version 3
            ElseIf tmpDeviceMode = "DS8000 v3" Then

                ' DS8000 v3 sends a batch of 32 and then a batch of 18, indexes 1 to 50. Values
                ' past index 50 are never read for this mode.
                ManagerGet1 = New Dart.Snmp.ManagerSlave(Manager1)
                ' DS8000 v3 also uses only the first two senders and messages.
                SetMessage1 = New Dart.Snmp.SetMessage
                SetMessage1.Community = "Private"

                ' Batch 1 reads indexes 1 to 32 under the DS8000 v3 prefix. Index 1 goes to suffix
                ' 845.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.845", New Dart.Snmp.SimpleType.Integer(newInputValues(1))))
                ' DS8000 v3 repeats a block of eight indexes: seven suffixes climbing by 6, then
                ' one from the 570 to 577 series. Indexes 1 to 7 take 845 to 881, and index 8
                ' takes 570.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.851", New Dart.Snmp.SimpleType.Integer(newInputValues(2))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.857", New Dart.Snmp.SimpleType.Integer(newInputValues(3))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.863", New Dart.Snmp.SimpleType.Integer(newInputValues(4))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.869", New Dart.Snmp.SimpleType.Integer(newInputValues(5))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.875", New Dart.Snmp.SimpleType.Integer(newInputValues(6))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.881", New Dart.Snmp.SimpleType.Integer(newInputValues(7))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.570", New Dart.Snmp.SimpleType.Integer(newInputValues(8))))
                ' Indexes 9 to 15 take 794 to 830, and index 16 takes 571. In this mode each block
                ' starts 51 below the one before it (845 to 794).
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.794", New Dart.Snmp.SimpleType.Integer(newInputValues(9))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.800", New Dart.Snmp.SimpleType.Integer(newInputValues(10))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.806", New Dart.Snmp.SimpleType.Integer(newInputValues(11))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.812", New Dart.Snmp.SimpleType.Integer(newInputValues(12))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.818", New Dart.Snmp.SimpleType.Integer(newInputValues(13))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.824", New Dart.Snmp.SimpleType.Integer(newInputValues(14))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.830", New Dart.Snmp.SimpleType.Integer(newInputValues(15))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.571", New Dart.Snmp.SimpleType.Integer(newInputValues(16))))
                ' Indexes 17 to 23 take 743 to 779, and index 24 takes 572. Indexes 25 to 31 take
                ' 692 to 728, and index 32 takes 573. The block starts so far are 845, 794, 743
                ' and 692.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.743", New Dart.Snmp.SimpleType.Integer(newInputValues(17))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.749", New Dart.Snmp.SimpleType.Integer(newInputValues(18))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.755", New Dart.Snmp.SimpleType.Integer(newInputValues(19))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.761", New Dart.Snmp.SimpleType.Integer(newInputValues(20))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.767", New Dart.Snmp.SimpleType.Integer(newInputValues(21))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.773", New Dart.Snmp.SimpleType.Integer(newInputValues(22))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.779", New Dart.Snmp.SimpleType.Integer(newInputValues(23))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.572", New Dart.Snmp.SimpleType.Integer(newInputValues(24))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.692", New Dart.Snmp.SimpleType.Integer(newInputValues(25))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.698", New Dart.Snmp.SimpleType.Integer(newInputValues(26))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.704", New Dart.Snmp.SimpleType.Integer(newInputValues(27))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.710", New Dart.Snmp.SimpleType.Integer(newInputValues(28))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.716", New Dart.Snmp.SimpleType.Integer(newInputValues(29))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.722", New Dart.Snmp.SimpleType.Integer(newInputValues(30))))
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.728", New Dart.Snmp.SimpleType.Integer(newInputValues(31))))
                ' Index 32 ends batch 1 at 32 values. Batch 2 picks up at index 33 with the next
                ' block.
                SetMessage1.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.573", New Dart.Snmp.SimpleType.Integer(newInputValues(32))))

                'set the values on the front panel for this selected chassis type (DS8000 version 3)
                ResponseMessage1 = ManagerGet1.GetResponse(SetMessage1, tmpIP)


                ' A rejection here means nothing was written for this mode.
                If ResponseMessage1.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 13 marks the first DS8000 v3 batch.
                    MsgBox("Error in InputArray to Values 13 " + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Returning here leaves batch 2, indexes 33 to 50, unsent.
                    Exit Sub
                End If


                ' Batch 2 holds only 18 values, indexes 33 to 50, and is the last batch for this
                ' mode.
                ManagerGet2 = New Dart.Snmp.ManagerSlave(Manager1)
                ' Built only after batch 1 of DS8000 v3 was accepted.
                SetMessage2 = New Dart.Snmp.SetMessage
                ' Same community string as every other batch in the routine.
                SetMessage2.Community = "Private"

                ' First of the 18 values in batch 2, index 33.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.641", New Dart.Snmp.SimpleType.Integer(newInputValues(33))))
                ' Indexes 33 to 39 take 641 to 677, and index 40 takes 574, continuing the 51-step
                ' fall from 692.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.647", New Dart.Snmp.SimpleType.Integer(newInputValues(34))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.653", New Dart.Snmp.SimpleType.Integer(newInputValues(35))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.659", New Dart.Snmp.SimpleType.Integer(newInputValues(36))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.665", New Dart.Snmp.SimpleType.Integer(newInputValues(37))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.671", New Dart.Snmp.SimpleType.Integer(newInputValues(38))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.677", New Dart.Snmp.SimpleType.Integer(newInputValues(39))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.574", New Dart.Snmp.SimpleType.Integer(newInputValues(40))))
                ' Indexes 41 to 47 take 590 to 626, 51 below the previous block, and index 48
                ' takes 575.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.590", New Dart.Snmp.SimpleType.Integer(newInputValues(41))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.596", New Dart.Snmp.SimpleType.Integer(newInputValues(42))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.602", New Dart.Snmp.SimpleType.Integer(newInputValues(43))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.608", New Dart.Snmp.SimpleType.Integer(newInputValues(44))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.614", New Dart.Snmp.SimpleType.Integer(newInputValues(45))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.620", New Dart.Snmp.SimpleType.Integer(newInputValues(46))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.626", New Dart.Snmp.SimpleType.Integer(newInputValues(47))))
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.575", New Dart.Snmp.SimpleType.Integer(newInputValues(48))))
                ' Indexes 49 and 50 take 576 and 577 directly after 575, with no climbing block
                ' between them. So this batch ends at 18 values rather than at a full block.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.576", New Dart.Snmp.SimpleType.Integer(newInputValues(49))))
                ' Index 50 is the highest this mode reads, so newInputValues only has to reach
                ' index 50 for DS8000 v3.
                SetMessage2.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.577", New Dart.Snmp.SimpleType.Integer(newInputValues(50))))

                'set the values on the front panel (DS8000 version 3)
                ResponseMessage2 = ManagerGet2.GetResponse(SetMessage2, tmpIP)


                ' A failure here leaves batch 1 applied. Passing it ends the load for this mode.
                If ResponseMessage2.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Number 14 marks the last batch check in the routine.
                    MsgBox("Error in InputArray to Values 14 " + Err.Description, MsgBoxStyle.Critical, "File Error")
                    booFileLoadError = True
                    ' Passing this check ends DS8000 v3 and the whole If chain, leaving
                    ' booFileLoadError as it was.
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Reached from any batch in any branch, so this message cannot say which batch failed.
            ' Batches sent before the exception stay applied on the device.
            MsgBox("error in input file to variables " + Err.Description)
            ' Setting the flag here too means a rejected batch and a thrown exception both leave
            ' booFileLoadError True for the caller. Inside a Catch, Visual Basic fills the Err
            ' object from the caught exception, so the message above carries that exception's
            ' text.
            booFileLoadError = True

        End Try


    End Sub
End Class
