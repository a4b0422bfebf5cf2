' Converts typed negative decibel-style readings into demo numbers on labels while the form is in
' demo mode. Each of three TextChanged handlers watches one text box and looks its exact text up
' in a fixed table of string literals, writing the matched value to its own label. Both mask
' handlers share one table, and the txt1 handler uses its own. All three depend on the shared
' booDemoMode flag, set elsewhere, and do nothing when it is False. There is no parsing or
' interpolation, so only the listed strings change a label.
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

#Region "Demo Text"

   ''' <summary>
   ''' Fires on every change to txtm1, including each keystroke and any text set from code, and
   ''' updates only lblMaskADemo.
   ''' </summary>
   Private Sub txtm1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtm1.TextChanged

      ' When demo mode is off, the label keeps whatever it last showed, and typed values are not
      ' mapped.
      If booDemoMode = True Then

         ' Matching is exact string equality, not numeric, so "-1" or " -1.0" matches nothing even
         ' though "-1.0" does. Text that matches no key leaves the label as it was. Every key is
         ' distinct, so at most one assignment happens per event even though every If is tested.
         If txtm1.Text = "0.0" Then lblMaskADemo.Text = "400"
         If txtm1.Text = "-0.5" Then lblMaskADemo.Text = "390"
         If txtm1.Text = "-1.0" Then lblMaskADemo.Text = "380"
         If txtm1.Text = "-1.5" Then lblMaskADemo.Text = "375"
         If txtm1.Text = "-2.0" Then lblMaskADemo.Text = "370"
         If txtm1.Text = "-2.5" Then lblMaskADemo.Text = "360"
         If txtm1.Text = "-3.0" Then lblMaskADemo.Text = "350"
         If txtm1.Text = "-3.5" Then lblMaskADemo.Text = "345"
         If txtm1.Text = "-4.0" Then lblMaskADemo.Text = "340"
         If txtm1.Text = "-4.5" Then lblMaskADemo.Text = "335"
         If txtm1.Text = "-5.0" Then lblMaskADemo.Text = "330"
         If txtm1.Text = "-5.5" Then lblMaskADemo.Text = "325"
         If txtm1.Text = "-6.0" Then lblMaskADemo.Text = "320"
         If txtm1.Text = "-6.5" Then lblMaskADemo.Text = "315"
         If txtm1.Text = "-7.0" Then lblMaskADemo.Text = "310"
         If txtm1.Text = "-7.5" Then lblMaskADemo.Text = "305"
         If txtm1.Text = "-8.0" Then lblMaskADemo.Text = "300"
         If txtm1.Text = "-8.5" Then lblMaskADemo.Text = "295"
         If txtm1.Text = "-9.0" Then lblMaskADemo.Text = "290"
         If txtm1.Text = "-9.5" Then lblMaskADemo.Text = "285"
         ' From "0.0" to "-10.0" the keys advance in 0.5 steps and the output falls from 400 to
         ' 280, unevenly, by 10 or 5 per step.
         If txtm1.Text = "-10.0" Then lblMaskADemo.Text = "280"

         ' From "-10.5" to "-20.0" the output falls a steady 10 per 0.5 step. For example, "-12.0"
         ' is the fourth step past "-10.0", so 280 - 4 × 10 = 240.
         If txtm1.Text = "-10.5" Then lblMaskADemo.Text = "270"
         If txtm1.Text = "-11.0" Then lblMaskADemo.Text = "260"
         If txtm1.Text = "-11.5" Then lblMaskADemo.Text = "250"
         If txtm1.Text = "-12.0" Then lblMaskADemo.Text = "240"
         If txtm1.Text = "-12.5" Then lblMaskADemo.Text = "230"
         If txtm1.Text = "-13.0" Then lblMaskADemo.Text = "220"
         If txtm1.Text = "-13.5" Then lblMaskADemo.Text = "210"
         If txtm1.Text = "-14.0" Then lblMaskADemo.Text = "200"
         If txtm1.Text = "-14.5" Then lblMaskADemo.Text = "190"
         If txtm1.Text = "-15.0" Then lblMaskADemo.Text = "180"
         If txtm1.Text = "-15.5" Then lblMaskADemo.Text = "170"
         If txtm1.Text = "-16.0" Then lblMaskADemo.Text = "160"
         If txtm1.Text = "-16.5" Then lblMaskADemo.Text = "150"
         If txtm1.Text = "-17.0" Then lblMaskADemo.Text = "140"
         If txtm1.Text = "-17.5" Then lblMaskADemo.Text = "130"
         If txtm1.Text = "-18.0" Then lblMaskADemo.Text = "120"
         If txtm1.Text = "-18.5" Then lblMaskADemo.Text = "110"
         If txtm1.Text = "-19.0" Then lblMaskADemo.Text = "100"
         If txtm1.Text = "-19.5" Then lblMaskADemo.Text = "90"
         If txtm1.Text = "-20.0" Then lblMaskADemo.Text = "80"

         ' Past "-20.0" the keys lose the decimal, so "-22.0" or "-21" matches nothing. Keys step
         ' by 2 up to "-30", then by 10 up to "-100".
         If txtm1.Text = "-22" Then lblMaskADemo.Text = "70"
         If txtm1.Text = "-24" Then lblMaskADemo.Text = "60"
         If txtm1.Text = "-26" Then lblMaskADemo.Text = "50"
         If txtm1.Text = "-28" Then lblMaskADemo.Text = "40"
         If txtm1.Text = "-30" Then lblMaskADemo.Text = "30"
         If txtm1.Text = "-40" Then lblMaskADemo.Text = "20"
         If txtm1.Text = "-50" Then lblMaskADemo.Text = "15"
         If txtm1.Text = "-60" Then lblMaskADemo.Text = "10"
         If txtm1.Text = "-70" Then lblMaskADemo.Text = "5"
         If txtm1.Text = "-80" Then lblMaskADemo.Text = "2"
         If txtm1.Text = "-90" Then lblMaskADemo.Text = "1"
         ' "-100" is the last key and maps to "0". Anything lower, such as "-110", leaves the
         ' label unchanged.
         If txtm1.Text = "-100" Then lblMaskADemo.Text = "0"

      End If
   End Sub

   ''' <summary>
   ''' Fills lblMaskBDemo from txtm2 using the same key-to-value table as the txtm1 handler. A
   ''' change to one table has to be copied into the other to keep the two labels consistent.
   ''' </summary>
   Private Sub txtm2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtm2.TextChanged

      ' Uses the same booDemoMode gate as the txtm1 handler, so both mask labels react in the same
      ' situations.
      If booDemoMode = True Then

         If txtm2.Text = "0.0" Then lblMaskBDemo.Text = "400"
         If txtm2.Text = "-0.5" Then lblMaskBDemo.Text = "390"
         If txtm2.Text = "-1.0" Then lblMaskBDemo.Text = "380"
         If txtm2.Text = "-1.5" Then lblMaskBDemo.Text = "375"
         If txtm2.Text = "-2.0" Then lblMaskBDemo.Text = "370"
         If txtm2.Text = "-2.5" Then lblMaskBDemo.Text = "360"
         If txtm2.Text = "-3.0" Then lblMaskBDemo.Text = "350"
         If txtm2.Text = "-3.5" Then lblMaskBDemo.Text = "345"
         If txtm2.Text = "-4.0" Then lblMaskBDemo.Text = "340"
         If txtm2.Text = "-4.5" Then lblMaskBDemo.Text = "335"
         If txtm2.Text = "-5.0" Then lblMaskBDemo.Text = "330"
         If txtm2.Text = "-5.5" Then lblMaskBDemo.Text = "325"
         If txtm2.Text = "-6.0" Then lblMaskBDemo.Text = "320"
         If txtm2.Text = "-6.5" Then lblMaskBDemo.Text = "315"
         If txtm2.Text = "-7.0" Then lblMaskBDemo.Text = "310"
         If txtm2.Text = "-7.5" Then lblMaskBDemo.Text = "305"
         If txtm2.Text = "-8.0" Then lblMaskBDemo.Text = "300"
         If txtm2.Text = "-8.5" Then lblMaskBDemo.Text = "295"
         If txtm2.Text = "-9.0" Then lblMaskBDemo.Text = "290"
         If txtm2.Text = "-9.5" Then lblMaskBDemo.Text = "285"
         If txtm2.Text = "-10.0" Then lblMaskBDemo.Text = "280"

         ' In this band each 0.5 step lowers the value by 10, so "-15.0", ten steps past "-10.0",
         ' gives 280 - 100 = 180.
         If txtm2.Text = "-10.5" Then lblMaskBDemo.Text = "270"
         If txtm2.Text = "-11.0" Then lblMaskBDemo.Text = "260"
         If txtm2.Text = "-11.5" Then lblMaskBDemo.Text = "250"
         If txtm2.Text = "-12.0" Then lblMaskBDemo.Text = "240"
         If txtm2.Text = "-12.5" Then lblMaskBDemo.Text = "230"
         If txtm2.Text = "-13.0" Then lblMaskBDemo.Text = "220"
         If txtm2.Text = "-13.5" Then lblMaskBDemo.Text = "210"
         If txtm2.Text = "-14.0" Then lblMaskBDemo.Text = "200"
         If txtm2.Text = "-14.5" Then lblMaskBDemo.Text = "190"
         If txtm2.Text = "-15.0" Then lblMaskBDemo.Text = "180"
         If txtm2.Text = "-15.5" Then lblMaskBDemo.Text = "170"
         If txtm2.Text = "-16.0" Then lblMaskBDemo.Text = "160"
         If txtm2.Text = "-16.5" Then lblMaskBDemo.Text = "150"
         If txtm2.Text = "-17.0" Then lblMaskBDemo.Text = "140"
         If txtm2.Text = "-17.5" Then lblMaskBDemo.Text = "130"
         If txtm2.Text = "-18.0" Then lblMaskBDemo.Text = "120"
         If txtm2.Text = "-18.5" Then lblMaskBDemo.Text = "110"
         If txtm2.Text = "-19.0" Then lblMaskBDemo.Text = "100"
         If txtm2.Text = "-19.5" Then lblMaskBDemo.Text = "90"
         If txtm2.Text = "-20.0" Then lblMaskBDemo.Text = "80"

         ' Whole-number keys with no ".0" start here, matching the format used in the txtm1 table.
         If txtm2.Text = "-22" Then lblMaskBDemo.Text = "70"
         If txtm2.Text = "-24" Then lblMaskBDemo.Text = "60"
         If txtm2.Text = "-26" Then lblMaskBDemo.Text = "50"
         If txtm2.Text = "-28" Then lblMaskBDemo.Text = "40"
         If txtm2.Text = "-30" Then lblMaskBDemo.Text = "30"
         If txtm2.Text = "-40" Then lblMaskBDemo.Text = "20"
         If txtm2.Text = "-50" Then lblMaskBDemo.Text = "15"
         If txtm2.Text = "-60" Then lblMaskBDemo.Text = "10"
         If txtm2.Text = "-70" Then lblMaskBDemo.Text = "5"
         If txtm2.Text = "-80" Then lblMaskBDemo.Text = "2"
         If txtm2.Text = "-90" Then lblMaskBDemo.Text = "1"
         If txtm2.Text = "-100" Then lblMaskBDemo.Text = "0"

      End If

   End Sub

   ''' <summary>
   ''' Fills Label1 from a separate, larger-scale table, which starts at 700 for "0.0".
   ''' </summary>
   Private Sub txt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt1.TextChanged

      ' Checks the same demo flag as the mask handlers. When it is False, Label1 is left
      ' untouched.
      If booDemoMode = True Then

         ' The first 0.5 steps drop the value by varying amounts (25, 25, 10, 15, 25), so
         ' neighbouring values can't be derived by formula. They have to be read from the table.
         If txt1.Text = "0.0" Then Label1.Text = "700"
         If txt1.Text = "-0.5" Then Label1.Text = "675"
         If txt1.Text = "-1.0" Then Label1.Text = "650"
         If txt1.Text = "-1.5" Then Label1.Text = "640"
         If txt1.Text = "-2.0" Then Label1.Text = "625"
         If txt1.Text = "-2.5" Then Label1.Text = "600"
         If txt1.Text = "-3.0" Then Label1.Text = "575"
         If txt1.Text = "-3.5" Then Label1.Text = "560"
         If txt1.Text = "-4.0" Then Label1.Text = "550"
         If txt1.Text = "-4.5" Then Label1.Text = "540"
         If txt1.Text = "-5.0" Then Label1.Text = "525"
         If txt1.Text = "-5.5" Then Label1.Text = "515"
         If txt1.Text = "-6.0" Then Label1.Text = "500"
         If txt1.Text = "-6.5" Then Label1.Text = "485"
         If txt1.Text = "-7.0" Then Label1.Text = "475"
         If txt1.Text = "-7.5" Then Label1.Text = "460"
         If txt1.Text = "-8.0" Then Label1.Text = "450"
         If txt1.Text = "-8.5" Then Label1.Text = "430"
         If txt1.Text = "-9.0" Then Label1.Text = "425"
         If txt1.Text = "-9.5" Then Label1.Text = "415"
         If txt1.Text = "-10.0" Then Label1.Text = "400"

         ' Between "-10.5" and "-16.0" each 0.5 step lowers the value by 25. For example, "-13.0"
         ' is six steps past "-10.0", so 400 - 6 × 25 = 250.
         If txt1.Text = "-10.5" Then Label1.Text = "375"
         If txt1.Text = "-11.0" Then Label1.Text = "350"
         If txt1.Text = "-11.5" Then Label1.Text = "325"
         If txt1.Text = "-12.0" Then Label1.Text = "300"
         If txt1.Text = "-12.5" Then Label1.Text = "275"
         If txt1.Text = "-13.0" Then Label1.Text = "250"
         If txt1.Text = "-13.5" Then Label1.Text = "225"
         If txt1.Text = "-14.0" Then Label1.Text = "200"
         If txt1.Text = "-14.5" Then Label1.Text = "175"
         If txt1.Text = "-15.0" Then Label1.Text = "150"
         If txt1.Text = "-15.5" Then Label1.Text = "125"
         If txt1.Text = "-16.0" Then Label1.Text = "100"
         ' From "-16.5" to "-20.0" the step shrinks to 5 per 0.5. For example, "-18.0" is four
         ' steps past "-16.0", so 100 - 4 × 5 = 80.
         If txt1.Text = "-16.5" Then Label1.Text = "95"
         If txt1.Text = "-17.0" Then Label1.Text = "90"
         If txt1.Text = "-17.5" Then Label1.Text = "85"
         If txt1.Text = "-18.0" Then Label1.Text = "80"
         If txt1.Text = "-18.5" Then Label1.Text = "75"
         If txt1.Text = "-19.0" Then Label1.Text = "70"
         If txt1.Text = "-19.5" Then Label1.Text = "65"
         If txt1.Text = "-20.0" Then Label1.Text = "60"

         ' Same key format switch as the mask tables: whole numbers only from "-22" down to
         ' "-100". Here the value drops by 5 per key, ending at "0".
         If txt1.Text = "-22" Then Label1.Text = "55"
         If txt1.Text = "-24" Then Label1.Text = "50"
         If txt1.Text = "-26" Then Label1.Text = "45"
         If txt1.Text = "-28" Then Label1.Text = "40"
         If txt1.Text = "-30" Then Label1.Text = "35"
         If txt1.Text = "-40" Then Label1.Text = "30"
         If txt1.Text = "-50" Then Label1.Text = "25"
         If txt1.Text = "-60" Then Label1.Text = "20"
         If txt1.Text = "-70" Then Label1.Text = "15"
         If txt1.Text = "-80" Then Label1.Text = "10"
         ' The label shows the literal text exactly as written, so "-90" displays "05" with its
         ' leading zero, not "5".
         If txt1.Text = "-90" Then Label1.Text = "05"
         If txt1.Text = "-100" Then Label1.Text = "0"

      End If

   End Sub

#End Region

End Class
