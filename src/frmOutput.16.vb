' Mirrors three attenuation text boxes, txt2, txt3 and txt4, onto the labels Label2, Label3 and
' Label4 through a fixed table of text keys. Each box has its own TextChanged handler holding the
' same table, so a value typed or assigned in code flows straight to the label beside it. The
' handlers read the shared booDemoMode flag on every change and do nothing while it is False. The
' only state they touch is the label text. A label keeps whatever it last showed when its box
' holds a string with no entry. Any change to the table has to be made in all three handlers to
' keep the labels consistent.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only in demonstration mode and only when this text exactly matches one of the keys
    ''' below.
    ''' </summary>
    Private Sub txt2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt2.TextChanged
        'TextChanged

        'convert Attenuation setting to mic level t
        If booDemoMode Then
            ' Each test compares the whole string exactly, with no parsing, trimming or ElseIf.
            ' Because all keys are distinct, at most one assignment takes effect per change. For
            ' example "-7.5" sets Label2 to "460", but "-7.50", " -7.5" or "-7.25" match nothing
            ' and Label2 keeps its previous text.
            If txt2.Text = "0.0" Then Label2.Text = "700"
            If txt2.Text = "-0.5" Then Label2.Text = "675"
            If txt2.Text = "-1.0" Then Label2.Text = "650"
            If txt2.Text = "-1.5" Then Label2.Text = "640"
            If txt2.Text = "-2.0" Then Label2.Text = "625"
            If txt2.Text = "-2.5" Then Label2.Text = "600"
            If txt2.Text = "-3.0" Then Label2.Text = "575"
            If txt2.Text = "-3.5" Then Label2.Text = "560"
            If txt2.Text = "-4.0" Then Label2.Text = "550"
            If txt2.Text = "-4.5" Then Label2.Text = "540"
            If txt2.Text = "-5.0" Then Label2.Text = "525"
            If txt2.Text = "-5.5" Then Label2.Text = "515"
            If txt2.Text = "-6.0" Then Label2.Text = "500"
            If txt2.Text = "-6.5" Then Label2.Text = "485"
            If txt2.Text = "-7.0" Then Label2.Text = "475"
            If txt2.Text = "-7.5" Then Label2.Text = "460"
            If txt2.Text = "-8.0" Then Label2.Text = "450"
            If txt2.Text = "-8.5" Then Label2.Text = "430"
            If txt2.Text = "-9.0" Then Label2.Text = "425"
            If txt2.Text = "-9.5" Then Label2.Text = "415"
            ' From "-0.5" down to "-20.0" the keys step by 0.5 and must carry one decimal place,
            ' so "-10" without ".0" would not match this line.
            If txt2.Text = "-10.0" Then Label2.Text = "400"
            If txt2.Text = "-10.5" Then Label2.Text = "375"
            If txt2.Text = "-11.0" Then Label2.Text = "350"
            If txt2.Text = "-11.5" Then Label2.Text = "325"
            If txt2.Text = "-12.0" Then Label2.Text = "300"
            If txt2.Text = "-12.5" Then Label2.Text = "275"
            If txt2.Text = "-13.0" Then Label2.Text = "250"
            If txt2.Text = "-13.5" Then Label2.Text = "225"
            If txt2.Text = "-14.0" Then Label2.Text = "200"
            If txt2.Text = "-14.5" Then Label2.Text = "175"
            If txt2.Text = "-15.0" Then Label2.Text = "150"
            If txt2.Text = "-15.5" Then Label2.Text = "125"
            If txt2.Text = "-16.0" Then Label2.Text = "100"
            ' From "-16.0" to "-20.0" the label drops by 5 for each half step, so "-16.5" gives
            ' "95" and "-20.0" gives "60".
            If txt2.Text = "-16.5" Then Label2.Text = "95"
            If txt2.Text = "-17.0" Then Label2.Text = "90"
            If txt2.Text = "-17.5" Then Label2.Text = "85"
            If txt2.Text = "-18.0" Then Label2.Text = "80"
            If txt2.Text = "-18.5" Then Label2.Text = "75"
            If txt2.Text = "-19.0" Then Label2.Text = "70"
            If txt2.Text = "-19.5" Then Label2.Text = "65"
            If txt2.Text = "-20.0" Then Label2.Text = "60"
            ' Below -20 the keys change to whole numbers with no decimal part. They step by 2 down
            ' to "-30" and then by 10 down to "-100", so "-22.0" or "-25" leave the label
            ' unchanged.
            If txt2.Text = "-22" Then Label2.Text = "55"
            If txt2.Text = "-24" Then Label2.Text = "50"
            If txt2.Text = "-26" Then Label2.Text = "45"
            If txt2.Text = "-28" Then Label2.Text = "40"
            If txt2.Text = "-30" Then Label2.Text = "35"
            If txt2.Text = "-40" Then Label2.Text = "30"
            If txt2.Text = "-50" Then Label2.Text = "25"
            If txt2.Text = "-60" Then Label2.Text = "20"
            If txt2.Text = "-70" Then Label2.Text = "15"
            If txt2.Text = "-80" Then Label2.Text = "10"
            ' The label is set to text rather than a number, so "-90" shows "05" with its leading
            ' zero.
            If txt2.Text = "-90" Then Label2.Text = "05"
            ' "-100" is the lowest key, and anything more negative, such as "-110", has no entry.
            ' Across the table the label value only falls as the key grows more negative, from
            ' "700" at "0.0" to "0" here.
            If txt2.Text = "-100" Then Label2.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Drives Label3 from txt3 with the same table and the same demonstration-mode check as the
    ''' txt2 handler. The handlers run independently, so changing one box never updates another
    ''' box's label.
    ''' </summary>
    Private Sub txt3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt3.TextChanged
        'TextChanged

        'convert Attenuation setting to mic level t
        If booDemoMode Then
            ' Because the lookup sits in TextChanged, setting txt3.Text from code also updates
            ' Label3 when booDemoMode is True. An empty box matches no key. Example: "-13.5" gives
            ' "225".
            If txt3.Text = "0.0" Then Label3.Text = "700"
            If txt3.Text = "-0.5" Then Label3.Text = "675"
            If txt3.Text = "-1.0" Then Label3.Text = "650"
            If txt3.Text = "-1.5" Then Label3.Text = "640"
            If txt3.Text = "-2.0" Then Label3.Text = "625"
            If txt3.Text = "-2.5" Then Label3.Text = "600"
            If txt3.Text = "-3.0" Then Label3.Text = "575"
            If txt3.Text = "-3.5" Then Label3.Text = "560"
            If txt3.Text = "-4.0" Then Label3.Text = "550"
            If txt3.Text = "-4.5" Then Label3.Text = "540"
            If txt3.Text = "-5.0" Then Label3.Text = "525"
            If txt3.Text = "-5.5" Then Label3.Text = "515"
            If txt3.Text = "-6.0" Then Label3.Text = "500"
            If txt3.Text = "-6.5" Then Label3.Text = "485"
            If txt3.Text = "-7.0" Then Label3.Text = "475"
            If txt3.Text = "-7.5" Then Label3.Text = "460"
            If txt3.Text = "-8.0" Then Label3.Text = "450"
            If txt3.Text = "-8.5" Then Label3.Text = "430"
            If txt3.Text = "-9.0" Then Label3.Text = "425"
            If txt3.Text = "-9.5" Then Label3.Text = "415"
            If txt3.Text = "-10.0" Then Label3.Text = "400"
            If txt3.Text = "-10.5" Then Label3.Text = "375"
            If txt3.Text = "-11.0" Then Label3.Text = "350"
            If txt3.Text = "-11.5" Then Label3.Text = "325"
            If txt3.Text = "-12.0" Then Label3.Text = "300"
            If txt3.Text = "-12.5" Then Label3.Text = "275"
            If txt3.Text = "-13.0" Then Label3.Text = "250"
            If txt3.Text = "-13.5" Then Label3.Text = "225"
            If txt3.Text = "-14.0" Then Label3.Text = "200"
            If txt3.Text = "-14.5" Then Label3.Text = "175"
            If txt3.Text = "-15.0" Then Label3.Text = "150"
            If txt3.Text = "-15.5" Then Label3.Text = "125"
            If txt3.Text = "-16.0" Then Label3.Text = "100"
            If txt3.Text = "-16.5" Then Label3.Text = "95"
            If txt3.Text = "-17.0" Then Label3.Text = "90"
            If txt3.Text = "-17.5" Then Label3.Text = "85"
            If txt3.Text = "-18.0" Then Label3.Text = "80"
            If txt3.Text = "-18.5" Then Label3.Text = "75"
            If txt3.Text = "-19.0" Then Label3.Text = "70"
            If txt3.Text = "-19.5" Then Label3.Text = "65"
            If txt3.Text = "-20.0" Then Label3.Text = "60"
            ' Whole-number keys begin here, as in the other two handlers, so "-24" gives "50"
            ' while "-24.0" gives nothing.
            If txt3.Text = "-22" Then Label3.Text = "55"
            If txt3.Text = "-24" Then Label3.Text = "50"
            If txt3.Text = "-26" Then Label3.Text = "45"
            If txt3.Text = "-28" Then Label3.Text = "40"
            If txt3.Text = "-30" Then Label3.Text = "35"
            If txt3.Text = "-40" Then Label3.Text = "30"
            If txt3.Text = "-50" Then Label3.Text = "25"
            If txt3.Text = "-60" Then Label3.Text = "20"
            If txt3.Text = "-70" Then Label3.Text = "15"
            If txt3.Text = "-80" Then Label3.Text = "10"
            If txt3.Text = "-90" Then Label3.Text = "05"
            If txt3.Text = "-100" Then Label3.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Drives Label4 from txt4 with the same table. While booDemoMode is False, edits to txt4 leave
    ''' Label4 exactly as it was, including any value set earlier in demonstration mode.
    ''' </summary>
    Private Sub txt4_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt4.TextChanged
        'TextChanged

        'convert Attenuation setting to mic level t
        If booDemoMode Then
            ' Example: "-1.5" sets Label4 to "640". A value between entries, such as "-1.2", is
            ' not rounded to a neighbouring key and leaves Label4 unchanged.
            If txt4.Text = "0.0" Then Label4.Text = "700"
            If txt4.Text = "-0.5" Then Label4.Text = "675"
            If txt4.Text = "-1.0" Then Label4.Text = "650"
            If txt4.Text = "-1.5" Then Label4.Text = "640"
            If txt4.Text = "-2.0" Then Label4.Text = "625"
            If txt4.Text = "-2.5" Then Label4.Text = "600"
            If txt4.Text = "-3.0" Then Label4.Text = "575"
            If txt4.Text = "-3.5" Then Label4.Text = "560"
            If txt4.Text = "-4.0" Then Label4.Text = "550"
            If txt4.Text = "-4.5" Then Label4.Text = "540"
            If txt4.Text = "-5.0" Then Label4.Text = "525"
            If txt4.Text = "-5.5" Then Label4.Text = "515"
            If txt4.Text = "-6.0" Then Label4.Text = "500"
            If txt4.Text = "-6.5" Then Label4.Text = "485"
            If txt4.Text = "-7.0" Then Label4.Text = "475"
            If txt4.Text = "-7.5" Then Label4.Text = "460"
            If txt4.Text = "-8.0" Then Label4.Text = "450"
            If txt4.Text = "-8.5" Then Label4.Text = "430"
            If txt4.Text = "-9.0" Then Label4.Text = "425"
            If txt4.Text = "-9.5" Then Label4.Text = "415"
            If txt4.Text = "-10.0" Then Label4.Text = "400"
            If txt4.Text = "-10.5" Then Label4.Text = "375"
            If txt4.Text = "-11.0" Then Label4.Text = "350"
            If txt4.Text = "-11.5" Then Label4.Text = "325"
            If txt4.Text = "-12.0" Then Label4.Text = "300"
            If txt4.Text = "-12.5" Then Label4.Text = "275"
            If txt4.Text = "-13.0" Then Label4.Text = "250"
            If txt4.Text = "-13.5" Then Label4.Text = "225"
            If txt4.Text = "-14.0" Then Label4.Text = "200"
            If txt4.Text = "-14.5" Then Label4.Text = "175"
            If txt4.Text = "-15.0" Then Label4.Text = "150"
            If txt4.Text = "-15.5" Then Label4.Text = "125"
            If txt4.Text = "-16.0" Then Label4.Text = "100"
            If txt4.Text = "-16.5" Then Label4.Text = "95"
            If txt4.Text = "-17.0" Then Label4.Text = "90"
            If txt4.Text = "-17.5" Then Label4.Text = "85"
            If txt4.Text = "-18.0" Then Label4.Text = "80"
            If txt4.Text = "-18.5" Then Label4.Text = "75"
            If txt4.Text = "-19.0" Then Label4.Text = "70"
            If txt4.Text = "-19.5" Then Label4.Text = "65"
            If txt4.Text = "-20.0" Then Label4.Text = "60"
            If txt4.Text = "-22" Then Label4.Text = "55"
            If txt4.Text = "-24" Then Label4.Text = "50"
            If txt4.Text = "-26" Then Label4.Text = "45"
            If txt4.Text = "-28" Then Label4.Text = "40"
            If txt4.Text = "-30" Then Label4.Text = "35"
            If txt4.Text = "-40" Then Label4.Text = "30"
            If txt4.Text = "-50" Then Label4.Text = "25"
            If txt4.Text = "-60" Then Label4.Text = "20"
            If txt4.Text = "-70" Then Label4.Text = "15"
            If txt4.Text = "-80" Then Label4.Text = "10"
            If txt4.Text = "-90" Then Label4.Text = "05"
            ' Last entry of the txt4 table. When booDemoMode is True, every one of the 53
            ' comparisons runs on each change, even after an earlier line has already matched.
            If txt4.Text = "-100" Then Label4.Text = "0"
        End If

    End Sub

End Class
