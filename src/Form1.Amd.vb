' Handles the AMD side of the form: switching between the Intel and AMD input modes, and deriving
' core clock, multiplier and reference clock from each other, together with an LDT multiplier, an
' HTT value, a memory clock and a divider label. Typing in the AMD boxes clicks a button once the
' text reaches a set length. The buttons run VonTakt, VonMulti or VonRF, and each of these stores
' its inputs in form-level fields and then calls AMDAnpassen, AMDTeilerAnpassen and PrintData in
' that order. IntAMDRF is the shared value both calculation steps read, and PrintData only shows
' what they left in the fields. Sperre must be 0 for the automatic clicks to fire.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of the Intel option but acts only when it becomes checked. Unchecking
    ''' optAMD here raises optAMD_CheckedChanged with Checked False, which does nothing, so the two
    ''' handlers do not call each other in a loop.
    ''' </summary>
    Private Sub optIntel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIntel.CheckedChanged
        If optIntel.Checked = True Then
            optAMD.Checked = False
            Label21.Visible = False
            ComboAMDKern.Enabled = False
            txtAMDTakt.Enabled = False
            txtAMDMulti.Enabled = False
            txtAMDHTT.Enabled = False
            txtAMDReferenz.Enabled = False
            txtAMDLDTMulti.Enabled = False
            cmdAMDTakt.Enabled = False
            cmdAMDMulti.Enabled = False
            cmdAMDReferenz.Enabled = False
            ComboBrisbane.Enabled = False
            ComboWindsor.Enabled = False
            ComboBrisbane.Visible = False
            ComboWindsor.Visible = False
            ProzessorName.Enabled = True
            Takt.Enabled = True
            FSB.Enabled = True
            Multi.Enabled = True
            FSBQ.Enabled = True
            RTakt.Enabled = True
            RFSB.Enabled = True
            RMulti.Enabled = True
            ' Emptying the AMD boxes gives text lengths of 0, and none of the TextChanged handlers
            ' below acts on that length, so clearing them starts no calculation.
            ComboAMDKern.Text = ""
            ComboBrisbane.Text = ""
            ComboWindsor.Text = ""
            txtAMDTakt.Text = ""
            txtAMDMulti.Text = ""
            txtAMDHTT.Text = ""
            txtAMDReferenz.Text = ""
            txtAMDLDTMulti.Text = ""
            txtHerstellungsprozess.Text = ""
            txtTDP.Text = ""
            txtVID.Text = ""
            txtTSpec.Text = ""
            txtCache.Text = ""
            IntelTaktPlus.Enabled = True
            IntelTaktMinus.Enabled = True
            IntelFSBPlus.Enabled = True
            IntelFSBMinus.Enabled = True
            AMDTaktPlus.Enabled = False
            AMDTaktMinus.Enabled = False
            AMDRFPlus.Enabled = False
            AMDRFMinus.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the AMD option becomes checked, like the Intel handler, and sets the same
    ''' controls the other way round. Unlike the Intel handler it sets no Visible property.
    ''' </summary>
    Private Sub optAMD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAMD.CheckedChanged
        If optAMD.Checked = True Then
            optIntel.Checked = False
            ComboAMDKern.Enabled = True
            txtAMDTakt.Enabled = True
            txtAMDMulti.Enabled = True
            txtAMDHTT.Enabled = True
            txtAMDReferenz.Enabled = True
            txtAMDLDTMulti.Enabled = True
            cmdAMDTakt.Enabled = True
            cmdAMDMulti.Enabled = True
            cmdAMDReferenz.Enabled = True
            ComboBrisbane.Enabled = True
            ComboWindsor.Enabled = True
            ProzessorName.Enabled = False
            Takt.Enabled = False
            FSB.Enabled = False
            Multi.Enabled = False
            FSBQ.Enabled = False
            RTakt.Enabled = False
            RFSB.Enabled = False
            RMulti.Enabled = False
            ProzessorName.Text = ""
            Takt.Text = ""
            FSB.Text = ""
            Multi.Text = ""
            FSBQ.Text = ""
            txtHerstellungsprozess.Text = ""
            txtTDP.Text = ""
            txtVID.Text = ""
            txtTSpec.Text = ""
            txtCache.Text = ""
            IntelTaktPlus.Enabled = False
            IntelTaktMinus.Enabled = False
            IntelFSBPlus.Enabled = False
            IntelFSBMinus.Enabled = False
            AMDTaktPlus.Enabled = True
            AMDTaktMinus.Enabled = True
            AMDRFPlus.Enabled = True
            AMDRFMinus.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The tests run in rising order and each can overwrite the last, so the highest bound passed
    ''' wins: up to 200 gives 5, above 200 gives 4, above 250 gives 3, above 333 gives 2 and above
    ''' 500 gives 1. IntAMDRF must already hold the new reference clock.
    ''' </summary>
    Private Sub AMDAnpassen()
        If IntAMDRF <= 200 Then
            IntAMDLDT = 5
        End If
        If IntAMDRF > 200 Then
            IntAMDLDT = 4
        End If
        If IntAMDRF > 250 Then
            IntAMDLDT = 3
        End If
        If IntAMDRF > 333 Then
            IntAMDLDT = 2
        End If
        If IntAMDRF > 500 Then
            IntAMDLDT = 1      'Berechnung LDT Multi
        End If
        ' Example: a reference of 220 gives an LDT multiplier of 4 and an HTT value of 880, and a
        ' reference of 200 gives 5 and 1000.
        IntAMDHTT = IntAMDLDT * IntAMDRF
    End Sub

    ''' <summary>
    ''' Converts the five fields to text implicitly. A value that differs from the box's current
    ''' text raises that box's TextChanged handler, so a new four-character core clock can start
    ''' VonTakt again.
    ''' </summary>
    Private Sub PrintData()    'Druck Werte
        txtAMDTakt.Text = IntAMDTakt
        txtAMDMulti.Text = IntAMDMulti
        txtAMDReferenz.Text = IntAMDRF
        txtAMDHTT.Text = IntAMDHTT
        txtAMDLDTMulti.Text = IntAMDLDT
    End Sub

    ''' <summary>
    ''' Reference clock = core clock / multiplier, for example 2600 / 13 = 200. It does nothing
    ''' until both boxes hold numbers and the multiplier is not zero.
    ''' </summary>
    Private Sub VonTakt()       'AMD Takt Button
        If Not IsNumeric(txtAMDTakt.Text) OrElse Not IsNumeric(txtAMDMulti.Text) OrElse CDec(txtAMDMulti.Text) = 0 Then Exit Sub
        IntAMDTakt = txtAMDTakt.Text
        IntAMDMulti = txtAMDMulti.Text
        IntAMDRF = IntAMDTakt / IntAMDMulti
        ' Keep this order: both adjust steps read the new IntAMDRF, and PrintData shows their
        ' results.
        AMDAnpassen()
        AMDTeilerAnpassen()
        PrintData()
    End Sub

    ''' <summary>
    ''' Reads the reference clock box too, and does nothing until both boxes hold numbers. Core
    ''' clock = reference * multiplier, for example 200 * 13 = 2600.
    ''' </summary>
    Private Sub VonMulti()      'AMD Multi Button
        If Not IsNumeric(txtAMDReferenz.Text) OrElse Not IsNumeric(txtAMDMulti.Text) Then Exit Sub
        IntAMDRF = txtAMDReferenz.Text
        IntAMDMulti = txtAMDMulti.Text
        IntAMDTakt = IntAMDRF * IntAMDMulti
        AMDAnpassen()
        AMDTeilerAnpassen()
        PrintData()
    End Sub

    ''' <summary>
    ''' Computes exactly what VonMulti computes, from the reference and multiplier boxes. Only the
    ''' button that leads here differs.
    ''' </summary>
    Private Sub VonRF()         'AMD RF Button
        If Not IsNumeric(txtAMDReferenz.Text) OrElse Not IsNumeric(txtAMDMulti.Text) Then Exit Sub
        IntAMDRF = txtAMDReferenz.Text
        IntAMDMulti = txtAMDMulti.Text
        IntAMDTakt = IntAMDRF * IntAMDMulti
        AMDAnpassen()
        AMDTeilerAnpassen()
        PrintData()
    End Sub

    ''' <summary>
    ''' Fills ratio-label and value tables for each memory setting, then picks the entry that brings
    ''' the memory clock into a band around the selected speed, and writes it to RAM and Teiler.
    ''' </summary>
    Private Sub AMDTeilerAnpassen()
        ' Index i of each label array names the factor used at index i of the matching value
        ' array, from 1:2.66 at index 1 down to 1:1 at index 5.
        AMDTeiler677Bruch(1) = "1:2.66"
        AMDTeiler677Bruch(2) = "1:2"
        AMDTeiler677Bruch(3) = "1:1.66"
        AMDTeiler677Bruch(4) = "1:1.33"
        AMDTeiler677Bruch(5) = "1:1"

        AMDTeiler800Bruch(1) = "1:2.66"
        AMDTeiler800Bruch(2) = "1:2"
        AMDTeiler800Bruch(3) = "1:1.66"
        AMDTeiler800Bruch(4) = "1:1.33"
        AMDTeiler800Bruch(5) = "1:1"

        AMDTeiler533Bruch(1) = "1:2.66"
        AMDTeiler533Bruch(2) = "1:2"
        AMDTeiler533Bruch(3) = "1:1.66"
        AMDTeiler533Bruch(4) = "1:1.33"
        AMDTeiler533Bruch(5) = "1:1"

        AMDTeiler1066Bruch(1) = "1:2.66"
        AMDTeiler1066Bruch(2) = "1:2"
        AMDTeiler1066Bruch(3) = "1:1.66"
        AMDTeiler1066Bruch(4) = "1:1.33"
        AMDTeiler1066Bruch(5) = "1:1"

        ' Values fall from index 1 to the reference itself at index 5. CInt rounds to the nearest
        ' integer, with halves going to the even number. With a reference of 200, every table
        ' holds 532, 400, 332, 266, 200.
        AMDTeiler677(1) = CInt(IntAMDRF * 2.66)
        AMDTeiler677(2) = IntAMDRF * 2
        AMDTeiler677(3) = CInt(IntAMDRF * 1.66)
        AMDTeiler677(4) = CInt(IntAMDRF * 1.33)
        AMDTeiler677(5) = IntAMDRF * 1

        AMDTeiler533(1) = CInt(IntAMDRF * 2.66)
        AMDTeiler533(2) = IntAMDRF * 2
        AMDTeiler533(3) = CInt(IntAMDRF * 1.66)
        AMDTeiler533(4) = CInt(IntAMDRF * 1.33)
        AMDTeiler533(5) = IntAMDRF * 1

        AMDTeiler800(1) = CInt(IntAMDRF * 2.66)
        AMDTeiler800(2) = IntAMDRF * 2
        AMDTeiler800(3) = CInt(IntAMDRF * 1.66)
        AMDTeiler800(4) = CInt(IntAMDRF * 1.33)
        AMDTeiler800(5) = IntAMDRF * 1

        AMDTeiler1066(1) = CInt(IntAMDRF * 2.66)
        AMDTeiler1066(2) = IntAMDRF * 2
        AMDTeiler1066(3) = CInt(IntAMDRF * 1.66)
        AMDTeiler1066(4) = CInt(IntAMDRF * 1.33)
        AMDTeiler1066(5) = IntAMDRF * 1

        ' Each of the three passes starts again from the reference at 1:1, so a pass does not
        ' build on the result of the previous one.
        For Z As Integer = 0 To 2
            Ramtakt = IntAMDRF
            Teiler.Text = "1:1"

            If RamTaktSet.SelectedItem = "DDR2-677" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                ' The loop walks down while the value is above the upper bound. Once it is above,
                ' every later entry is also at least the reference, so it runs to index 5.
                ' Example: reference 400 gives 1064, 800, 664, 532 and ends at 400 with 1:1.
                For i = 1 To 5
                    If Ramtakt > 348 Then
                        Ramtakt = AMDTeiler677(i)
                        Teiler.Text = AMDTeiler677Bruch(i)
                    End If
                Next
                ' Walks up from 1:1 while the value is below the lower bound. Example with
                ' DDR2-677 and a reference of 220: 220, then 293 (1:1.33), then 365 (1:1.66). 365
                ' is not below 318, so it stops there.
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 318 Then
                        Ramtakt = AMDTeiler677(u)
                        Teiler.Text = AMDTeiler677Bruch(u)
                    End If
                Next
            End If

            If RamTaktSet.SelectedItem = "DDR2-800" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                For i = 1 To 5
                    If Ramtakt > 415 Then
                        Ramtakt = AMDTeiler800(i)
                        Teiler.Text = AMDTeiler800Bruch(i)
                    End If
                Next
                ' Example with a reference of 200: 200, 266, 332, 400. At 400 the value is no
                ' longer below 385, so the result is 400 with 1:2.
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 385 Then
                        Ramtakt = AMDTeiler800(u)
                        Teiler.Text = AMDTeiler800Bruch(u)
                    End If
                Next
            End If

            If RamTaktSet.SelectedItem = "DDR2-1066" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                For i = 1 To 5
                    If Ramtakt > 548 Then
                        Ramtakt = AMDTeiler1066(i)
                        Teiler.Text = AMDTeiler1066Bruch(i)
                    End If
                Next
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 518 Then
                        Ramtakt = AMDTeiler1066(u)
                        Teiler.Text = AMDTeiler1066Bruch(u)
                    End If
                Next
            End If


            If RamTaktSet.SelectedItem = "DDR2-533" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                For i = 1 To 5
                    If Ramtakt > 281 Then
                        Ramtakt = AMDTeiler533(i)
                        Teiler.Text = AMDTeiler533Bruch(i)
                    End If
                Next
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 251 Then
                        Ramtakt = AMDTeiler533(u)
                        Teiler.Text = AMDTeiler533Bruch(u)
                    End If
                Next
            End If

            ' The DDR3 settings read the 533 tables, which hold the same numbers as the others.
            ' Only their bounds differ.
            If RamTaktSet.SelectedItem = "DDR3-1066" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                For i = 1 To 5
                    If Ramtakt > 548 Then
                        Ramtakt = AMDTeiler533(i)
                        Teiler.Text = AMDTeiler533Bruch(i)
                    End If
                Next
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 518 Then
                        Ramtakt = AMDTeiler533(u)
                        Teiler.Text = AMDTeiler533Bruch(u)
                    End If
                Next
            End If

            If RamTaktSet.SelectedItem = "DDR3-1333" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                For i = 1 To 5
                    If Ramtakt > 681 Then
                        Ramtakt = AMDTeiler533(i)
                        Teiler.Text = AMDTeiler533Bruch(i)
                    End If
                Next
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 651 Then
                        Ramtakt = AMDTeiler533(u)
                        Teiler.Text = AMDTeiler533Bruch(u)
                    End If
                Next
            End If

            If RamTaktSet.SelectedItem = "DDR3-1600" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                For i = 1 To 5
                    If Ramtakt > 815 Then
                        Ramtakt = AMDTeiler533(i)
                        Teiler.Text = AMDTeiler533Bruch(i)
                    End If
                Next
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 785 Then
                        Ramtakt = AMDTeiler533(u)
                        Teiler.Text = AMDTeiler533Bruch(u)
                    End If
                Next
            End If

            If RamTaktSet.SelectedItem = "DDR3-1800" Then
                Ramtakt = IntAMDRF
                Teiler.Text = "1:1"
                Zwischen = IntAMDRF

                For i = 1 To 5
                    If Ramtakt > 915 Then
                        Ramtakt = AMDTeiler533(i)
                        Teiler.Text = AMDTeiler533Bruch(i)
                    End If
                Next
                For u = 5 To 1 Step -1 'For AMDRF Up
                    If Ramtakt < 885 Then
                        Ramtakt = AMDTeiler533(u)
                        Teiler.Text = AMDTeiler533Bruch(u)
                    End If
                Next
            End If

            ' Shows the result of this pass. The step after the loop reads RAM.Text, so this write
            ' has to come before it.
            RAM.Text = Ramtakt

            ' The click fires only when StopLoop is 0 on entry here, and the counter is set back
            ' to 0 straight after. While the click runs, StopLoop holds 1, so any pass reached
            ' during that click counts past 1 and does not click again.
            StopLoop = StopLoop + 1
            If StopLoop < 2 Then
                RTakt.PerformClick()
                StopLoop = 0
            End If

        Next

        ' Corrects a 1:1.33 result whose value went above a second bound back to the plain
        ' reference at 1:1. Index 5 of the 1066 table equals IntAMDRF. Example with DDR2-533 and a
        ' reference of 240: the loops give 319 at 1:1.33, 319 is above 310, so the result becomes
        ' 240 at 1:1.
        If RamTaktSet.SelectedItem = "DDR2-533" Then
            ' RAM.Text is converted to a number for this comparison, so it must hold a numeric
            ' value, which the loop above wrote.
            If RAM.Text > 310 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If

        If RamTaktSet.SelectedItem = "DDR2-677" Then
            If RAM.Text > 370 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If

        If RamTaktSet.SelectedItem = "DDR2-800" Then
            If RAM.Text > 450 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If


        If RamTaktSet.SelectedItem = "DDR2-1066" Then
            If RAM.Text > 560 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If

        If RamTaktSet.SelectedItem = "DDR3-1066" Then
            If RAM.Text > 560 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If

        If RamTaktSet.SelectedItem = "DDR3-1333" Then
            If RAM.Text > 720 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If

        If RamTaktSet.SelectedItem = "DDR3-1600" Then
            If RAM.Text > 860 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If


        If RamTaktSet.SelectedItem = "DDR3-1800" Then
            If RAM.Text > 960 AndAlso Teiler.Text = "1:1.33" Then
                Ramtakt = AMDTeiler1066(5)
                Teiler.Text = AMDTeiler1066Bruch(5)
            End If
        End If


        ' Only Ramtakt is rewritten after the loop, so this write shows any correction made just
        ' above.
        RAM.Text = Ramtakt
    End Sub

    Private Sub cmdAMDTakt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAMDTakt.Click
        VonTakt()
    End Sub

    Private Sub cmdAMDMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAMDMulti.Click
        VonMulti()
    End Sub

    Private Sub cmdAMDReferenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAMDReferenz.Click
        VonRF()
    End Sub

    ''' <summary>
    ''' A length of 1 sets Sperre back to 0, so typing a new value clears the lock. A length of
    ''' exactly 4, such as 2600, clicks cmdAMDTakt. Shorter or longer text starts nothing.
    ''' </summary>
    Private Sub txtAMDTakt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAMDTakt.TextChanged
        IntAMDLaengeTaktText = Len(txtAMDTakt.Text)
        If IntAMDLaengeTaktText = 1 Then
            Sperre = 0
        End If
        If IntAMDLaengeTaktText = 4 Then
            If Sperre = 0 Then
                cmdAMDTakt.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicks cmdAMDMulti at a length of 1 or 2, so each keystroke of a one- or two-digit
    ''' multiplier recalculates from the reference box. This handler never changes Sperre itself.
    ''' </summary>
    Private Sub txtAMDMulti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAMDMulti.TextChanged
        If Sperre = 0 Then
            IntAMDLaengeMultiText = Len(txtAMDMulti.Text)
            If IntAMDLaengeMultiText = 1 Then
                cmdAMDMulti.PerformClick()
            End If
            If IntAMDLaengeMultiText = 2 Then
                cmdAMDMulti.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the core clock box: a length of 1 sets Sperre back to 0, and a length of
    ''' exactly 3, such as 200, clicks cmdAMDReferenz.
    ''' </summary>
    Private Sub txtAMDReferenz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAMDReferenz.TextChanged
        IntAMDLaengeRFText = Len(txtAMDReferenz.Text)
        If IntAMDLaengeRFText = 1 Then
            Sperre = 0
        End If
        If IntAMDLaengeRFText = 3 Then
            If Sperre = 0 Then
                cmdAMDReferenz.PerformClick()
            End If
        End If
    End Sub

End Class
