Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set the low-pass coefficient boxes and the shown cutoff label from the low-pass slider's
    ''' vertical position. Two tables are kept: a negative-coefficient table when the steeper
    ''' roll-off option is checked, and a positive one otherwise. The Y value must hit one of the
    ''' listed positions exactly; any other position leaves the coefficient boxes and label as they
    ''' were.
    ''' </summary>
    Private Sub lowPassLevel()
        ' The steep roll-off table is chosen here, so changing the radio button alone does not
        ' refresh the boxes. The branch only changes when this method runs again.
        If rb_6RollOff.Checked Then

            ' The slider runs from Y=27 at the highest cutoff down to Y=87 at the lowest.
            ' Positions step by 2 pixels from 27 to 83, then by 1 pixel from 84 to 87. Adding a
            ' stop means choosing a Y that no other branch uses.
            If RectangleShape22.Location.Y = 27 Then 'When the slider is at the 10k level
                ' CStr keeps the minus sign in the text, so this box holds a signed value in this
                ' table. Every value in both tables fits in a signed 32-bit integer.
                txtLowPassLevel.Text = CStr(-282721585)
                ' The second value is the same in both tables for most positions. Only Y=71 and
                ' Y=73 differ, so a change here may need to be copied to the matching position in
                ' the other table.
                txtLowPassLevel2.Text = "555809667" 'This number sets the -3 point
                lblLowPass.Text = "10k"
            ElseIf RectangleShape22.Location.Y = 29 Then 'When the slider is at the 9k level
                txtLowPassLevel.Text = CStr(-427161056)
                txtLowPassLevel2.Text = "821806413"
                lblLowPass.Text = "9k"
            ElseIf RectangleShape22.Location.Y = 31 Then 'When the slider is at the 8k level
                txtLowPassLevel.Text = CStr(-575416509)
                txtLowPassLevel2.Text = "1073741824"
                lblLowPass.Text = "8k"
            ElseIf RectangleShape22.Location.Y = 33 Then 'When the slider is at the 7100 level
                txtLowPassLevel.Text = CStr(-713332172)
                txtLowPassLevel2.Text = "1284892295"
                lblLowPass.Text = "7100"
            ElseIf RectangleShape22.Location.Y = 35 Then 'When the slider is at the 6300 level
                txtLowPassLevel.Text = CStr(-840508898)
                txtLowPassLevel2.Text = "1457713501"
                lblLowPass.Text = "6300"
            ElseIf RectangleShape22.Location.Y = 37 Then 'When the slider is at the 5600 level
                txtLowPassLevel.Text = CStr(-956121321)
                txtLowPassLevel2.Text = "1595891360"
                lblLowPass.Text = "5600"
            ElseIf RectangleShape22.Location.Y = 39 Then 'When the slider is at the 5k level
                txtLowPassLevel.Text = CStr(-1059021738)
                txtLowPassLevel2.Text = "1703713325"
                lblLowPass.Text = "5k"
            ElseIf RectangleShape22.Location.Y = 41 Then 'When the slider is at the 4500 level
                txtLowPassLevel.Text = CStr(-1147853924)
                txtLowPassLevel2.Text = "1785567396"
                lblLowPass.Text = "4500" ' not exact (actually 4430.15)
            ElseIf RectangleShape22.Location.Y = 43 Then 'When the slider is at the 4k level
                txtLowPassLevel.Text = CStr(-1239850262)
                txtLowPassLevel2.Text = "1859775393"
                lblLowPass.Text = "4k"
            ElseIf RectangleShape22.Location.Y = 45 Then 'When the slider is at the 3500 level
                txtLowPassLevel.Text = CStr(-1325665801)
                txtLowPassLevel2.Text = "1919761861"
                lblLowPass.Text = "3500"
            ElseIf RectangleShape22.Location.Y = 47 Then 'When the slider is at the 3150 level
                txtLowPassLevel.Text = CStr(-1404604886)
                txtLowPassLevel2.Text = "1967498656" 'This number sets the -3 point
                lblLowPass.Text = "3150" ' not exact (actually 3168.24)
            ElseIf RectangleShape22.Location.Y = 49 Then 'When the slider is at the 2800 level
                txtLowPassLevel.Text = CStr(-1475924620)
                txtLowPassLevel2.Text = "2004848699"
                lblLowPass.Text = "2800" ' not exact
            ElseIf RectangleShape22.Location.Y = 51 Then 'When the slider is at the 2500 level
                txtLowPassLevel.Text = CStr(-1538865019)
                txtLowPassLevel2.Text = "2033516968"
                lblLowPass.Text = "2500"
            ElseIf RectangleShape22.Location.Y = 53 Then 'When the slider is at the 2240 level
                txtLowPassLevel.Text = CStr(-1594862106)
                txtLowPassLevel2.Text = "2055827966"
                lblLowPass.Text = "2240" ' not exact (actually 2245.182)
            ElseIf RectangleShape22.Location.Y = 55 Then 'When the slider is at the 2k level
                txtLowPassLevel.Text = CStr(-1647822159)
                txtLowPassLevel2.Text = "2074309917"
                lblLowPass.Text = "2k"
            ElseIf RectangleShape22.Location.Y = 57 Then 'When the slider is at the 1800 level
                txtLowPassLevel.Text = CStr(-1692939602)
                txtLowPassLevel2.Text = "2088148503"
                lblLowPass.Text = "1800" ' not exact (actually 1777.94)
            ElseIf RectangleShape22.Location.Y = 59 Then 'When the slider is at the 1600 level
                txtLowPassLevel.Text = CStr(-1738997969)
                txtLowPassLevel2.Text = "2100555977"
                lblLowPass.Text = "1600"
            ElseIf RectangleShape22.Location.Y = 61 Then 'When the slider is at the 1400 level
                txtLowPassLevel.Text = CStr(-1786043297)
                txtLowPassLevel2.Text = "2111523835"
                lblLowPass.Text = "1400"
            ElseIf RectangleShape22.Location.Y = 63 Then 'When the slider is at the 1250 level
                txtLowPassLevel.Text = CStr(-1822004187)
                txtLowPassLevel2.Text = "2118800422"
                lblLowPass.Text = "1250"
            ElseIf RectangleShape22.Location.Y = 65 Then 'When the slider is at the 1120 level
                txtLowPassLevel.Text = CStr(-1853658160)
                txtLowPassLevel2.Text = "2124446158"
                lblLowPass.Text = "1120"
            ElseIf RectangleShape22.Location.Y = 67 Then 'When the slider is at the 1k level
                txtLowPassLevel.Text = CStr(-1883292613)
                txtLowPassLevel2.Text = "2129111627"
                lblLowPass.Text = "1k"
            ElseIf RectangleShape22.Location.Y = 69 Then 'When the slider is at the 900 level
                txtLowPassLevel.Text = CStr(-1908301482)
                txtLowPassLevel2.Text = "2132598272"
                lblLowPass.Text = "900"
            ElseIf RectangleShape22.Location.Y = 71 Then 'When the slider is at the 800 level
                txtLowPassLevel.Text = CStr(-1933602961)
                txtLowPassLevel2.Text = "2132598272" 'This is supposed to be "2135719507", using lower number keeps the -3dB at 250Hz on the 6 octave lopass
                lblLowPass.Text = "800"
            ElseIf RectangleShape22.Location.Y = 73 Then 'When the slider is at the 710 level
                ' Y=73 in the steep table takes the value that the plain table uses at Y=71 (800).
                ' Y=71 here takes the value that both tables use at Y=69, so the steep column is
                ' shifted by one step for these two positions.
                txtLowPassLevel.Text = CStr(-1956630562)
                txtLowPassLevel2.Text = "2135719507"
                lblLowPass.Text = "710"
            ElseIf RectangleShape22.Location.Y = 75 Then 'When the slider is at the 630 level
                txtLowPassLevel.Text = CStr(-1977307994)
                txtLowPassLevel2.Text = "2140185509"
                lblLowPass.Text = "630"
            ElseIf RectangleShape22.Location.Y = 77 Then 'When the slider is at the 560 level
                txtLowPassLevel.Text = CStr(-1995564952)
                txtLowPassLevel2.Text = "2141716531"
                lblLowPass.Text = "560"
            ElseIf RectangleShape22.Location.Y = 79 Then 'When the slider is at the 500 level
                txtLowPassLevel.Text = CStr(-2011337926)
                txtLowPassLevel2.Text = "2142885720"
                lblLowPass.Text = "500"
            ElseIf RectangleShape22.Location.Y = 81 Then 'When the slider is at the 450 level
                txtLowPassLevel.Text = CStr(-2024570955)
                txtLowPassLevel2.Text = "2143759074"
                lblLowPass.Text = "450"
            ElseIf RectangleShape22.Location.Y = 83 Then 'When the slider is at the 400 level
                txtLowPassLevel.Text = CStr(-2037885889)
                txtLowPassLevel2.Text = "2144540596"
                lblLowPass.Text = "400"
            ElseIf RectangleShape22.Location.Y = 84 Then 'When the slider is at the 360 level
                txtLowPassLevel.Text = CStr(-2049940228)
                txtLowPassLevel2.Text = "2145165422"
                ' The label the user sees reads 355 and 315 at Y=84 and Y=85, while the case
                ' comments name 360 and 320. The label text is what appears on screen.
                lblLowPass.Text = "355"
            ElseIf RectangleShape22.Location.Y = 85 Then 'When the slider is at the 320 level
                txtLowPassLevel.Text = CStr(-2060712234)
                txtLowPassLevel2.Text = "2145658337"
                lblLowPass.Text = "315"
            ElseIf RectangleShape22.Location.Y = 86 Then 'When the slider is at the 280 level
                txtLowPassLevel.Text = CStr(-2070182230)
                txtLowPassLevel2.Text = "2146041384"
                lblLowPass.Text = "280" ' not exact
            ElseIf RectangleShape22.Location.Y = 87 Then 'When the slider is at the 250 level
                txtLowPassLevel.Text = CStr(-2078332718)
                txtLowPassLevel2.Text = "2146333858"
                lblLowPass.Text = "250"
            End If
            ' This line runs even when no position matched. The shape value can then change while
            ' the coefficients and label stay at their old values.
            txtLowPassLevel3.Text = "0" 'Set to a number dealing with the shape of 2nd order to 6 order lopass
        Else
            ' This is the plain roll-off table. It has the same positions and labels as the steep
            ' table, but all first values are positive and rise as the cutoff falls. For example,
            ' 404468153 at 10k rises to 2050362754 at 250.
            If RectangleShape22.Location.Y = 27 Then 'When the slider is at the 10k level
                txtLowPassLevel.Text = "404468153"
                txtLowPassLevel2.Text = "555809667" 'This number sets the -3 point
                lblLowPass.Text = "10k"
            ElseIf RectangleShape22.Location.Y = 29 Then 'When the slider is at the 9k level
                txtLowPassLevel.Text = "450360301"
                txtLowPassLevel2.Text = "821806413"
                lblLowPass.Text = "9k"
            ElseIf RectangleShape22.Location.Y = 31 Then 'When the slider is at the 8k level
                txtLowPassLevel.Text = "516272690"
                txtLowPassLevel2.Text = "1073741824"
                lblLowPass.Text = "8k"
            ElseIf RectangleShape22.Location.Y = 33 Then 'When the slider is at the 7100 level
                txtLowPassLevel.Text = "594150495"
                txtLowPassLevel2.Text = "1284892295"
                lblLowPass.Text = "7100"
            ElseIf RectangleShape22.Location.Y = 35 Then 'When the slider is at the 6300 level
                txtLowPassLevel.Text = "679558019"
                txtLowPassLevel2.Text = "1457713501"
                lblLowPass.Text = "6300"
            ElseIf RectangleShape22.Location.Y = 37 Then 'When the slider is at the 5600 level
                txtLowPassLevel.Text = "768021668"
                txtLowPassLevel2.Text = "1595891360"
                lblLowPass.Text = "5600"
            ElseIf RectangleShape22.Location.Y = 39 Then 'When the slider is at the 5k level
                txtLowPassLevel.Text = "855025540"
                txtLowPassLevel2.Text = "1703713325"
                lblLowPass.Text = "5k"
            ElseIf RectangleShape22.Location.Y = 41 Then 'When the slider is at the 4500 level
                txtLowPassLevel.Text = "936104009"
                txtLowPassLevel2.Text = "1785567396"
                lblLowPass.Text = "4500" ' not exact (actually 4430.15)
            ElseIf RectangleShape22.Location.Y = 43 Then 'When the slider is at the 4k level
                txtLowPassLevel.Text = "1025621547"
                txtLowPassLevel2.Text = "1859775393"
                lblLowPass.Text = "4k"
            ElseIf RectangleShape22.Location.Y = 45 Then 'When the slider is at the 3500 level
                txtLowPassLevel.Text = "1113965272"
                txtLowPassLevel2.Text = "1919761861"
                lblLowPass.Text = "3500"
            ElseIf RectangleShape22.Location.Y = 47 Then 'When the slider is at the 3150 level
                txtLowPassLevel.Text = "1199142714"
                txtLowPassLevel2.Text = "1967498656" 'This number sets the -3 point
                lblLowPass.Text = "3150" ' not exact (actually 3168.24)
            ElseIf RectangleShape22.Location.Y = 49 Then 'When the slider is at the 2800 level
                txtLowPassLevel.Text = "1279157642"
                txtLowPassLevel2.Text = "2004848699"
                lblLowPass.Text = "2800" ' not exact
            ElseIf RectangleShape22.Location.Y = 51 Then 'When the slider is at the 2500 level
                txtLowPassLevel.Text = "1352064304"
                txtLowPassLevel2.Text = "2033516968"
                lblLowPass.Text = "2500"
            ElseIf RectangleShape22.Location.Y = 53 Then 'When the slider is at the 2240 level
                txtLowPassLevel.Text = "1418650242"
                txtLowPassLevel2.Text = "2055827966"
                lblLowPass.Text = "2240" ' not exact (actually 2245.182)
            ElseIf RectangleShape22.Location.Y = 55 Then 'When the slider is at the 2k level
                txtLowPassLevel.Text = "1483049894"
                txtLowPassLevel2.Text = "2074309917"
                ' This branch carries an exact-frequency note that the steep table's 2k branch
                ' lacks, although both show the label "2k".
                lblLowPass.Text = "2k" ' not exact (actually 1978.94)
            ElseIf RectangleShape22.Location.Y = 57 Then 'When the slider is at the 1800 level
                txtLowPassLevel.Text = "1538959524"
                txtLowPassLevel2.Text = "2088148503"
                lblLowPass.Text = "1800" ' not exact (actually 1777.94)
            ElseIf RectangleShape22.Location.Y = 59 Then 'When the slider is at the 1600 level
                txtLowPassLevel.Text = "1596987371"
                txtLowPassLevel2.Text = "2100555977"
                lblLowPass.Text = "1600"
            ElseIf RectangleShape22.Location.Y = 61 Then 'When the slider is at the 1400 level
                txtLowPassLevel.Text = "1657210811"
                txtLowPassLevel2.Text = "2111523835"
                lblLowPass.Text = "1400"
            ElseIf RectangleShape22.Location.Y = 63 Then 'When the slider is at the 1250 level
                txtLowPassLevel.Text = "1703867693"
                txtLowPassLevel2.Text = "2118800422"
                lblLowPass.Text = "1250"
            ElseIf RectangleShape22.Location.Y = 65 Then 'When the slider is at the 1120 level
                txtLowPassLevel.Text = "1745366618"
                txtLowPassLevel2.Text = "2124446158"
                lblLowPass.Text = "1120" ' not exact (actually 1118.07)
            ElseIf RectangleShape22.Location.Y = 67 Then 'When the slider is at the 1k level
                txtLowPassLevel.Text = "1784570914"
                txtLowPassLevel2.Text = "2129111627"
                lblLowPass.Text = "1k"
            ElseIf RectangleShape22.Location.Y = 69 Then 'When the slider is at the 900 level
                txtLowPassLevel.Text = "1817913573"
                txtLowPassLevel2.Text = "2132598272"
                lblLowPass.Text = "900"
            ElseIf RectangleShape22.Location.Y = 71 Then 'When the slider is at the 800 level
                txtLowPassLevel.Text = "1851879573"
                txtLowPassLevel2.Text = "2135719507"
                lblLowPass.Text = "800"
            ElseIf RectangleShape22.Location.Y = 73 Then 'When the slider is at the 710 level
                txtLowPassLevel.Text = "1882991469"
                txtLowPassLevel2.Text = "2138215750"
                lblLowPass.Text = "710"
            ElseIf RectangleShape22.Location.Y = 75 Then 'When the slider is at the 630 level
                txtLowPassLevel.Text = "1911085142"
                txtLowPassLevel2.Text = "2140185509"
                lblLowPass.Text = "630"
            ElseIf RectangleShape22.Location.Y = 77 Then 'When the slider is at the 560 level
                txtLowPassLevel.Text = "1936010798"
                txtLowPassLevel2.Text = "2141716531"
                lblLowPass.Text = "560" ' not exact (actually 561.4)
            ElseIf RectangleShape22.Location.Y = 79 Then 'When the slider is at the 500 level
                txtLowPassLevel.Text = "1957634275"
                txtLowPassLevel2.Text = "2142885720"
                lblLowPass.Text = "500"
            ElseIf RectangleShape22.Location.Y = 81 Then 'When the slider is at the 450 level
                txtLowPassLevel.Text = "1975838233"
                txtLowPassLevel2.Text = "2143759074"
                lblLowPass.Text = "450"
            ElseIf RectangleShape22.Location.Y = 83 Then 'When the slider is at the 400 level
                txtLowPassLevel.Text = "1994211482"
                txtLowPassLevel2.Text = "2144540596"
                lblLowPass.Text = "400"
            ElseIf RectangleShape22.Location.Y = 84 Then 'When the slider is at the 360 level
                txtLowPassLevel.Text = "2010893447"
                txtLowPassLevel2.Text = "2145165422"
                lblLowPass.Text = "355" ' not exact (actually 358.35)
            ElseIf RectangleShape22.Location.Y = 85 Then 'When the slider is at the 320 level
                txtLowPassLevel.Text = "2025838980"
                txtLowPassLevel2.Text = "2145658337"
                lblLowPass.Text = "315" ' not exact (actually 316.77)
            ElseIf RectangleShape22.Location.Y = 86 Then 'When the slider is at the 280 level
                txtLowPassLevel.Text = "2039007415"
                txtLowPassLevel2.Text = "2146041384"
                lblLowPass.Text = "280" ' not exact
            ElseIf RectangleShape22.Location.Y = 87 Then 'When the slider is at the 250 level
                ' This pair, 2050362754 and 2146333858, is the same pair that highPassLevel writes
                ' to A and B at its 250 setting. Both sliders label this point 250.
                txtLowPassLevel.Text = "2050362754"
                txtLowPassLevel2.Text = "2146333858"
                lblLowPass.Text = "250"
            End If
            ' The plain table sets the shape value to 1, and the steep table sets it to 0. The
            ' value is set after the table, so it always follows the radio button even when the
            ' position is unknown.
            txtLowPassLevel3.Text = "1" 'Set to a number dealing with the shape of 2nd order to 6 order lopass
        End If
    End Sub

    ''' <summary>
    ''' Set the high-pass coefficient boxes and label from the high-pass slider's vertical position.
    ''' There are five stops, 15 pixels apart, from Y=27 (100) to Y=87 (250). Any other Y leaves
    ''' every box and the label unchanged.
    ''' </summary>
    Private Sub highPassLevel()
        ' Within each stop, A1 equals A2 and B1 equals B2, and C1 and C2 are always "1". A new
        ' stop should keep each pair equal unless both boxes of the pair are meant to diverge.
        If RectangleShape21.Location.Y = 27 Then
            txtA1.Text = "2108095109"
            txtA2.Text = "2108095109" 'This number sets the -3 point
            txtB1.Text = "2147299667"
            txtB2.Text = "2147299667"
            txtC1.Text = "1"
            txtC2.Text = "1"
            lblHpass.Text = "100"

        ElseIf RectangleShape21.Location.Y = 42 Then
            txtA1.Text = "2098361380"
            txtA2.Text = "2098361380" 'This number sets the -3 point
            txtB1.Text = "2147196181"
            txtB2.Text = "2147196181"
            txtC1.Text = "1"
            txtC2.Text = "1"
            lblHpass.Text = "125"

        ElseIf RectangleShape21.Location.Y = 57 Then
            txtA1.Text = "2084809618"
            txtA2.Text = "2084809618" 'This number sets the -3 point
            txtB1.Text = "2147012669"
            txtB2.Text = "2147012669"
            txtC1.Text = "1"
            txtC2.Text = "1"
            lblHpass.Text = "160"

        ElseIf RectangleShape21.Location.Y = 72 Then
            txtA1.Text = "2069429025"
            txtA2.Text = "2069429025" 'This number sets the -3 point
            txtB1.Text = "2146747758"
            txtB2.Text = "2146747758"
            txtC1.Text = "1"
            txtC2.Text = "1"
            lblHpass.Text = "200"
        ElseIf RectangleShape21.Location.Y = 87 Then
            ' This bottom stop shares its A and B values with the plain low-pass table's 250
            ' entry, so editing one table alone makes the two 250 settings differ.
            txtA1.Text = "2050362754"
            txtA2.Text = "2050362754" 'This number sets the -3 point
            txtB1.Text = "2146333858"
            txtB2.Text = "2146333858"
            txtC1.Text = "1"
            txtC2.Text = "1"
            lblHpass.Text = "250"
        End If
    End Sub

End Class
