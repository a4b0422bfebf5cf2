' Reads 26 settings from the form and writes them to devices as SNMP set requests. The settings
' are one level box, 21 band labels passed through Eq_dBtoVal, three low-pass boxes and
' lblInSetVal. Each device gets eight messages, and each message writes the values to its own
' group of OIDs. The flags booMirrored and booLinked choose the targets: strIP alone, or every
' address in frmMain.ListBox_IP. They also choose the content: either all values, or only those
' picked by iHighlighted and booSetMaskingFlat. When the eighth response for a device reports
' NoError, frmMain.SetDirty is called with that address.
Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All 26 values are read and converted before any network traffic starts, so a conversion
    ''' error in CDbl or in the lblInSetVal conversion throws before anything is sent. The first
    ''' branch runs when booMirrored is set, or when neither flag is set, and writes every value.
    ''' The second runs only for booLinked without booMirrored and writes a chosen subset. Inside a
    ''' pass the eight messages go out one after another, each waiting on GetResponse. Nothing here
    ''' catches exceptions, so a throw from GetResponse ends the whole call and leaves the later
    ''' messages and devices unwritten.
    ''' </summary>
    Private Sub SetMaskingV4Linked()

        ' Number of target addresses to visit. It is declared Integer despite the lng prefix,
        ' which matches the Count property it is assigned from. It becomes 0 when the address list
        ' is empty in either multi-device mode, and then both loops run zero times.
        Dim lngCount As Integer
        ' Address of the device for the current pass. Every GetResponse call in that pass sends to
        ' it, and SetDirty receives the same string, so the mark lands on the device that was just
        ' written.
        Dim strTemp As String
        ' One-based pass counter. The address list is zero-based, so each pass reads item intCount
        ' - 1.
        Dim intCount As Integer
        ' Holds elements 0 to 26, and element 0 is never set. The 26 settings sit at indexes 1
        ' through 26, and every message in both branches pairs each OID with an index from this
        ' array. The order of the assignments below therefore fixes which form field reaches which
        ' OID.
        Dim intValues(26) As Integer
        ' Manager through which the set requests are sent and the responses received; each
        ' instance is built from ManagerSM, a member defined outside this method.
        Dim objIPSM As Dart.Snmp.ManagerSlave
        Dim objIPSM2 As Dart.Snmp.ManagerSlave
        ' Request being assembled. Every message starts from a new SetMessage rather than clearing
        ' the old one, so variables added for one message never carry into the next.
        Dim objRequest As Dart.Snmp.SetMessage

        ' Cleared before the branches. It is overwritten at the top of every pass, so this empty
        ' value matters only when no pass runs, and then nothing reads it.
        strTemp = ""

        ' Val reads the leading number from the text and gives 0 when the text does not start with
        ' one, so an empty box sends 0 instead of throwing. The Double result is rounded to
        ' Integer on assignment using round-half-to-even, so 12.5 becomes 12 and 13.5 becomes 14.
        ' Val always treats a period as the decimal point, whatever the Windows locale.
        intValues(1) = Val(txtGenLevel.Text)
        ' Band values come from labels, not text boxes. CDbl parses the label text with the
        ' current culture and throws InvalidCastException if it is not numeric, which ends the
        ' method before any request goes out. The parsed number is passed to Eq_dBtoVal, and its
        ' result is stored as the value written to the device.
        intValues(2) = Eq_dBtoVal(CDbl(lbl100.Text))
        ' lbl125 lands at index 3. In the linked branch, iHighlighted = k selects index k + 1, so
        ' this value is chosen there by iHighlighted = 2.
        intValues(3) = Eq_dBtoVal(CDbl(lbl125.Text))
        intValues(4) = Eq_dBtoVal(CDbl(lbl160.Text))
        intValues(5) = Eq_dBtoVal(CDbl(lbl200.Text))
        ' Label-to-index order matters here. The band labels fill indexes 2 to 22 in the order
        ' listed, so lbl250 at index 6 is written whenever the linked branch sees iHighlighted =
        ' 5. Reordering these lines would silently move values onto other OIDs.
        intValues(6) = Eq_dBtoVal(CDbl(lbl250.Text))
        ' lbl315 goes to index 7, which the linked branch picks with iHighlighted = 6.
        intValues(7) = Eq_dBtoVal(CDbl(lbl315.Text))
        intValues(8) = Eq_dBtoVal(CDbl(lbl400.Text))
        intValues(9) = Eq_dBtoVal(CDbl(lbl500.Text))
        intValues(10) = Eq_dBtoVal(CDbl(lbl630.Text))
        intValues(11) = Eq_dBtoVal(CDbl(lbl800.Text))
        ' Index 12 holds the lbl1k value. Under the k + 1 rule it is selected in the linked branch
        ' by iHighlighted = 11, and in the first full message it is written to suffix 910.
        intValues(12) = Eq_dBtoVal(CDbl(lbl1k.Text))
        intValues(13) = Eq_dBtoVal(CDbl(lbl1250.Text))
        ' lbl1600 at index 14 is chosen in the linked branch by iHighlighted = 13.
        intValues(14) = Eq_dBtoVal(CDbl(lbl1600.Text))
        intValues(15) = Eq_dBtoVal(CDbl(lbl2k.Text))
        intValues(16) = Eq_dBtoVal(CDbl(lbl2500.Text))
        intValues(17) = Eq_dBtoVal(CDbl(lbl3150.Text))
        intValues(18) = Eq_dBtoVal(CDbl(lbl4k.Text))
        ' lbl5k at index 19 is chosen in the linked branch by iHighlighted = 18.
        intValues(19) = Eq_dBtoVal(CDbl(lbl5k.Text))
        intValues(20) = Eq_dBtoVal(CDbl(lbl6300.Text))
        intValues(21) = Eq_dBtoVal(CDbl(lbl8k.Text))
        ' Last band, index 22, selected in the linked branch by iHighlighted = 21. No test in that
        ' branch uses 22 itself, so that highlight number maps to no value.
        intValues(22) = Eq_dBtoVal(CDbl(lbl10k.Text))
        ' The three low-pass boxes at indexes 23 to 25 are parsed like the level box: non-numeric
        ' text gives 0, and the result is rounded into Integer. In the linked branch these three
        ' always travel together, under iHighlighted = 23 or the flat flag.
        intValues(23) = Val(txtLowPassLevel.Text)
        intValues(24) = Val(txtLowPassLevel2.Text)
        intValues(25) = Val(txtLowPassLevel3.Text)
        ' The label text is converted to Integer implicitly, with current-culture parsing. Text
        ' such as an empty string or a word throws InvalidCastException, and a decimal like 2.5 is
        ' rounded half-to-even to 2. Like the band labels, this runs before any request is sent.
        intValues(26) = lblInSetVal.Text

        ' Both modes that spread settings across devices take every address in frmMain.ListBox_IP.
        ' With three addresses listed, lngCount is 3 and the chosen branch runs three passes, one
        ' per address.
        If booMirrored Or booLinked Then
            lngCount = frmMain.ListBox_IP.Items.Count
        Else
            ' With neither flag set, only the form's own address strIP is written, as a single
            ' pass.
            lngCount = 1
        End If
        ' The condition is true when booMirrored is set, or when neither flag is set. So the full
        ' 26-value write serves both mirrored mode and single-device mode. If both flags are set,
        ' this branch wins and the linked subset branch is not used.
        If booMirrored Or (Not booMirrored And Not booLinked) Then

            ' In mirrored mode with an empty address list, lngCount is 0 and the For runs no
            ' passes. The method then returns without sending anything and without showing a
            ' message.
            For intCount = 1 To lngCount
                ' A count of exactly 1 always selects strIP. This holds even in mirrored mode when
                ' the list holds a single entry; in that case the list entry is not read.
                If lngCount = 1 Then
                    strTemp = strIP
                Else
                    ' List items are zero-based while intCount starts at 1, hence intCount - 1;
                    ' pass 2 of 3 reads Items(1). The item object is converted to String on
                    ' assignment.
                    strTemp = frmMain.ListBox_IP.Items(intCount - 1)
                End If

                ' A manager is built from ManagerSM at the start of each device pass. The first
                ' seven messages of the pass are sent through this instance.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' First of eight set messages for this device. Each full message carries all 26
                ' values, so one device receives 8 × 26 = 208 variable writes per pass, and three
                ' listed devices receive 624.
                objRequest = New Dart.Snmp.SetMessage
                ' Community string sent with the request. Under SNMP, a device checks it against
                ' its own configured community before applying a set.
                objRequest.Community = "Private"

                'set the objects to the desired OIDs
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                ' Every OID in this method shares the same prefix and differs only in its last
                ' number. In this first message the 21 band values at indexes 2 to 22 go to
                ' suffixes 850 through 970, six apart: 850 + 6 × 20 = 970.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.850", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                ' Index 3 (lbl125) goes to suffix 856, six above the first band. The first linked
                ' message writes the same index to the same suffix when iHighlighted = 2.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.856", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.862", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.868", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.874", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.880", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.886", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.892", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.898", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.904", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                ' Index 12 (lbl1k) goes to 910, the eleventh band suffix: 850 + 6 × 10.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.910", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.916", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.922", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.928", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.934", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.940", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.946", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.952", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.958", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.964", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.970", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The three low-pass values go to the consecutive suffixes 580, 581 and 582. The
                ' first linked message uses the same three suffixes, so any OID change in one
                ' branch needs the matching change in the other.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.580", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.581", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.582", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                ' Index 26, the lblInSetVal value, is the last variable of every full message. Its
                ' suffix grows by nine from one message to the next, from 1127 here up to 1190 in
                ' the eighth.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1127", New Dart.Snmp.SimpleType.Integer(intValues(26))))
                ' Declared inside the loop body, so its scope is one pass. Every GetResponse in
                ' the pass overwrites it, and only the value left by the eighth message decides
                ' whether SetDirty runs.
                Dim objResponse As Dart.Snmp.ResponseMessage

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' The box is modal, so the loop waits until the user closes it, then goes on.
                    ' A failure here stops neither the remaining seven messages nor the other
                    ' devices. If every message fails, each pass can show up to eight boxes.
                    ' ToString gives the name of the ErrorStatus member.
                    MsgBox("There was an error with the SetV4-1 operation: " & objResponse.ErrorStatus.ToString())
                End If

                objIPSM2 = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Second message for the same device. It carries the same 26 values under a
                ' different OID group and is built from scratch rather than reusing the first
                ' request's variable list.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' In this group the level value at index 1 goes to suffix 6, and the band values
                ' start at 452.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.452", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.458", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.464", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.470", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.476", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.482", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.488", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.494", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.500", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.506", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                ' Index 12 goes to 512 here, which is 452 + 6 × 10, following the same six-step
                ' pattern as the first group.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.512", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.518", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.524", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.530", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.536", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.542", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.548", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.554", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.560", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.566", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                ' The last band value goes to suffix 574, eight above the 566 used for index 21.
                ' The second linked message writes index 22 to the same 574.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.574", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass values go to 56, 57 and 58, again three consecutive suffixes in
                ' index order 23, 24, 25.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.56", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.57", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.58", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1136", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' A failure only shows the status name and moves on; the third message is
                    ' still sent to the same address.
                    MsgBox("There was an error with the SetV4-2 operation: " & objResponse.ErrorStatus.ToString())
                End If

                objIPSM2 = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Third message, with the same values under the third OID group. Because the eight
                ' messages are sent separately, a device can end up with some groups written and
                ' others not when one message fails partway through the sequence.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Here the level goes to suffix 974, and the bands run from 984 to 1104, six
                ' apart: 984 + 6 × 20 = 1104.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.984", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.990", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.996", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1002", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1008", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1014", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1020", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1026", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1032", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1038", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                ' Index 12 lands on 1044 in this group: 984 + 6 × 10.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1044", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1050", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1056", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1062", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1068", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1074", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1080", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1086", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1092", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1098", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1104", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass suffixes 978 to 980 sit between the level suffix 974 and the first
                ' band suffix 984.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.978", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.979", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.980", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                ' Index 26 goes to suffix 1145, nine above the 1136 of the second message.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1145", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' The text names the message, SetV4-3 here, so a reported failure identifies
                    ' which of the eight groups was refused.
                    MsgBox("There was an error with the SetV4-3 operation: " & objResponse.ErrorStatus.ToString())
                End If

                objIPSM2 = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Fourth message. Like the others, it is sent whether or not any earlier message
                ' for this device failed.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Level to suffix 52. The bands run from 724 to 844, six apart, so index 2 maps to
                ' 724 and index 22 to 724 + 6 × 20 = 844.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.724", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.730", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.736", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.742", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.748", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.754", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.760", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.766", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.772", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.778", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.784", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.790", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.796", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.802", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.808", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.814", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.820", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.826", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.832", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.838", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.844", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass values go to 718, 719 and 720, just below the first band suffix
                ' 724.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.718", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.719", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.720", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                ' Index 26 goes to 1154 in the fourth group.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1154", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' The text names the fourth group, SetV4-4. Processing continues with the
                    ' fifth message after the box is closed.
                    MsgBox("There was an error with the SetV4-4 operation: " & objResponse.ErrorStatus.ToString())
                End If

                objIPSM2 = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Fifth message, with the same 26 values under the fifth OID group.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Level to suffix 4. The bands run from 320 to 440, six apart.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.320", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.326", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.332", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.338", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.344", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.350", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.356", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.362", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.368", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.374", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                ' Index 12 goes to 380, which is 320 + 6 × 10.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.380", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.386", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.392", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.398", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.404", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.410", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.416", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.422", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.428", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.434", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.440", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass values go to 40, 41 and 42 in this group.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.40", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.41", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.42", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                ' Index 26 goes to 1163, continuing the nine-step series.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1163", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Failure of the fifth group is reported the same way; the sixth message
                    ' follows regardless.
                    MsgBox("There was an error with the SetV4-5 operation: " & objResponse.ErrorStatus.ToString())
                End If

                objIPSM2 = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Sixth message, with the sixth OID group.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Level to suffix 2. The bands start at 194 and step by six up to 266 for index
                ' 14.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.194", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.200", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.206", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.212", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.218", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.224", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.230", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.236", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.242", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.248", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.254", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.260", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.266", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                ' Index 15 goes to 274, eight above the 266 of index 14. From there the steps
                ' return to six, ending at 316 for index 22. The sixth linked message uses the
                ' same numbers.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.274", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.280", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.286", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.292", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.298", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.304", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.310", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.316", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass values go to 46, 47 and 48.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.46", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.47", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.48", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                ' Index 26 goes to 1172.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1172", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' The text names SetV4-6; sending continues afterwards.
                    MsgBox("There was an error with the SetV4-6 operation: " & objResponse.ErrorStatus.ToString())
                End If

                objIPSM2 = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Seventh message, with the seventh OID group.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Level to suffix 50. The bands run from 68 to 188, six apart: 68 + 6 × 20 = 188.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.68", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.74", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.80", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.86", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.92", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.98", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.104", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.110", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.116", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.122", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.128", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.134", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.140", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.146", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.152", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.158", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.164", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.170", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.176", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.182", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.188", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass values go to 62, 63 and 64, placed between the level suffix 50 and
                ' the first band suffix 68.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.62", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.63", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.64", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                ' Index 26 goes to 1181.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1181", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' A failure in the seventh message still lets the eighth go out, and it is the
                    ' eighth that decides the dirty mark.
                    MsgBox("There was an error with the SetV4-7 operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' A new manager is created from ManagerSM before the eighth message, replacing the
                ' instance used for the first seven. The eighth request and its response go
                ' through this new instance.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Eighth and last message of the pass, with the eighth OID group.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Level to suffix 36. The bands run from 592 to 712, six apart.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36", New Dart.Snmp.SimpleType.Integer(intValues(1))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.592", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.598", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.604", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.610", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.616", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.622", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.628", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.634", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.640", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.646", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.652", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.658", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.664", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.670", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.676", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.682", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.688", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.694", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.700", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.706", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.712", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass values go to 586, 587 and 588, just below the band suffixes that
                ' start at 592.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.586", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.587", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.588", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                ' Index 26 goes to 1190, the last of the nine-apart series that started at 1127.
                objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1190", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Only the outcome of this eighth message is tested before the device is
                    ' marked. Failures in messages one to seven show their boxes but do not
                    ' prevent SetDirty when this one succeeds.
                    MsgBox("There was an error with the SetV4-8 operation: " & objResponse.ErrorStatus.ToString())
                Else
                    ' SetDirty receives the address written in this pass. If the eighth message
                    ' fails, the device stays unmarked even when the other seven succeeded.
                    frmMain.SetDirty(strTemp)
                End If

            Next intCount
        ElseIf booLinked Then

            ' Reached only when booLinked is set and booMirrored is not. Every listed address gets
            ' the same eight messages, but each holds only the values chosen by iHighlighted and
            ' booSetMaskingFlat. A one-band edit therefore sends eight one-variable messages per
            ' device instead of eight 26-variable ones.
            For intCount = 1 To lngCount
                ' As in the first branch, a one-entry list is served from strIP rather than from
                ' the list item.
                If lngCount = 1 Then
                    strTemp = strIP
                Else
                    ' Zero-based list read; the third pass reads Items(2).
                    strTemp = frmMain.ListBox_IP.Items(intCount - 1)
                End If

                ' In this branch, each of the eight messages gets its own manager from ManagerSM,
                ' created just before the message is built.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                ' Fresh request for the first linked message. Variables are added conditionally
                ' below, and the request is sent even if no condition matched, in which case it
                ' carries no variables.
                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' iHighlighted = 24 selects only the level value at index 1. booSetMaskingFlat
                ' does not add it, so a flat write leaves the level unchanged unless 24 is also
                ' highlighted.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.576", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                ' For bands, iHighlighted = k selects index k + 1, so iHighlighted = 1 writes the
                ' lbl100 value to 850. With booSetMaskingFlat set, every band test is true and all
                ' 21 bands are added, whatever iHighlighted holds.
                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.850", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.856", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.862", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.868", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                ' Worked example: with iHighlighted = 5 and booSetMaskingFlat False, only this
                ' band test passes, so the message carries one variable, index 6 (lbl250) to
                ' suffix 874. The seven later messages send the same value to 476, 1008, 748, 344,
                ' 218, 92 and 616.
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.874", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.880", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.886", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.892", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.898", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.904", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.910", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                ' iHighlighted = 12 selects index 13, the lbl1250 value, written to suffix 916.
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.916", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.922", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.928", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.934", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.940", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.946", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.952", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.958", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.964", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                ' iHighlighted = 21 is the last band test. No test in this branch uses 22, so with
                ' that highlight and the flat flag clear, all eight messages are sent with no
                ' variables.
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.970", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' iHighlighted = 23, or the flat flag, adds all three low-pass values together.
                ' One highlight value covers the whole group, so in this branch they are always
                ' written as a set of three.
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.580", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.581", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.582", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                ' Index 26 is added only for iHighlighted = 25; the flat flag does not include it.
                ' With flat set and 25 highlighted, this message carries 25 variables: 21 bands, 3
                ' low-pass values and index 26.
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1127", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                ' Scoped to one pass, like its counterpart in the first branch; the last
                ' assignment of the pass decides SetDirty.
                Dim objResponse As Dart.Snmp.ResponseMessage

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' The text names the first linked message, Set RMA. The loop goes on with the
                    ' second message once the box is closed.
                    MsgBox("There was an error with the Set RMA operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' New manager for the second linked message.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' The second message uses the same OID group as the second full message: level to
                ' 6, bands from 452, low-pass values to 56 to 58, and index 26 to 1136.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.6", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.452", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.458", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.464", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.470", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.476", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.482", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.488", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.494", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.500", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.506", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.512", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.518", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.524", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.530", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.536", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.542", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.548", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.554", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.560", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.566", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                ' iHighlighted = 21 selects index 22 and writes it to 574, matching the second
                ' full message.
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.574", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.56", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.57", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.58", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1136", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' A failed second message is reported as Set RMB, and the third still follows.
                    MsgBox("There was an error with the Set RMB operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' New manager for the third linked message.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Matches the third full message: level to 974, bands from 984 to 1104, low-pass
                ' values to 978 to 980, and index 26 to 1145.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.974", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.984", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.990", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.996", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1002", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1008", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1014", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1020", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1026", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1032", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1038", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1044", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1050", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                ' iHighlighted = 13 selects index 14 (lbl1600), sent to 1056, which is 984 + 6 ×
                ' 12.
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1056", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1062", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1068", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1074", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1080", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1086", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1092", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1098", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1104", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.978", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.979", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.980", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1145", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Set RMC marks the third message; sending continues after the box.
                    MsgBox("There was an error with the Set RMC operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' New manager for the fourth linked message.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Matches the fourth full message: level to 52, bands from 724 to 844, low-pass
                ' values to 718 to 720, and index 26 to 1154.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.52", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.724", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.730", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.736", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.742", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.748", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.754", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.760", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.766", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.772", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.778", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.784", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.790", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.796", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.802", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.808", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.814", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.820", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.826", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.832", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.838", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.844", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' The low-pass group is added only as a block of three. Changing one of these OIDs
                ' means changing the matching line in the fourth full message too.
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.718", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.719", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.720", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1154", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Set RMD marks the fourth message; its failure does not stop the fifth.
                    MsgBox("There was an error with the Set RMD operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' New manager for the fifth linked message.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Matches the fifth full message: level to 4, bands from 320 to 440, low-pass
                ' values to 40 to 42, and index 26 to 1163.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.4", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.320", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.326", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.332", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.338", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.344", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.350", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.356", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.362", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.368", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.374", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.380", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.386", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.392", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                ' iHighlighted = 14 selects index 15 (lbl2k), written to 398, which is 320 + 6 ×
                ' 13.
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.398", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.404", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.410", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.416", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.422", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.428", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.434", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.440", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.40", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.41", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.42", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1163", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Set RME marks the fifth message.
                    MsgBox("There was an error with the Set RME operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' New manager for the sixth linked message.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Matches the sixth full message: level to 2, bands starting at 194, low-pass
                ' values to 46 to 48, and index 26 to 1172.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.2", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.194", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.200", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.206", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.212", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.218", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.224", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.230", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.236", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.242", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.248", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.254", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.260", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.266", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                ' iHighlighted = 14 selects index 15 (lbl2k), written here to 274, the same suffix
                ' the sixth full message uses after 266.
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.274", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.280", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.286", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.292", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.298", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.304", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.310", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.316", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.46", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.47", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.48", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1172", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Set RMF marks the sixth message.
                    MsgBox("There was an error with the Set RMF operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' New manager for the seventh linked message.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Matches the seventh full message: level to 50, bands from 68 to 188, low-pass
                ' values to 62 to 64, and index 26 to 1181.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.50", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.68", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.74", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.80", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.86", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.92", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.98", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.104", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.110", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.116", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.122", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.128", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.134", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.140", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.146", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.152", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.158", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.164", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.170", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.176", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.182", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.188", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' As in every linked message, the three low-pass values are added only as a group,
                ' here to 62, 63 and 64.
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.62", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.63", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.64", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1181", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' Set RMG marks the seventh message; the eighth still goes out.
                    MsgBox("There was an error with the Set RMG operation: " & objResponse.ErrorStatus.ToString())
                End If

                ' The eighth linked message gets its own new manager, like the seven before it in
                ' this branch.
                objIPSM = New Dart.Snmp.ManagerSlave(ManagerSM)

                objRequest = New Dart.Snmp.SetMessage
                objRequest.Community = "Private"

                ' Matches the eighth full message: level to 36, bands from 592 to 712, low-pass
                ' values to 586 to 588, and index 26 to 1190.
                If iHighlighted = 24 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.36", New Dart.Snmp.SimpleType.Integer(intValues(1))))

                If iHighlighted = 1 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.592", New Dart.Snmp.SimpleType.Integer(intValues(2))))
                If iHighlighted = 2 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.598", New Dart.Snmp.SimpleType.Integer(intValues(3))))
                If iHighlighted = 3 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.604", New Dart.Snmp.SimpleType.Integer(intValues(4))))
                If iHighlighted = 4 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.610", New Dart.Snmp.SimpleType.Integer(intValues(5))))
                If iHighlighted = 5 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.616", New Dart.Snmp.SimpleType.Integer(intValues(6))))
                If iHighlighted = 6 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.622", New Dart.Snmp.SimpleType.Integer(intValues(7))))
                If iHighlighted = 7 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.628", New Dart.Snmp.SimpleType.Integer(intValues(8))))
                If iHighlighted = 8 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.634", New Dart.Snmp.SimpleType.Integer(intValues(9))))
                If iHighlighted = 9 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.640", New Dart.Snmp.SimpleType.Integer(intValues(10))))
                If iHighlighted = 10 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.646", New Dart.Snmp.SimpleType.Integer(intValues(11))))
                If iHighlighted = 11 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.652", New Dart.Snmp.SimpleType.Integer(intValues(12))))
                If iHighlighted = 12 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.658", New Dart.Snmp.SimpleType.Integer(intValues(13))))
                If iHighlighted = 13 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.664", New Dart.Snmp.SimpleType.Integer(intValues(14))))
                If iHighlighted = 14 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.670", New Dart.Snmp.SimpleType.Integer(intValues(15))))
                If iHighlighted = 15 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.676", New Dart.Snmp.SimpleType.Integer(intValues(16))))
                If iHighlighted = 16 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.682", New Dart.Snmp.SimpleType.Integer(intValues(17))))
                If iHighlighted = 17 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.688", New Dart.Snmp.SimpleType.Integer(intValues(18))))
                If iHighlighted = 18 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.694", New Dart.Snmp.SimpleType.Integer(intValues(19))))
                If iHighlighted = 19 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.700", New Dart.Snmp.SimpleType.Integer(intValues(20))))
                If iHighlighted = 20 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.706", New Dart.Snmp.SimpleType.Integer(intValues(21))))
                If iHighlighted = 21 Or booSetMaskingFlat Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.712", New Dart.Snmp.SimpleType.Integer(intValues(22))))
                ' Under the flat flag this message carries 24 variables, 21 bands plus these three
                ' low-pass values. The level and index 26 are added only when their own highlight
                ' numbers are set.
                If iHighlighted = 23 Or booSetMaskingFlat Then
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.586", New Dart.Snmp.SimpleType.Integer(intValues(23))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.587", New Dart.Snmp.SimpleType.Integer(intValues(24))))
                    objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.588", New Dart.Snmp.SimpleType.Integer(intValues(25))))
                End If
                If iHighlighted = 25 Then objRequest.Variables.Add(New Dart.Snmp.Variable("1.3.6.1.4.1.2680.1.4.2.55.25.48.5.15.4.2.1.2.1190", New Dart.Snmp.SimpleType.Integer(intValues(26))))

                'send the request message and get the response
                objResponse = objIPSM.GetResponse(objRequest, strTemp)

                'if an error is returned then show an error to the user.
                If objResponse.ErrorStatus <> Dart.Snmp.ErrorStatus.NoError Then
                    ' As in the full branch, only this eighth response decides whether the device
                    ' is marked; earlier failures in the pass only show their boxes.
                    MsgBox("There was an error with the Set RMH operation: " & objResponse.ErrorStatus.ToString())
                Else
                    ' SetDirty runs whenever the eighth response reports NoError, whatever that
                    ' message contained, including the case where it held no variables at all.
                    frmMain.SetDirty(strTemp)
                End If

            Next intCount
        End If

    End Sub


End Class
