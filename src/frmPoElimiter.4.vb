Imports Dart.Snmp
Partial Public Class frmPoElimiter
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region

#Region "Get POE Info"
    ''' <summary>
    ''' Reads the limiter settings and status of the speaker chosen in cmbPoELimiterCh for the
    ''' current DeviceMode, using one SNMP get to strIP. It shows them on the sliders, text boxes
    ''' and indicator labels. Errors are shown in a message box and are never raised to the caller.
    ''' </summary>
    Public Sub GetPoECompressor8000()

        ' Slots 1 to 4 hold threshold, ratio, soft knee and status, in that order. Slot 0 is never
        ' written, and a slot that gets no value keeps 0.
        Dim CompReturnInfo(4) As Integer
        Dim txt As String

        Try

            Dim GetManagerSlave As New ManagerSlave(Manager1)

            ' Each branch must add exactly four variables in the order threshold, ratio, soft
            ' knee, status, because the response is read back by position and not by OID. In every
            ' block the ratio OID ends two above the threshold OID and the soft knee OID one above
            ' it, so sorting the adds by OID would swap ratio and soft knee.
            Dim request As New GetMessage()
            ' Check the mode in case we need to pull different value for different speaker 
            If DeviceMode = "DS8000 v1" Then
                ' The speaker is matched on the combo box's exact text. Text that matches no
                ' branch, or a DeviceMode other than the three listed, leaves the request with no
                ' variables, so no slot is filled and all four keep 0.
                If cmbPoELimiterCh.Text = "Speaker 1" Then
                    'Add a variable to the request for the Threshold of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1043"))
                    'Add a variable to the request for the Ratio of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1045"))
                    'Add a variable to the request for the Soft Knee of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1044"))
                    'LED Status for CH1 
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.241"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                    'Add a variable to the request for the Threshold of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1027"))
                    'Add a variable to the request for the Ratio of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1029"))
                    'Add a variable to the request for the Soft Knee of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1028"))
                    'LED Status for CH2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.237"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                    'Add a variable to the request for the Threshold of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1020"))
                    'Add a variable to the request for the Ratio of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1022"))
                    'Add a variable to the request for the Soft Knee of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1021"))
                    'LED Status for CH3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.233"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                    'Add a variable to the request for the Threshold of Speaker 4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1013"))
                    'Add a variable to the request for the Ratio of Speaker 4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1015"))
                    'Add a variable to the request for the Soft Knee of Speaker 4

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1014"))
                    'LED Status for CH4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.229"))

                ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                    'Add a variable to the request for the Threshold of Speaker 5

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1006"))
                    'Add a variable to the request for the Ratio of Speaker 5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1008"))
                    'Add a variable to the request for the Soft Knee of Speaker 5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1007"))
                    'LED Status for CH5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.225"))

                ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                    'Add a variable to the request for the Threshold of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.999"))
                    'Add a variable to the request for the Ratio of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1001"))
                    'Add a variable to the request for the Soft Knee of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.1000"))
                    'LED Status for CH6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.221"))

                ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                    'Add a variable to the request for the Threshold of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.992"))
                    'Add a variable to the request for the Ratio of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.994"))
                    'Add a variable to the request for the Soft Knee of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.993"))
                    'LED Status for CH7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.217"))

                ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                    'Add a variable to the request for the Threshold of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.985"))
                    'Add a variable to the request for the Ratio of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.987"))
                    'Add a variable to the request for the Soft Knee of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.2.1.2.986"))

                    'LED Status for CH8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.10.6.10.62.54.3.4.1.2.213"))
                End If

            ElseIf DeviceMode = "DS8000 v2" Then
                ' v2 uses its own OID prefix and indices, and the same four-variable order rule
                ' applies.
                If cmbPoELimiterCh.Text = "Speaker 1" Then
                    'Add a variable to the request for the Threshold of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.937"))
                    'Add a variable to the request for the Ratio of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.939"))
                    'Add a variable to the request for the Soft Knee of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.938"))
                    'LED Status for CH1 
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.229"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                    'Add a variable to the request for the Threshold of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.917"))
                    'Add a variable to the request for the Ratio of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.919"))
                    'Add a variable to the request for the Soft Knee of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.918"))
                    'LED Status for CH2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.193"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                    'Add a variable to the request for the Threshold of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.910"))
                    'Add a variable to the request for the Ratio of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.912"))
                    'Add a variable to the request for the Soft Knee of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.911"))
                    'LED Status for CH3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.189"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                    'Add a variable to the request for the Threshold of Speaker 4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.903"))
                    'Add a variable to the request for the Ratio of Speaker 4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.905"))
                    'Add a variable to the request for the Soft Knee of Speaker 4

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.904"))
                    'LED Status for CH4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.185"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                    'Add a variable to the request for the Threshold of Speaker 5

                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.896"))
                    'Add a variable to the request for the Ratio of Speaker 5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.898"))
                    'Add a variable to the request for the Soft Knee of Speaker 5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.897"))
                    'LED Status for CH5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.181"))


                ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                    'Add a variable to the request for the Threshold of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.889"))
                    'Add a variable to the request for the Ratio of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.891"))
                    'Add a variable to the request for the Soft Knee of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.890"))
                    'LED Status for CH6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.177"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                    'Add a variable to the request for the Threshold of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.882"))
                    'Add a variable to the request for the Ratio of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.884"))
                    'Add a variable to the request for the Soft Knee of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.883"))
                    'LED Status for CH7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.173"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                    'Add a variable to the request for the Threshold of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.875"))
                    'Add a variable to the request for the Ratio of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.877"))
                    'Add a variable to the request for the Soft Knee of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.2.1.2.876"))
                    'LED Status for CH8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.13.63.24.46.18.3.4.1.2.169"))
                End If

            ElseIf DeviceMode = "DS8000 v3" Then
                ' "Speakers 1-8" reads the same OIDs as Speaker 1, so that choice shows speaker
                ' 1's values.
                If cmbPoELimiterCh.Text = "Speaker 1" Or cmbPoELimiterCh.Text = "Speakers 1-8" Then
                    'Add a variable to the request for the Threshold of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1060"))
                    'Add a variable to the request for the Ratio of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1062"))
                    'Add a variable to the request for the Soft Knee of Speaker 1
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1061"))
                    'LED Status for CH1 
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.247"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 2" Then
                    'Add a variable to the request for the Threshold of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1040"))
                    'Add a variable to the request for the Ratio of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1042"))
                    'Add a variable to the request for the Soft Knee of Speaker 2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1041"))
                    'LED Status for CH2
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.211"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 3" Then
                    'Add a variable to the request for the Threshold of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1033"))
                    'Add a variable to the request for the Ratio of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1035"))
                    'Add a variable to the request for the Soft Knee of Speaker 3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1034"))
                    'LED Status for CH3
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.207"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 4" Then
                    'Add a variable to the request for the Threshold of Speaker 4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1026"))
                    'Add a variable to the request for the Ratio of Speaker 4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1028"))
                    'Add a variable to the request for the Soft Knee of Speaker 4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1027"))
                    'LED Status for CH4
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.203"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 5" Then
                    'Add a variable to the request for the Threshold of Speaker 5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1019"))
                    'Add a variable to the request for the Ratio of Speaker 5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1021"))
                    'Add a variable to the request for the Soft Knee of Speaker 5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1020"))
                    'LED Status for CH5
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.213"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 6" Then
                    'Add a variable to the request for the Threshold of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1012"))
                    'Add a variable to the request for the Ratio of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1014"))
                    'Add a variable to the request for the Soft Knee of Speaker 6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1013"))
                    'LED Status for CH6
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.195"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 7" Then
                    'Add a variable to the request for the Threshold of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1005"))
                    'Add a variable to the request for the Ratio of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1007"))
                    'Add a variable to the request for the Soft Knee of Speaker 7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1006"))
                    'LED Status for CH7
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.205"))
                ElseIf cmbPoELimiterCh.Text = "Speaker 8" Then
                    'Add a variable to the request for the Threshold of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.998"))
                    'Add a variable to the request for the Ratio of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.1000"))
                    'Add a variable to the request for the Soft Knee of Speaker 8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.2.1.2.999"))
                    'LED Status for CH8
                    request.Variables.Add(New Variable("1.3.6.1.4.1.2680.1.4.2.8.4.58.63.18.4.4.1.2.210"))
                End If
            End If
            ' Make the request.
            Dim response As ResponseMessage = GetManagerSlave.GetResponse(request, strIP)
            ' On any SNMP error status the controls keep their previous values and only a message
            ' is shown.
            If response.ErrorStatus = ErrorStatus.NoError Then

                ' j counts response variables, and the slot written is j + 1, so the first
                ' variable lands in slot 1.
                Dim j As Integer = 0
                ' Only four slots exist after slot 0, so a fifth response variable would index
                ' past slot 4 and throw IndexOutOfRangeException, which the Catch below reports.
                For Each respVariable As Variable In response.Variables
                    txt = respVariable.Value.ToString

                    ' Val reads the leading number of the text and gives 0 when there is none. A
                    ' fractional result is rounded when it is stored in the Integer slot, to the
                    ' even neighbour on a tie: "12.5" becomes 12 and "13.5" becomes 14.
                    CompReturnInfo(j + 1) = Val(respVariable.Value.ToString)
                    j = j + 1
                Next respVariable

                ' TrackBar.Value throws ArgumentOutOfRangeException for a position outside Minimum
                ' to Maximum. The Catch then reports it, the sliders set before it keep their new
                ' values and the later ones are not updated, so this order decides what is left
                ' half-shown.
                TrkThreshold.Value = ThresholdVal2Pos(CompReturnInfo(1))
                trkRatio.Value = RatioVal2Pos(CompReturnInfo(2))
                ' The ratio slider position is the ratio itself, so position 4 shows " 4:1".
                TxtRatio.Text = " " & trkRatio.Value & ":1"
                TrackBarSK.Value = SoftKneeVal2Pos(CompReturnInfo(3))
                ' The / operator divides as Double, so each slider step is half a dB: position 5
                ' shows "2.5 dB" and position 6 shows "3 dB".
                txtSoftKnee.Text = TrackBarSK.Value / 2 & " dB"

                ' Exactly one indicator is lit at a time. 0 lights below in green, 1 lights the
                ' knee in yellow, and any other value, negative ones included, lights above in
                ' red.
                Select Case CompReturnInfo(4)
                    Case 0
                        lblbelow.ForeColor = Drawing.Color.DarkGreen
                        lblknee.ForeColor = Drawing.Color.Gray
                        lblabove.ForeColor = Drawing.Color.Gray
                    Case 1
                        lblbelow.ForeColor = Drawing.Color.Gray
                        lblknee.ForeColor = Drawing.Color.Yellow
                        lblabove.ForeColor = Drawing.Color.Gray
                    Case Else
                        lblbelow.ForeColor = Drawing.Color.Gray
                        lblknee.ForeColor = Drawing.Color.Gray
                        lblabove.ForeColor = Drawing.Color.Red
                End Select

            Else
                MsgBox("There was an error in GetPoELimiter: " & response.ErrorStatus.ToString, MsgBoxStyle.OkOnly)
            End If

        Catch ex As Exception
            ' Catches any failure of the whole read, such as one from GetResponse or a slider
            ' value out of range. Inside this Catch, Err.Description carries the message of the
            ' caught exception.
            MsgBox("Catch error with Get PoE Compressor operation: " & Err.Description, MsgBoxStyle.OkOnly)
        End Try

    End Sub

#End Region


End Class
