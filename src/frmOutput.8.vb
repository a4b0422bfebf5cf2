' Sets up the output form's sliders for demo mode, using built-in values instead of reading them
' from a device. If demoCurrentDevice is 1, all eight net sliders and four mask sliders are placed
' at y=90, and the slider named by the "Output N" entry in cmbOutCh is raised to y=38. For any
' other device, the "Speaker N" entry picks a channel, and thirteen stored values from
' demo8000Vals place the net, mask and analog sliders. In that branch each stored value is also
' shown as-is in a txtDB box, and the computed level goes in the slider's label.
Imports Dart.Snmp

Imports System.Threading.Thread

Imports Microsoft.VisualBasic.CallType
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller must set demoCurrentDevice and cmbOutCh.Text before calling, because both are
    ''' read here and nothing is queried from hardware.
    ''' </summary>
    Private Sub GetOutputs8000Demo()

        Dim SpkrChnl As Integer

        ' The device number is converted to text and shown as-is.
        labelDev.Text = demoCurrentDevice

        ' Device 1 uses a fixed layout and ignores demo8000Vals, so its sliders do not depend on
        ' any stored per-channel data.
        If demoCurrentDevice = 1 Then
            'local 8004

            SliderNet1.Location = New Point(SliderNet1.Location.X, 90)
            SliderNet2.Location = New Point(SliderNet2.Location.X, 90)
            SliderNet3.Location = New Point(SliderNet3.Location.X, 90)
            SliderNet4.Location = New Point(SliderNet4.Location.X, 90)
            SliderNet5.Location = New Point(SliderNet5.Location.X, 90)
            SliderNet6.Location = New Point(SliderNet6.Location.X, 90)
            SliderNet7.Location = New Point(SliderNet7.Location.X, 90)
            SliderNet8.Location = New Point(SliderNet8.Location.X, 90)

            SliderMaskA.Location = New Point(SliderMaskA.Location.X, 90)
            SliderMaskB.Location = New Point(SliderMaskB.Location.X, 90)
            SliderMaskC.Location = New Point(SliderMaskC.Location.X, 90)
            SliderMaskD.Location = New Point(SliderMaskD.Location.X, 90)


            ' The labels are computed after the moves so they show the level for y=90. The
            ' selected channel's label is overwritten below once its slider is raised.
            txt1.Text = Pos2dB(SliderNet1.Location.Y)
            txt2.Text = Pos2dB(SliderNet2.Location.Y)
            txt3.Text = Pos2dB(SliderNet3.Location.Y)
            txt4.Text = Pos2dB(SliderNet4.Location.Y)
            txt5.Text = Pos2dB(SliderNet5.Location.Y)
            txt6.Text = Pos2dB(SliderNet6.Location.Y)
            txt7.Text = Pos2dB(SliderNet7.Location.Y)
            txt8.Text = Pos2dB(SliderNet8.Location.Y)

            ' The comparison needs an exact "Output N" text match. The chosen slider goes to y=38,
            ' and since form Y grows downward it sits above the others. If no entry matches, every
            ' slider stays at 90.
            If cmbOutCh.Text = "Output 1" Then
                SliderNet1.Location = New Point(SliderNet1.Location.X, 38)
                txt1.Text = Pos2dB(SliderNet1.Location.Y)

            ElseIf cmbOutCh.Text = "Output 2" Then
                SliderNet2.Location = New Point(SliderNet2.Location.X, 38)
                txt2.Text = Pos2dB(SliderNet2.Location.Y)
            ElseIf cmbOutCh.Text = "Output 3" Then
                SliderNet3.Location = New Point(SliderNet3.Location.X, 38)
                txt3.Text = Pos2dB(SliderNet3.Location.Y)
            ElseIf cmbOutCh.Text = "Output 4" Then
                SliderNet4.Location = New Point(SliderNet4.Location.X, 38)
                txt4.Text = Pos2dB(SliderNet4.Location.Y)
            ElseIf cmbOutCh.Text = "Output 5" Then
                SliderNet5.Location = New Point(SliderNet5.Location.X, 38)
                txt5.Text = Pos2dB(SliderNet5.Location.Y)
            ElseIf cmbOutCh.Text = "Output 6" Then
                SliderNet6.Location = New Point(SliderNet6.Location.X, 38)
                txt6.Text = Pos2dB(SliderNet6.Location.Y)
            ElseIf cmbOutCh.Text = "Output 7" Then
                SliderNet7.Location = New Point(SliderNet7.Location.X, 38)
                txt7.Text = Pos2dB(SliderNet7.Location.Y)
            ElseIf cmbOutCh.Text = "Output 8" Then
                SliderNet8.Location = New Point(SliderNet8.Location.X, 38)
                txt8.Text = Pos2dB(SliderNet8.Location.Y)
            End If


        Else
            ' These are separate Ifs, not an ElseIf chain, and at most one can match. If none
            ' matches, SpkrChnl keeps its default of 0, and the channel dimension of demo8000Vals
            ' is then read at index 0.
            If cmbOutCh.Text = "Speaker 1" Then SpkrChnl = 1
            If cmbOutCh.Text = "Speaker 2" Then SpkrChnl = 2
            If cmbOutCh.Text = "Speaker 3" Then SpkrChnl = 3
            If cmbOutCh.Text = "Speaker 4" Then SpkrChnl = 4
            If cmbOutCh.Text = "Speaker 5" Then SpkrChnl = 5
            If cmbOutCh.Text = "Speaker 6" Then SpkrChnl = 6
            If cmbOutCh.Text = "Speaker 7" Then SpkrChnl = 7
            If cmbOutCh.Text = "Speaker 8" Then SpkrChnl = 8

            ' demo8000Vals is indexed by (device, channel, slot). Slots 1–8 feed the net sliders,
            ' 9–12 the mask sliders and 13 the analog slider. Each stored value is used directly
            ' as the Y coordinate. For example, a stored 60 puts SliderNet1 at y=60, Pos2dB(60)
            ' fills txt1, and txtDB1 shows "60".
            SliderNet1.Location = New Point(SliderNet1.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 1))
            txt1.Text = Pos2dB(SliderNet1.Location.Y)

            txtDB1.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 1)


            SliderNet2.Location = New Point(SliderNet2.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 2))


            txt2.Text = Pos2dB(SliderNet2.Location.Y)
            txtDB2.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 2)

            SliderNet3.Location = New Point(SliderNet3.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 3))
            txt3.Text = Pos2dB(SliderNet3.Location.Y)
            txtDB3.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 3)

            SliderNet4.Location = New Point(SliderNet4.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 4))
            txt4.Text = Pos2dB(SliderNet4.Location.Y)
            txtDB4.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 4)


            SliderNet5.Location = New Point(SliderNet5.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 5))
            txt5.Text = Pos2dB(SliderNet5.Location.Y)
            txtDB5.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 5)

            SliderNet6.Location = New Point(SliderNet6.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 6))

            txt6.Text = Pos2dB(SliderNet6.Location.Y)
            txtDB6.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 6)


            SliderNet7.Location = New Point(SliderNet7.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 7))
            txt7.Text = Pos2dB(SliderNet7.Location.Y)
            txtDB7.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 7)

            SliderNet8.Location = New Point(SliderNet8.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 8))
            txt8.Text = Pos2dB(SliderNet8.Location.Y)
            txtDB8.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 8)


            ' The mask sliders read slots 9–12, and their levels go to txtm1–txtm4 rather than txt
            ' boxes.
            SliderMaskA.Location = New Point(SliderMaskA.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 9))
            txtm1.Text = Pos2dB(SliderMaskA.Location.Y)
            txtDB9.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 9)


            SliderMaskB.Location = New Point(SliderMaskB.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 10))
            txtm2.Text = Pos2dB(SliderMaskB.Location.Y)
            txtDB10.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 10)

            SliderMaskC.Location = New Point(SliderMaskC.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 11))
            txtm3.Text = Pos2dB(SliderMaskC.Location.Y)
            txtDB11.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 11)


            SliderMaskD.Location = New Point(SliderMaskD.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 12))
            txtm4.Text = Pos2dB(SliderMaskD.Location.Y)
            txtDB12.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 12)

            ' The analog slider is converted with PosTodB, not Pos2dB, and the result goes to
            ' lblAnLevel.
            SliderAnalOut.Location = New Point(SliderAnalOut.Location.X, demo8000Vals(demoCurrentDevice, SpkrChnl, 13))
            lblAnLevel.Text = PosTodB(SliderAnalOut.Location.Y)
            txtDB13.Text = demo8000Vals(demoCurrentDevice, SpkrChnl, 13)


            ' Shows the channel number that was used for the lookups, which is 0 if no speaker
            ' entry matched.
            lblSpkr.Text = SpkrChnl
        End If

    End Sub

End Class
