Imports PACNFirm


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the output settings of the unit at tmpIP into holdOutPutValues. tmpDeviceMode picks
    ''' the OIDs and the slot layout. Each branch sends its batches in order, one GET per batch, and
    ''' copies each reply into consecutive slots from a fixed start. Slot 0 is never written. The
    ''' highest slot written is 112, in the DS3008/DS3002 v2 branch, so the table must accept that
    ''' index. A mode string that matches no branch reads nothing and leaves the table as it was.
    ''' </summary>
    Private Sub OutputValuesToArray(ByVal tmpIP As String, ByVal tmpDeviceMode As String)
        ' Next slot to fill. It is reset to a fixed start before every batch, so a short or failed
        ' batch never shifts the slots of the batches after it.
        Dim holdOIDValues As Integer
        ' This mode returns before any request, so the table keeps whatever an earlier call stored
        ' in it.
        If tmpDeviceMode = "DS8000 v4" Then
            ' No ElseIf below tests for "DS8000 v4", so removing this early return would not
            ' change what is read. The mode would fall through the whole chain and match no
            ' branch. The return only makes that outcome explicit. In both cases no message box
            ' appears, so the user gets no sign that this unit's table was not refreshed on this
            ' call.
            Exit Sub
        End If
        ' Layout for this branch is four batches of 26 OIDs, stored at slots 1-26, 29-54, 57-82
        ' and 85-110. Slots 27-28, 55-56 and 83-84 are never written here and keep their earlier
        ' contents.
        If tmpDeviceMode = "DS3008 v1" Or tmpDeviceMode = "DS3002 v1" Then
            ' The mode tests use =, which under VB's default Option Compare Binary is an exact,
            ' case-sensitive match. Unless the project sets Option Compare Text, "ds3008 v1" or a
            ' trailing space selects no branch. Or evaluates both of its comparisons, which costs
            ' nothing here. Only the first matching branch of the If/ElseIf chain runs, and all
            ' the mode strings differ, so one call reads at most one layout.
            Dim responseD As Dart.Snmp.ResponseMessage
            ' Each batch builds its own ManagerSlave over Manager1 and its own GetMessage. The
            ' table is the only state shared between batches.
            Dim managerSlaveD As New Dart.Snmp.ManagerSlave(Manager1)
            ' The values are read from responseD.Variables further down, never from requestD. This
            ' request only fixes which OIDs are asked for and in which order, and that order, not
            ' the OID numbers, decides the slots.
            Dim requestD As New Dart.Snmp.GetMessage()
            ' The position in this list is the slot number. The 9th OID (.1033) lands in slot 9
            ' and the 22nd (.1034) in slot 22, between the runs that end at .942 and .954.
            ' Reordering, inserting or removing an OID shifts every later slot in the batch.
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.935"))
            ' Across the four batches of this branch the in-run OIDs form one unbroken sequence,
            ' .935 through .1030, 24 per batch. The out-of-run OIDs are .1033 to .1040, two per
            ' batch in rising order. .1031 and .1032 are not requested anywhere in this branch. In
            ' this batch .935-.942 fill slots 1-8, .943-.954 fill slots 10-21 and .955-.958 fill
            ' slots 23-26.
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.936"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.937"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.938"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.939"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.940"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.941"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.942"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1033"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.943"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.944"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.945"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.946"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.947"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.948"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.949"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.950"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.951"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.952"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.953"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.954"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1034"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.955"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.956"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.957"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.958"))
            ' GetResponse waits for the reply before the next batch is built, so the unit receives
            ' the batches one at a time. There is no Try here: an exception from this call ends
            ' the method and leaves the remaining batches unread.
            responseD = managerSlaveD.GetResponse(requestD, tmpIP)
            ' ErrorStatus 0 is SNMP noError. Any other status stores nothing from this batch, so
            ' its slots keep their earlier values, and the method still goes on to request the
            ' next batch.
            If responseD.ErrorStatus = 0 Then
                ' v is declared inside this If block, so it is a separate local from the v of
                ' every other batch. That is why each batch can declare its own v without a name
                ' clash. The responses, slaves and requests live at branch level and so need
                ' distinct letters.
                Dim v As Dart.Snmp.Variable
                ' Start slot of this batch. Starts are fixed constants, so a batch's slots do not
                ' depend on how many values earlier batches returned. If a batch gains OIDs beyond
                ' the gap before the next start, its last values fall on the next batch's slots
                ' and are overwritten when that batch succeeds.
                holdOIDValues = 1             'HoldOutputValues
                ' SNMP returns the variables in the order they were requested, and that order is
                ' what ties each value to its slot. Response position k goes to slot start + k -
                ' 1. The loop writes as many slots as the reply holds and does not compare that
                ' count with the request.
                For Each v In responseD.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    ' Val takes the leading number of the text and gives 0 when there is none. For
                    ' example "42x" gives 42 and "x42" gives 0, so a non-numeric value is stored
                    ' as 0 and raises no error.
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    ' The index moves only after a store, so after a full 26-value reply it ends
                    ' at 27. That leftover is never read, because the next batch assigns its own
                    ' start before its loop. On an empty reply the loop body never runs and
                    ' nothing in this batch's range changes.
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                ' MsgBox is modal, so the next batch is not requested until the message is closed.
                ' A rejected batch shows one message, so this branch can show up to four.
                MsgBox("Error in OutputValues to Array " & responseD.ErrorStatus.ToString())
            End If
            ' Second batch: 26 OIDs into slots 29-54. The 9th OID (.1035) goes to slot 37 and the
            ' 22nd (.1036) to slot 50.
            Dim responseH As Dart.Snmp.ResponseMessage
            ' All four batches of this branch share one block scope, which is why their locals use
            ' the letters D, H, P and L. A batch added here needs a letter not yet used in the
            ' block. The ElseIf branches below may reuse any of these names, because each branch
            ' is a block of its own.
            Dim managerSlaveH As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestH As New Dart.Snmp.GetMessage()
            ' The in-run sequence picks up from .958, where the first batch stopped. With start
            ' 29, .959-.966 fill slots 29-36, .967-.978 fill slots 38-49 and .979-.982 fill slots
            ' 51-54. Example: .967 is the 10th OID, so it lands in 29 + 10 - 1 = 38.
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.959"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.960"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.961"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.962"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.963"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.964"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.965"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.966"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1035"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.967"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.968"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.969"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.970"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.971"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.972"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.973"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.974"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.975"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.976"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.977"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.978"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1036"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.979"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.980"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.981"))
            requestH.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.982"))
            ' The same tmpIP goes to every batch, so all replies of one call come from one unit.
            ' The method does no check on the address before the first request. If this runs on
            ' the form's UI thread, the window stays unresponsive for the whole call: four
            ' request-reply round trips in this branch, plus any time a message box stays open.
            responseH = managerSlaveH.GetResponse(requestH, tmpIP)
            ' This test does not look at how the first batch went. A unit that rejects one batch
            ' still gets the other batches' slots refreshed. After one call the table can
            ' therefore hold fresh values next to values from an earlier call in the rejected
            ' batch's range.
            If responseH.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' Slot 29 follows a first batch of 26 values, so slots 27 and 28 are skipped. The
                ' same 28-slot stride gives the starts 57 and 85.
                holdOIDValues = 29              'HoldOutputValues
                ' With all 26 values returned the loop stops at slot 54 and leaves 55 and 56
                ' alone. No batch in this branch writes them.
                For Each v In responseH.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    ' Val reads only a period as the decimal separator, whatever the system
                    ' culture. "2.5" gives 2.5, but "2,5" gives 2, because Val stops at the first
                    ' character that cannot continue the number.
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                ' In SNMP, error status 1 is tooBig and 2 is noSuchName. If the unit answers as
                ' SNMPv1 specifies, a GET that names even one OID it lacks fails as a whole with
                ' noSuchName. One mistyped OID in a list then leaves every slot of that batch at
                ' its earlier value and brings up this message on every call.
                MsgBox("Error in OutputValues to Array " & responseH.ErrorStatus.ToString())
            End If
            ' Third batch: 26 OIDs into slots 57-82. .1037 goes to slot 65 and .1038 to slot 78.
            Dim responseP As Dart.Snmp.ResponseMessage
            Dim managerSlaveP As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestP As New Dart.Snmp.GetMessage()
            ' With start 57, .983-.990 fill slots 57-64, .991-.1002 fill slots 66-77 and
            ' .1003-.1006 fill slots 79-82. Example: .1003 is the 23rd OID, so it lands in 57 + 23
            ' - 1 = 79.
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.983"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.984"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.985"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.986"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.987"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.988"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.989"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.990"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1037"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.991"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.992"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.993"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.994"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.995"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.996"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.997"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.998"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.999"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1000"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1001"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1002"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1038"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1003"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1004"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1005"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1006"))
            responseP = managerSlaveP.GetResponse(requestP, tmpIP)
            If responseP.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' 57 = 29 + 28, the same stride again. A full reply ends at slot 82, so 83 and 84
                ' stay untouched, the third skipped pair of this branch.
                holdOIDValues = 57              'HoldOutputValues
                For Each v In responseP.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    ' Val ignores spaces inside the number and accepts radix prefixes. "1 0" gives
                    ' 10 and "&H10" gives 16, so a reply text in either form is stored as that
                    ' number rather than raising an error.
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseP.ErrorStatus.ToString())
            End If
            ' Fourth batch: 26 OIDs into slots 85-110. .1039 goes to slot 93 and .1040 to slot
            ' 106.
            Dim responseL As Dart.Snmp.ResponseMessage
            Dim managerSlaveL As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestL As New Dart.Snmp.GetMessage()
            ' This is the last in-run stretch: .1007-.1014 fill slots 85-92, .1015-.1026 fill
            ' slots 94-105 and .1027-.1030 fill slots 107-110. Example: .1015 is the 10th OID, so
            ' it lands in 85 + 10 - 1 = 94.
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1007"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1008"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1009"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1010"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1011"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1012"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1013"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1014"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1039"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1015"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1016"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1017"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1018"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1019"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1020"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1021"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1022"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1023"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1024"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1025"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1026"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1040"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1027"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1028"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1029"))
            requestL.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.19.39.4.53.31.1.2.1.2.1030"))
            responseL = managerSlaveL.GetResponse(requestL, tmpIP)
            If responseL.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' 85 = 57 + 28. This is the last batch of the branch, so slots 111 and 112 are
                ' never written here. The DS3008/DS3002 v2 branch does write them. After a v2 read
                ' followed by a v1 read, those two slots and the skipped pairs still hold what the
                ' v2 read stored.
                holdOIDValues = 85            'HoldOutputValues
                For Each v In responseL.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    ' Val returns a Double. The element type of holdOutPutValues decides what the
                    ' store keeps, and nothing here rounds the value or checks its range before
                    ' storing it.
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                ' This is the last statement of the branch. The method is a Sub and writes nothing
                ' besides holdOutPutValues. Apart from the message boxes, a caller has no way to
                ' learn whether any batch failed.
                MsgBox("Error in OutputValues to Array " & responseL.ErrorStatus.ToString())
            End If
        ElseIf tmpDeviceMode = "DS3008 v2" Or tmpDeviceMode = "DS3002 v2" Then
            ' This branch fills slots 1 to 112 with no gaps, using four batches of 28 OIDs at
            ' starts 1, 29, 57 and 85. The starts match the v1 branch, but each batch is two OIDs
            ' longer. The pairs 27-28, 55-56 and 83-84 that the v1 branch skips are therefore
            ' filled here, and so are 111 and 112.
            Dim responseA As Dart.Snmp.ResponseMessage
            Dim managerSlaveA As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestA As New Dart.Snmp.GetMessage()
            ' The out-of-run OIDs sit at positions 9 (.1063), 14 (.1039), 23 (.1064) and 28
            ' (.1040), so they land in slots 9, 14, 23 and 28.
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.941"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.942"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.943"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.944"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.945"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.946"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.947"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.948"))
            ' The extras come from two series. .1063 to .1070 sit at positions 9 and 23 of each
            ' batch, and .1039 to .1046 at positions 14 and 28. Each batch takes the next two
            ' numbers of each series, so the fourth batch ends up with .1069, .1045, .1070 and
            ' .1046.
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1063"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.949"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.950"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.951"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.952"))
            ' The prefix of this branch differs from the v1 branch's. Final arcs such as .1039,
            ' .1040 and .1033-.1036 occur in both lists but name different OIDs, so a value cannot
            ' be matched across branches by its final number alone.
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1039"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.953"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.954"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.955"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.956"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.957"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.958"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.959"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.960"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1064"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.961"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.962"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.963"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.964"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1040"))
            ' In SNMP an agent whose reply would not fit in one message answers tooBig (status 1)
            ' for the whole request. Splitting the list into batches keeps each reply smaller. If
            ' one batch does get that status, only its 28 slots miss this refresh.
            responseA = managerSlaveA.GetResponse(requestA, tmpIP)
            If responseA.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' A full reply ends at slot 28, exactly one below the next start, so the batches
                ' of this branch meet with no gap. The spare room before the next start is zero,
                ' so even one added OID in this batch already reaches into the next batch's range.
                holdOIDValues = 1             'HoldOutputValues
                For Each v In responseA.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    ' An empty string gives 0 from Val, the same as a real reading of zero. A
                    ' blank value in the reply therefore cannot be told apart from 0 in the table.
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseA.ErrorStatus.ToString())
            End If
            ' Slots 29-56. The out-of-run OIDs .1065, .1041, .1066 and .1042 land in slots 37, 42,
            ' 51 and 56.
            Dim responseB As Dart.Snmp.ResponseMessage
            Dim managerSlaveB As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestB As New Dart.Snmp.GetMessage()
            ' With start 29, .965-.972 fill slots 29-36, .973-.976 fill 38-41, .977-.984 fill
            ' 43-50 and .985-.988 fill 52-55. Example: .977 is the 15th OID, so it lands in 29 +
            ' 15 - 1 = 43.
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.965"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.966"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.967"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.968"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.969"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.970"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.971"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.972"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1065"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.973"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.974"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.975"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.976"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1041"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.977"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.978"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.979"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.980"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.981"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.982"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.983"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.984"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1066"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.985"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.986"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.987"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.988"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1042"))
            responseB = managerSlaveB.GetResponse(requestB, tmpIP)
            If responseB.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' 29 = 1 + 28. In this branch the stride equals the batch size. In the v1 branch,
                ' 26-value batches sit on a 28-slot stride instead.
                holdOIDValues = 29              'HoldOutputValues
                For Each v In responseB.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    ' A full reply leaves the index at 57, which equals the next batch's start,
                    ' because this branch has no gaps.
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseB.ErrorStatus.ToString())
            End If
            ' Slots 57-84. The out-of-run OIDs .1067, .1043, .1068 and .1044 land in slots 65, 70,
            ' 79 and 84.
            Dim responseC As Dart.Snmp.ResponseMessage
            Dim managerSlaveC As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestC As New Dart.Snmp.GetMessage()
            ' With start 57, .989-.996 fill slots 57-64, .997-.1000 fill 66-69, .1001-.1008 fill
            ' 71-78 and .1009-.1012 fill 80-83. Example: .1043 is the 14th OID, so it lands in 57
            ' + 14 - 1 = 70.
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.989"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.990"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.991"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.992"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.993"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.994"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.995"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.996"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1067"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.997"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.998"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.999"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1000"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1043"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1001"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1002"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1003"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1004"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1005"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1006"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1007"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1008"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1068"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1009"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1010"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1011"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1012"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1044"))
            responseC = managerSlaveC.GetResponse(requestC, tmpIP)
            If responseC.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' 57 = 29 + 28. This batch's range ends at 84, directly below the next start of
                ' 85.
                holdOIDValues = 57              'HoldOutputValues
                For Each v In responseC.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseC.ErrorStatus.ToString())
            End If
            ' Slots 85-112. The out-of-run OIDs .1069, .1045, .1070 and .1046 land in slots 93,
            ' 98, 107 and 112.
            Dim responseD As Dart.Snmp.ResponseMessage
            ' responseD, managerSlaveD and requestD reuse names from the v1 branch. This is
            ' allowed because each ElseIf branch is its own scope, and these are new locals
            ' unrelated to the earlier ones.
            Dim managerSlaveD As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestD As New Dart.Snmp.GetMessage()
            ' With start 85, .1013-.1020 fill slots 85-92, .1021-.1024 fill 94-97, .1025-.1032
            ' fill 99-106 and .1033-.1036 fill 108-111, which ends the in-run sequence. Example:
            ' .1033 is the 24th OID, so it lands in 85 + 24 - 1 = 108.
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1013"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1014"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1015"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1016"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1017"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1018"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1019"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1020"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1069"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1021"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1022"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1023"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1024"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1045"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1025"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1026"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1027"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1028"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1029"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1030"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1031"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1032"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1070"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1033"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1034"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1035"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1036"))
            requestD.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.1.47.8.4.51.3.2.1.2.1046"))
            responseD = managerSlaveD.GetResponse(requestD, tmpIP)
            If responseD.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' 85 = 57 + 28. The 28th value goes to 85 + 28 - 1 = 112, the highest index this
                ' method writes. If holdOutPutValues is an array with an upper bound below 112,
                ' the store throws here. By then the first three batches and the first values of
                ' this one are already stored.
                holdOIDValues = 85              'HoldOutputValues
                For Each v In responseD.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseD.ErrorStatus.ToString())
            End If
        ElseIf tmpDeviceMode = "DS8000 v1" Then
            ' This branch uses the same four starts and the same 26-value batches as the DS3008 v1
            ' branch. Both fill slots 1-26, 29-54, 57-82 and 85-110 and leave 27-28, 55-56, 83-84
            ' and 111-112 as they were. Only the OID prefix and the numbers differ.
            Dim responseP As Dart.Snmp.ResponseMessage
            Dim managerSlaveP As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestP As New Dart.Snmp.GetMessage()
            ' Runs of 12 consecutive OIDs, each followed by one out-of-run OID. .975 lands in slot
            ' 13 and .976 in slot 26. The second run starts at .882, so .881 is not requested.
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.869"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.870"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.871"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.872"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.873"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.874"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.875"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.876"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.877"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.878"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.879"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.880"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.975"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.882"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.883"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.884"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.885"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.886"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.887"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.888"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.889"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.890"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.891"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.892"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.893"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.976"))
            responseP = managerSlaveP.GetResponse(requestP, tmpIP)
            If responseP.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                holdOIDValues = 1             'HoldOutputValues
                For Each v In responseP.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseP.ErrorStatus.ToString())
            End If
            ' Slots 29-54. .977 goes to slot 41 and .978 to slot 54, and .907 is not requested.
            Dim responseA As Dart.Snmp.ResponseMessage
            Dim managerSlaveA As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestA As New Dart.Snmp.GetMessage()
            ' The batch starts at .895, so .894, which falls between this batch and the first, is
            ' not requested either. With start 29, .895-.906 fill slots 29-40 and .908-.919 fill
            ' 42-53. Example: .908 is the 14th OID, so it lands in 29 + 14 - 1 = 42.
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.895"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.896"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.897"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.898"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.899"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.900"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.901"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.902"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.903"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.904"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.905"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.906"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.977"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.908"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.909"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.910"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.911"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.912"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.913"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.914"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.915"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.916"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.917"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.918"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.919"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.978"))
            responseA = managerSlaveA.GetResponse(requestA, tmpIP)
            If responseA.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' The start is 29 again, as in the DS3008 v1 branch. Because the first batch holds
                ' 26 values, slots 27 and 28 are skipped in this mode too.
                holdOIDValues = 29              'HoldOutputValues
                For Each v In responseA.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    ' Val accepts a leading sign, so a reply such as "-3" is stored as -3.
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseA.ErrorStatus.ToString())
            End If
            ' Slots 57-82. .979 goes to slot 69 and .980 to slot 82, and .933 is not requested.
            Dim responseB As Dart.Snmp.ResponseMessage
            Dim managerSlaveB As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestB As New Dart.Snmp.GetMessage()
            ' .920 is not requested, so this batch starts at .921. With start 57, .921-.932 fill
            ' slots 57-68 and .934-.945 fill 70-81. Example: .934 is the 14th OID, so it lands in
            ' 57 + 14 - 1 = 70.
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.921"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.922"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.923"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.924"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.925"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.926"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.927"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.928"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.929"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.930"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.931"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.932"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.979"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.934"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.935"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.936"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.937"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.938"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.939"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.940"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.941"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.942"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.943"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.944"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.945"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.980"))
            responseB = managerSlaveB.GetResponse(requestB, tmpIP)
            If responseB.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                holdOIDValues = 57              'HoldOutputValues
                For Each v In responseB.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseB.ErrorStatus.ToString())
            End If
            ' Slots 85-110. .981 goes to slot 97 and .982 to slot 110, and .959 is not requested.
            Dim responseC As Dart.Snmp.ResponseMessage
            Dim managerSlaveC As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestC As New Dart.Snmp.GetMessage()
            ' .946 is not requested, so this batch starts at .947. With start 85, .947-.958 fill
            ' slots 85-96 and .960-.971 fill 98-109. Example: .960 is the 14th OID, so it lands in
            ' 85 + 14 - 1 = 98. The branch's last value, .982, is the 26th and lands in slot 110.
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.947"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.948"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.949"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.950"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.951"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.952"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.953"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.954"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.955"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.956"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.957"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.958"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.981"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.960"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.961"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.962"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.963"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.964"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.965"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.966"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.967"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.968"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.969"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.970"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.971"))
            requestC.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.982"))
            responseC = managerSlaveC.GetResponse(requestC, tmpIP)
            If responseC.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                holdOIDValues = 85              'HoldOutputValues
                For Each v In responseC.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseC.ErrorStatus.ToString())
            End If
        ElseIf tmpDeviceMode = "DS8000 v2" Then
            ' This mode has three batches, 33 + 33 + 22 = 88 values, packed into slots 1-88 with
            ' no gaps. Slots 89-112 are not written in this mode and keep whatever an earlier call
            ' in another mode stored. Anyone reading the table needs the mode to know where this
            ' unit's values end.
            Dim responseP As Dart.Snmp.ResponseMessage
            Dim managerSlaveP As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestP As New Dart.Snmp.GetMessage()
            ' Runs of 10 consecutive OIDs, each followed by one out-of-run OID. .865, .866 and
            ' .867 land in slots 11, 22 and 33.
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.775"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.776"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.777"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.778"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.779"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.780"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.781"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.782"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.783"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.784"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.865"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.786"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.787"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.788"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.789"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.790"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.791"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.792"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.793"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.794"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.795"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.866"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.797"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.798"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.799"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.800"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.801"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.802"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.803"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.804"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.805"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.806"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.867"))
            responseP = managerSlaveP.GetResponse(requestP, tmpIP)
            If responseP.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                holdOIDValues = 1             'HoldOutputValues
                For Each v In responseP.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseP.ErrorStatus.ToString())
            End If
            ' Slots 34-66. .868, .869 and .870 land in slots 44, 55 and 66.
            Dim responseA As Dart.Snmp.ResponseMessage
            Dim managerSlaveA As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestA As New Dart.Snmp.GetMessage()
            ' .807 falls between the batches and is not requested. With start 34, .808-.817 fill
            ' slots 34-43, .819-.828 fill 45-54 and .830-.839 fill 56-65. Example: .819 is the
            ' 12th OID, so it lands in 34 + 12 - 1 = 45.
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.808"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.809"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.810"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.811"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.812"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.813"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.814"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.815"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.816"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.817"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.868"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.819"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.820"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.821"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.822"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.823"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.824"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.825"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.826"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.827"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.828"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.869"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.830"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.831"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.832"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.833"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.834"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.835"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.836"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.837"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.838"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.839"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.870"))
            responseA = managerSlaveA.GetResponse(requestA, tmpIP)
            If responseA.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' The start is 34 here, not 29, because the first batch in this branch holds 33
                ' values. Each start is the previous start plus the previous batch size: 1 + 33 =
                ' 34, and 34 + 33 = 67.
                holdOIDValues = 34              'HoldOutputValues
                For Each v In responseA.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    ' After a full 33-value reply the index ends at 67, which equals the next
                    ' batch's start. Unlike the branches with gaps, the leftover here matches the
                    ' following start.
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseA.ErrorStatus.ToString())
            End If
            ' Slots 67-88. .871 goes to slot 77 and .872 to slot 88.
            Dim responseB As Dart.Snmp.ResponseMessage
            Dim managerSlaveB As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestB As New Dart.Snmp.GetMessage()
            ' This last batch is shorter, with 22 OIDs: two runs of 10, each followed by an extra.
            ' .840 and .851 are not requested. With start 67, .841-.850 fill slots 67-76 and
            ' .852-.861 fill 78-87. Example: .852 is the 12th OID, so it lands in 67 + 12 - 1 =
            ' 78.
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.841"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.842"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.843"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.844"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.845"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.846"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.847"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.848"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.849"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.850"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.871"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.852"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.853"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.854"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.855"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.856"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.857"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.858"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.859"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.860"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.861"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.872"))
            responseB = managerSlaveB.GetResponse(requestB, tmpIP)
            If responseB.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                holdOIDValues = 67              'HoldOutputValues
                ' 67 = 34 + 33. With 22 values the last one lands in 67 + 22 - 1 = 88, the highest
                ' slot of this mode.
                For Each v In responseB.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseB.ErrorStatus.ToString())
            End If
        ElseIf tmpDeviceMode = "DS8000 v3" Then
            ' This mode has three batches of 39, 39 and 26 values, 104 in all, packed into slots
            ' 1-104 without gaps. Slots 105-112 are not written in this mode. Unlike DS8000 v1 and
            ' v2, no in-run number is skipped: each extra is inserted between two runs. The in-run
            ' sequence .890 to .985 is therefore unbroken, 96 values, plus the extras .988 to
            ' .995.
            Dim responseP As Dart.Snmp.ResponseMessage
            Dim managerSlaveP As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestP As New Dart.Snmp.GetMessage()
            ' Runs of 12 consecutive OIDs, each followed by one out-of-run OID. .988, .989 and
            ' .990 land in slots 13, 26 and 39.
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.890"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.891"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.892"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.893"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.894"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.895"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.896"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.897"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.898"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.899"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.900"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.901"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.988"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.902"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.903"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.904"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.905"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.906"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.907"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.908"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.909"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.910"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.911"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.912"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.913"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.989"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.914"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.915"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.916"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.917"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.918"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.919"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.920"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.921"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.922"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.923"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.924"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.925"))
            requestP.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.990"))
            responseP = managerSlaveP.GetResponse(requestP, tmpIP)
            If responseP.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                holdOIDValues = 1             'HoldOutputValues
                For Each v In responseP.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    ' After a full reply the index ends at 40, the same value the next batch sets
                    ' as its start.
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseP.ErrorStatus.ToString())
            End If
            ' Slots 40-78. .991, .992 and .993 land in slots 52, 65 and 78.
            Dim responseA As Dart.Snmp.ResponseMessage
            Dim managerSlaveA As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestA As New Dart.Snmp.GetMessage()

            ' .926 continues straight on from .925. With start 40, .926-.937 fill slots 40-51,
            ' .938-.949 fill 53-64 and .950-.961 fill 66-77. Example: .950 is the 27th OID, so it
            ' lands in 40 + 27 - 1 = 66.
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.926"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.927"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.928"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.929"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.930"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.931"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.932"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.933"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.934"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.935"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.936"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.937"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.991"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.938"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.939"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.940"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.941"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.942"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.943"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.944"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.945"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.946"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.947"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.948"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.949"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.992"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.950"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.951"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.952"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.953"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.954"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.955"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.956"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.957"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.958"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.959"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.960"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.961"))
            requestA.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.993"))
            responseA = managerSlaveA.GetResponse(requestA, tmpIP)
            If responseA.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' 1 + 39 = 40, so this batch begins right after the first one with no gap.
                holdOIDValues = 40              'HoldOutputValues
                For Each v In responseA.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                MsgBox("Error in OutputValues to Array " & responseA.ErrorStatus.ToString())
            End If
            ' Slots 79-104. .994 goes to slot 91 and .995 to slot 104.
            Dim responseB As Dart.Snmp.ResponseMessage
            Dim managerSlaveB As New Dart.Snmp.ManagerSlave(Manager1)
            Dim requestB As New Dart.Snmp.GetMessage()
            ' With start 79, .962-.973 fill slots 79-90 and .974-.985 fill 92-103, which ends the
            ' in-run sequence. Example: .974 is the 14th OID, so it lands in 79 + 14 - 1 = 92.
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.962"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.963"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.964"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.965"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.966"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.967"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.968"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.969"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.970"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.971"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.972"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.973"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.994"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.974"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.975"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.976"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.977"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.978"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.979"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.980"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.981"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.982"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.983"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.984"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.985"))
            requestB.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.995"))
            responseB = managerSlaveB.GetResponse(requestB, tmpIP)
            If responseB.ErrorStatus = 0 Then
                Dim v As Dart.Snmp.Variable
                ' 40 + 39 = 79, so this batch begins right after the second one.
                holdOIDValues = 79              'HoldOutputValues
                ' A full reply of 26 values ends at 79 + 26 - 1 = 104, the highest slot of this
                ' mode.
                For Each v In responseB.Variables
                    Dim holdVar As String
                    holdVar = v.Value.ToString
                    holdOutPutValues(holdOIDValues) = Val(v.Value.ToString)
                    holdOIDValues = holdOIDValues + 1
                Next
            Else
                ' A failure here is the last thing the user sees for this call. Closing the box
                ' ends the method, and slots 79-104 keep what they held before.
                MsgBox("Error in OutputValues to Array " & responseB.ErrorStatus.ToString())
            End If
        End If
    End Sub
End Class
