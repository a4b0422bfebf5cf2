' When booDemoMode is True, each of three text boxes drives a matching label. Whenever txt5, txt6
' or txt7 changes, its handler looks the new text up in a fixed table of exact strings. On a hit
' it writes the paired number into Label5, Label6 or Label7; text outside the table leaves the
' label showing its previous value. The three handlers hold the same table and differ only in
' which box and label they touch, so an edit to one table has to be repeated in the other two for
' the labels to agree. The handlers share no state beyond reading booDemoMode.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change to txt5's Text, whether typed or set from code. Partial input such as
    ''' "-1" or "-1." passes through the table and matches nothing until the text reads exactly
    ''' "-1.0".
    ''' </summary>
    Private Sub txt5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt5.TextChanged

        ' When booDemoMode is not True the handler does nothing, so Label5 keeps whatever other
        ' code last put there.
        If booDemoMode = True Then

            ' Matching is by exact string, not by numeric value: "0", "-0.0", "0.00" or text with
            ' surrounding spaces all miss. Every If is tested rather than stopping at the first
            ' hit, but no key appears twice, so at most one assignment runs per event.
            If txt5.Text = "0.0" Then Me.Label5.Text = "700"
            If txt5.Text = "-0.5" Then Me.Label5.Text = "675"
            If txt5.Text = "-1.0" Then Me.Label5.Text = "650"
            If txt5.Text = "-1.5" Then Me.Label5.Text = "640"
            ' The steps between neighbouring entries are uneven, so the values cannot be computed
            ' by a formula and must be kept as a table. For example, "-1.0" gives "650" and "-1.5"
            ' gives "640", a drop of 10, while "-2.0" gives "625", a drop of 15.
            If txt5.Text = "-2.0" Then Me.Label5.Text = "625"
            If txt5.Text = "-2.5" Then Me.Label5.Text = "600"
            If txt5.Text = "-3.0" Then Me.Label5.Text = "575"
            If txt5.Text = "-3.5" Then Me.Label5.Text = "560"
            If txt5.Text = "-4.0" Then Me.Label5.Text = "550"
            If txt5.Text = "-4.5" Then Me.Label5.Text = "540"
            If txt5.Text = "-5.0" Then Me.Label5.Text = "525"
            If txt5.Text = "-5.5" Then Me.Label5.Text = "515"
            If txt5.Text = "-6.0" Then Me.Label5.Text = "500"
            If txt5.Text = "-6.5" Then Me.Label5.Text = "485"
            If txt5.Text = "-7.0" Then Me.Label5.Text = "475"
            If txt5.Text = "-7.5" Then Me.Label5.Text = "460"
            If txt5.Text = "-8.0" Then Me.Label5.Text = "450"
            If txt5.Text = "-8.5" Then Me.Label5.Text = "430"
            If txt5.Text = "-9.0" Then Me.Label5.Text = "425"
            If txt5.Text = "-9.5" Then Me.Label5.Text = "415"
            If txt5.Text = "-10.0" Then Me.Label5.Text = "400"
            If txt5.Text = "-10.5" Then Me.Label5.Text = "375"
            If txt5.Text = "-11.0" Then Me.Label5.Text = "350"
            If txt5.Text = "-11.5" Then Me.Label5.Text = "325"
            If txt5.Text = "-12.0" Then Me.Label5.Text = "300"
            If txt5.Text = "-12.5" Then Me.Label5.Text = "275"
            If txt5.Text = "-13.0" Then Me.Label5.Text = "250"
            If txt5.Text = "-13.5" Then Me.Label5.Text = "225"
            If txt5.Text = "-14.0" Then Me.Label5.Text = "200"
            If txt5.Text = "-14.5" Then Me.Label5.Text = "175"
            If txt5.Text = "-15.0" Then Me.Label5.Text = "150"
            If txt5.Text = "-15.5" Then Me.Label5.Text = "125"
            ' From "-16.0" down to "-20.0" each half step lowers the label by exactly 5. For
            ' example, "-18.0" gives "80" and "-18.5" gives "75".
            If txt5.Text = "-16.0" Then Me.Label5.Text = "100"
            If txt5.Text = "-16.5" Then Me.Label5.Text = "95"
            If txt5.Text = "-17.0" Then Me.Label5.Text = "90"
            If txt5.Text = "-17.5" Then Me.Label5.Text = "85"
            If txt5.Text = "-18.0" Then Me.Label5.Text = "80"
            If txt5.Text = "-18.5" Then Me.Label5.Text = "75"
            If txt5.Text = "-19.0" Then Me.Label5.Text = "70"
            If txt5.Text = "-19.5" Then Me.Label5.Text = "65"
            If txt5.Text = "-20.0" Then Me.Label5.Text = "60"
            ' Past -20 the keys switch to whole numbers written without a decimal point. They go
            ' in steps of 2 down to "-30", then in steps of 10. So "-22" matches but "-22.0" does
            ' not, and in-between text such as "-21" or "-25" matches nothing.
            If txt5.Text = "-22" Then Me.Label5.Text = "55"
            If txt5.Text = "-24" Then Me.Label5.Text = "50"
            If txt5.Text = "-26" Then Me.Label5.Text = "45"
            If txt5.Text = "-28" Then Me.Label5.Text = "40"
            If txt5.Text = "-30" Then Me.Label5.Text = "35"
            If txt5.Text = "-40" Then Me.Label5.Text = "30"
            If txt5.Text = "-50" Then Me.Label5.Text = "25"
            If txt5.Text = "-60" Then Me.Label5.Text = "20"
            If txt5.Text = "-70" Then Me.Label5.Text = "15"
            If txt5.Text = "-80" Then Me.Label5.Text = "10"
            ' The stored text is the two-character string "05", so anything reading Label5.Text as
            ' a string sees the leading zero.
            If txt5.Text = "-90" Then Me.Label5.Text = "05"
            ' "-100" is the last key and yields "0"; lower text such as "-110" finds no entry.
            If txt5.Text = "-100" Then Me.Label5.Text = "0"

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the txt5 handler entry for entry, but reads txt6 and writes Label6.
    ''' </summary>
    Private Sub txt6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt6.TextChanged

        ' Outside demo mode Label6 is not touched here.
        If booDemoMode = True Then

            ' As with txt5, the comparison is an exact string match. Typing "-0.5" gives "675",
            ' while "-.5" matches no entry.
            If txt6.Text = "0.0" Then Me.Label6.Text = "700"
            If txt6.Text = "-0.5" Then Me.Label6.Text = "675"
            If txt6.Text = "-1.0" Then Me.Label6.Text = "650"
            If txt6.Text = "-1.5" Then Me.Label6.Text = "640"
            If txt6.Text = "-2.0" Then Me.Label6.Text = "625"
            If txt6.Text = "-2.5" Then Me.Label6.Text = "600"
            If txt6.Text = "-3.0" Then Me.Label6.Text = "575"
            If txt6.Text = "-3.5" Then Me.Label6.Text = "560"
            If txt6.Text = "-4.0" Then Me.Label6.Text = "550"
            If txt6.Text = "-4.5" Then Me.Label6.Text = "540"
            If txt6.Text = "-5.0" Then Me.Label6.Text = "525"
            If txt6.Text = "-5.5" Then Me.Label6.Text = "515"
            If txt6.Text = "-6.0" Then Me.Label6.Text = "500"
            If txt6.Text = "-6.5" Then Me.Label6.Text = "485"
            If txt6.Text = "-7.0" Then Me.Label6.Text = "475"
            If txt6.Text = "-7.5" Then Me.Label6.Text = "460"
            If txt6.Text = "-8.0" Then Me.Label6.Text = "450"
            If txt6.Text = "-8.5" Then Me.Label6.Text = "430"
            If txt6.Text = "-9.0" Then Me.Label6.Text = "425"
            If txt6.Text = "-9.5" Then Me.Label6.Text = "415"
            If txt6.Text = "-10.0" Then Me.Label6.Text = "400"
            If txt6.Text = "-10.5" Then Me.Label6.Text = "375"
            If txt6.Text = "-11.0" Then Me.Label6.Text = "350"
            If txt6.Text = "-11.5" Then Me.Label6.Text = "325"
            If txt6.Text = "-12.0" Then Me.Label6.Text = "300"
            If txt6.Text = "-12.5" Then Me.Label6.Text = "275"
            If txt6.Text = "-13.0" Then Me.Label6.Text = "250"
            If txt6.Text = "-13.5" Then Me.Label6.Text = "225"
            If txt6.Text = "-14.0" Then Me.Label6.Text = "200"
            If txt6.Text = "-14.5" Then Me.Label6.Text = "175"
            If txt6.Text = "-15.0" Then Me.Label6.Text = "150"
            If txt6.Text = "-15.5" Then Me.Label6.Text = "125"
            If txt6.Text = "-16.0" Then Me.Label6.Text = "100"
            If txt6.Text = "-16.5" Then Me.Label6.Text = "95"
            If txt6.Text = "-17.0" Then Me.Label6.Text = "90"
            If txt6.Text = "-17.5" Then Me.Label6.Text = "85"
            If txt6.Text = "-18.0" Then Me.Label6.Text = "80"
            If txt6.Text = "-18.5" Then Me.Label6.Text = "75"
            If txt6.Text = "-19.0" Then Me.Label6.Text = "70"
            If txt6.Text = "-19.5" Then Me.Label6.Text = "65"
            If txt6.Text = "-20.0" Then Me.Label6.Text = "60"
            ' Whole-number keys start here for txt6 too: "-24" sets Label6 to "50", while "-24.0"
            ' sets nothing.
            If txt6.Text = "-22" Then Me.Label6.Text = "55"
            If txt6.Text = "-24" Then Me.Label6.Text = "50"
            If txt6.Text = "-26" Then Me.Label6.Text = "45"
            If txt6.Text = "-28" Then Me.Label6.Text = "40"
            If txt6.Text = "-30" Then Me.Label6.Text = "35"
            If txt6.Text = "-40" Then Me.Label6.Text = "30"
            If txt6.Text = "-50" Then Me.Label6.Text = "25"
            If txt6.Text = "-60" Then Me.Label6.Text = "20"
            If txt6.Text = "-70" Then Me.Label6.Text = "15"
            If txt6.Text = "-80" Then Me.Label6.Text = "10"
            ' Label6 receives the string "05" with its leading zero, the same as Label5.
            If txt6.Text = "-90" Then Me.Label6.Text = "05"
            If txt6.Text = "-100" Then Me.Label6.Text = "0"

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the other two handlers for txt7 and Label7. Keeping all three tables identical is
    ''' what makes equal text in any box show equal label values.
    ''' </summary>
    Private Sub txt7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt7.TextChanged

        ' Outside demo mode Label7 is not touched here.
        If booDemoMode = True Then

            ' Worked trace: if txt7 is set to "-12.5", every If below is checked, only the "-12.5"
            ' entry matches, and Label7 ends as "275".
            If txt7.Text = "0.0" Then Me.Label7.Text = "700"
            If txt7.Text = "-0.5" Then Me.Label7.Text = "675"
            If txt7.Text = "-1.0" Then Me.Label7.Text = "650"
            If txt7.Text = "-1.5" Then Me.Label7.Text = "640"
            If txt7.Text = "-2.0" Then Me.Label7.Text = "625"
            If txt7.Text = "-2.5" Then Me.Label7.Text = "600"
            If txt7.Text = "-3.0" Then Me.Label7.Text = "575"
            If txt7.Text = "-3.5" Then Me.Label7.Text = "560"
            If txt7.Text = "-4.0" Then Me.Label7.Text = "550"
            If txt7.Text = "-4.5" Then Me.Label7.Text = "540"
            If txt7.Text = "-5.0" Then Me.Label7.Text = "525"
            If txt7.Text = "-5.5" Then Me.Label7.Text = "515"
            If txt7.Text = "-6.0" Then Me.Label7.Text = "500"
            If txt7.Text = "-6.5" Then Me.Label7.Text = "485"
            If txt7.Text = "-7.0" Then Me.Label7.Text = "475"
            If txt7.Text = "-7.5" Then Me.Label7.Text = "460"
            If txt7.Text = "-8.0" Then Me.Label7.Text = "450"
            If txt7.Text = "-8.5" Then Me.Label7.Text = "430"
            If txt7.Text = "-9.0" Then Me.Label7.Text = "425"
            If txt7.Text = "-9.5" Then Me.Label7.Text = "415"
            If txt7.Text = "-10.0" Then Me.Label7.Text = "400"
            If txt7.Text = "-10.5" Then Me.Label7.Text = "375"
            If txt7.Text = "-11.0" Then Me.Label7.Text = "350"
            If txt7.Text = "-11.5" Then Me.Label7.Text = "325"
            If txt7.Text = "-12.0" Then Me.Label7.Text = "300"
            If txt7.Text = "-12.5" Then Me.Label7.Text = "275"
            If txt7.Text = "-13.0" Then Me.Label7.Text = "250"
            If txt7.Text = "-13.5" Then Me.Label7.Text = "225"
            If txt7.Text = "-14.0" Then Me.Label7.Text = "200"
            If txt7.Text = "-14.5" Then Me.Label7.Text = "175"
            If txt7.Text = "-15.0" Then Me.Label7.Text = "150"
            If txt7.Text = "-15.5" Then Me.Label7.Text = "125"
            If txt7.Text = "-16.0" Then Me.Label7.Text = "100"
            If txt7.Text = "-16.5" Then Me.Label7.Text = "95"
            If txt7.Text = "-17.0" Then Me.Label7.Text = "90"
            If txt7.Text = "-17.5" Then Me.Label7.Text = "85"
            If txt7.Text = "-18.0" Then Me.Label7.Text = "80"
            If txt7.Text = "-18.5" Then Me.Label7.Text = "75"
            If txt7.Text = "-19.0" Then Me.Label7.Text = "70"
            If txt7.Text = "-19.5" Then Me.Label7.Text = "65"
            If txt7.Text = "-20.0" Then Me.Label7.Text = "60"
            ' From this entry on, keys carry no decimal point, so "-30" gives "35" but "-30.0"
            ' leaves Label7 as it was.
            If txt7.Text = "-22" Then Me.Label7.Text = "55"
            If txt7.Text = "-24" Then Me.Label7.Text = "50"
            If txt7.Text = "-26" Then Me.Label7.Text = "45"
            If txt7.Text = "-28" Then Me.Label7.Text = "40"
            If txt7.Text = "-30" Then Me.Label7.Text = "35"
            If txt7.Text = "-40" Then Me.Label7.Text = "30"
            If txt7.Text = "-50" Then Me.Label7.Text = "25"
            If txt7.Text = "-60" Then Me.Label7.Text = "20"
            If txt7.Text = "-70" Then Me.Label7.Text = "15"
            If txt7.Text = "-80" Then Me.Label7.Text = "10"
            If txt7.Text = "-90" Then Me.Label7.Text = "05"
            ' Final entry: "-100" gives "0"; nothing beyond it is handled.
            If txt7.Text = "-100" Then Me.Label7.Text = "0"

        End If
    End Sub

End Class
