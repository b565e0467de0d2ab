' Handles the Intel side of a clock calculator form. It turns a multiplier and FSB into a CPU
' clock, then picks an FSB:RAM ratio that brings the memory clock close to the selected module's
' base clock. Load fills the ratio label arrays and sets the shared flags. Text-change handlers on
' Multi, Takt and FSB click the recalculation buttons once the typed text reaches a set length,
' gated by the shared Sperre flag. RAMTeilerAnpassen builds its candidate clocks from whatever FSB
' value was last stored in FSBL, and each numeric write to RAM.Text refreshes RamEffekt through
' RAM_TextChanged.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form opens. Clicking optIntel and the English menu item raises their
    ''' Click handlers, and these run before the flags and ratio tables below are set.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sichtbarkeit wichtiger Textfelder
        optIntel.PerformClick()
        EnglishToolStripMenuItem.PerformClick()
        ' Shows a bilingual German/English startup notice that asks for bug reports. MsgBox
        ' blocks, so the assignments below run only after the user dismisses it.
        MsgBox("CPUCalc ist derzeit in der Entwicklung und benötigt DEINE Hilfe! Sollten DIR irgendwelche Bugs oder Verbesserungsvorschläge einfallen, bitte ich dich diese unter kontakt@taktrechner.example zu mailen oder einfach auf www.taktrechner.example zu gehen!" & vbCr & vbCr & "CPUCalc is under construction and needs YOUR help! If you find any bugs or if you have any ideas or advices, please be so kind mailing them to kontakt@taktrechner.example or just visit the official CPUCalc homepage: www.taktrechner.example")
        TeilerBug = 1
        EE = 0
        StopLoop = 0
        ' Sperre starts at 1, so the Takt and FSB TextChanged handlers do not fire an automatic
        ' recalculation until that field's text has been at a single character, which resets it to
        ' 0.
        Sperre = 1
        ' Ratio labels (FSB:RAM) for indices 1 to 8, in the same order as the multiplier arrays
        ' built in RAMTeilerAnpassen: index 1 doubles the FSB and index 8 is 1:1. Index 0 is not
        ' used, and the four tables hold identical labels.
        Teiler677Bruch(1) = "1:2"
        Teiler677Bruch(2) = "3:5"
        Teiler677Bruch(3) = "5:8"
        Teiler677Bruch(4) = "2:3"
        Teiler677Bruch(5) = "3:4"
        Teiler677Bruch(6) = "4:5"
        Teiler677Bruch(7) = "5:6"
        Teiler677Bruch(8) = "1:1"

        Teiler800Bruch(1) = "1:2"
        Teiler800Bruch(2) = "3:5"
        Teiler800Bruch(3) = "5:8"
        Teiler800Bruch(4) = "2:3"
        Teiler800Bruch(5) = "3:4"
        Teiler800Bruch(6) = "4:5"
        Teiler800Bruch(7) = "5:6"
        Teiler800Bruch(8) = "1:1"

        Teiler1066Bruch(1) = "1:2"
        Teiler1066Bruch(2) = "3:5"
        Teiler1066Bruch(3) = "5:8"
        Teiler1066Bruch(4) = "2:3"
        Teiler1066Bruch(5) = "3:4"
        Teiler1066Bruch(6) = "4:5"
        Teiler1066Bruch(7) = "5:6"
        Teiler1066Bruch(8) = "1:1"

        Teiler533Bruch(1) = "1:2"
        Teiler533Bruch(2) = "3:5"
        Teiler533Bruch(3) = "5:8"
        Teiler533Bruch(4) = "2:3"
        Teiler533Bruch(5) = "3:4"
        Teiler533Bruch(6) = "4:5"
        Teiler533Bruch(7) = "5:6"
        Teiler533Bruch(8) = "1:1"

    End Sub

    ''' <summary>
    ''' Maps the selected module type to its base memory clock, which is half the rated figure
    ''' (DDR2-800 gives 400). RAM_TextChanged then doubles it back into RamEffekt. An item not
    ''' listed leaves RAM.Text unchanged.
    ''' </summary>
    Private Sub RamTaktSet_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RamTaktSet.SelectedIndexChanged
        If RamTaktSet.SelectedItem = "DDR2-533" Then
            RAM.Text = 266
        End If
        If RamTaktSet.SelectedItem = "DDR2-677" Then
            RAM.Text = 333
        End If
        If RamTaktSet.SelectedItem = "DDR2-800" Then
            RAM.Text = 400
        End If
        If RamTaktSet.SelectedItem = "DDR2-1066" Then
            RAM.Text = 533
        End If
        If RamTaktSet.SelectedItem = "DDR3-1066" Then
            RAM.Text = 533
        End If
        If RamTaktSet.SelectedItem = "DDR3-1333" Then
            RAM.Text = 666
        End If
        If RamTaktSet.SelectedItem = "DDR3-1600" Then
            RAM.Text = 800
        End If
        If RamTaktSet.SelectedItem = "DDR3-1800" Then
            RAM.Text = 900
        End If
        ' After the new base clock is set, recompute the divider for whichever platform option is
        ' checked. This only happens once that platform's clock field holds more than one
        ' character, so an empty or just-started entry is left alone.
        IntAMDLaengeTaktText = Len(txtAMDTakt.Text)
        If IntAMDLaengeTaktText > 1 Then
            If optAMD.Checked = True Then
                AMDTeilerAnpassen()
            End If
        End If
        LaengeTaktText = Len(Takt.Text)
        If LaengeTaktText > 1 Then
            If optIntel.Checked = True Then
                RAMTeilerAnpassen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Computes the CPU clock as multiplier × FSB (9.5 × 333 = 3163.5) and stores FSBL for
    ''' RAMTeilerAnpassen. Non-numeric input in either box returns without changing anything. CDec
    ''' keeps the multiplier's fraction, while CInt rounds the FSB to a whole number.
    ''' </summary>
    Private Sub RMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMulti.Click
        If Not IsNumeric(Multi.Text) OrElse Not IsNumeric(FSB.Text) Then Exit Sub
        MultiL = CDec(Multi.Text)
        FSBL = CInt(FSB.Text)

        TaktL = MultiL * FSBL

        ' Writing Takt also raises Takt_TextChanged. That handler can click RTakt by itself when
        ' the result has four characters, for example 10 × 300 = 3000, provided Sperre is 0.
        Takt.Text = TaktL

        RTakt.PerformClick()

    End Sub

    ''' <summary>
    ''' Clicks RTakt when the clock text reaches four characters, such as "3000". This only happens
    ''' once Sperre has been cleared, which requires the field to have held a single character since
    ''' load.
    ''' </summary>
    Private Sub Takt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Takt.TextChanged
        LaengeTaktText = Len(Takt.Text)
        If LaengeTaktText = 1 Then
            Sperre = 0
        End If

        If LaengeTaktText = 4 Then
            If Sperre = 0 Then
                RTakt.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same scheme for the FSB: one character clears Sperre, and three characters (such as "333")
    ''' click RFSB.
    ''' </summary>
    Private Sub FSB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSB.TextChanged
        LaengeFSBText = Len(FSB.Text)

        If LaengeFSBText = 1 Then
            Sperre = 0
        End If

        If LaengeFSBText = 3 Then
            If Sperre = 0 Then
                RFSB.PerformClick()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The effective DDR rate is twice the base clock, so 400 shows as 800. An empty or partial
    ''' entry is skipped, so CDbl is never handed a non-number.
    ''' </summary>
    Private Sub RAM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RAM.TextChanged
        If IsNumeric(RAM.Text) Then
            RamEffekt.Text = CDbl(RAM.Text) * 2
        End If
    End Sub

    ''' <summary>
    ''' Recalculates on a one- or two-character multiplier such as "9" or "12". Longer values such
    ''' as "9.5" do not trigger here. RMulti's own numeric check covers the case where FSB is still
    ''' empty.
    ''' </summary>
    Private Sub Multi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Multi.TextChanged
        MultiLaenge = Len(Multi.Text)
        If MultiLaenge = 1 Then
            RMulti.PerformClick()
        End If
        If MultiLaenge = 2 Then
            RMulti.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Picks the ratio that puts the memory clock within about ±15 of the selected module's base
    ''' clock (DDR2-800: 385 to 415 around 400). It writes the clock to RAM and the ratio label to
    ''' Teiler. First it builds eight candidate clocks per table from FSBL, falling from 2× at index
    ''' 1 to 1× at index 8.
    ''' </summary>
    Private Sub RAMTeilerAnpassen()

        ' Each entry is FSBL times the ratio in the matching label, so (FSBL / 6) * 10 is 5/3,
        ' which is the 3:5 label. With FSBL = 200, indices 1 to 8 give 400, 333.3, 320, 300,
        ' 266.7, 250, 240 and 200. The / operator makes these values Double even though FSBL is
        ' whole.
        Teiler677(1) = FSBL * 2
        Teiler677(2) = ((FSBL / 6) * 10)
        Teiler677(3) = ((FSBL / 10) * 16)
        Teiler677(4) = ((FSBL / 2) * 3)
        Teiler677(5) = ((FSBL / 3) * 4)
        Teiler677(6) = ((FSBL / 4) * 5)
        Teiler677(7) = ((FSBL / 5) * 6)
        Teiler677(8) = FSBL

        Teiler800(1) = FSBL * 2
        Teiler800(2) = ((FSBL / 6) * 10)
        Teiler800(3) = ((FSBL / 10) * 16)
        Teiler800(4) = ((FSBL / 2) * 3)
        Teiler800(5) = ((FSBL / 3) * 4)
        Teiler800(6) = ((FSBL / 4) * 5)
        Teiler800(7) = ((FSBL / 5) * 6)
        Teiler800(8) = FSBL

        Teiler1066(1) = FSBL * 2
        Teiler1066(2) = ((FSBL / 6) * 10)
        Teiler1066(3) = ((FSBL / 10) * 16)
        Teiler1066(4) = ((FSBL / 2) * 3)
        Teiler1066(5) = ((FSBL / 3) * 4)
        Teiler1066(6) = ((FSBL / 4) * 5)
        Teiler1066(7) = ((FSBL / 5) * 6)
        Teiler1066(8) = FSBL

        Teiler533(1) = FSBL * 2
        Teiler533(2) = ((FSBL / 6) * 10)
        Teiler533(3) = ((FSBL / 10) * 16)
        Teiler533(4) = ((FSBL / 2) * 3)
        Teiler533(5) = ((FSBL / 3) * 4)
        Teiler533(6) = ((FSBL / 4) * 5)
        Teiler533(7) = ((FSBL / 5) * 6)
        Teiler533(8) = FSBL


        ' Nothing is chosen while RAM is empty, so a module type has to be selected first.
        If Not RAM.Text = "" Then
            'Ramergänzung
            Dim Durchlauf As Integer


            ' Each pass restarts from FSBL at 1:1 and writes its result to RAM, which also updates
            ' RamEffekt.
            For Durchlauf = 0 To 2
                Ramtakt = FSBL
                Teiler.Text = "1:1"
                'Rambereich
                If RamTaktSet.SelectedItem = "DDR2-677" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    ' Downward walk: while the current clock is above the upper bound, it is
                    ' replaced by the next table entry, moving from 2× toward 1×. Once a value is
                    ' at or below the bound, it stays. Example for DDR2-533 with FSBL = 333: 333 >
                    ' 281, so index 1 gives 666, then 555, 532.8 and so on down to index 8, which
                    ' gives 333 labelled 1:1.
                    For i = 1 To 8
                        If Ramtakt > 348 Then
                            Ramtakt = Teiler677(i)
                            Teiler.Text = Teiler677Bruch(i)
                        End If
                    Next
                    ' Upward walk: while the clock is below the lower bound, entries are taken
                    ' from 1× toward 2×. Example for DDR2-800 with FSBL = 200: 200, 240, 250,
                    ' 266.7, 300, 320, 333.3, then 400 at index 1, labelled 1:2. With FSBL = 333,
                    ' the walk stops at index 7 with 399.6, labelled 5:6.
                    For i = 8 To 1 Step -1
                        If Ramtakt < 318 Then
                            Ramtakt = Teiler677(i)
                            Teiler.Text = Teiler677Bruch(i)

                        End If
                    Next
                End If
                If RamTaktSet.SelectedItem = "DDR2-800" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    For i = 1 To 8
                        If Ramtakt > 415 Then
                            Ramtakt = Teiler800(i)
                            Teiler.Text = Teiler800Bruch(i)
                        End If
                    Next
                    For i = 8 To 1 Step -1
                        If Ramtakt < 385 Then
                            Ramtakt = Teiler800(i)
                            Teiler.Text = Teiler800Bruch(i)

                        End If
                    Next
                End If
                If RamTaktSet.SelectedItem = "DDR2-1066" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    For i = 1 To 8
                        If Ramtakt > 548 Then
                            Ramtakt = Teiler1066(i)
                            Teiler.Text = Teiler1066Bruch(i)
                        End If
                    Next
                    For i = 8 To 1 Step -1
                        If Ramtakt < 518 Then
                            Ramtakt = Teiler1066(i)
                            Teiler.Text = Teiler1066Bruch(i)

                        End If
                    Next
                End If
                If RamTaktSet.SelectedItem = "DDR2-533" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    For i = 1 To 8
                        If Ramtakt > 281 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)
                        End If
                    Next
                    For i = 8 To 1 Step -1
                        If Ramtakt < 251 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)

                        End If
                    Next
                End If
                ' The DDR3 types walk Teiler533 and its labels, using windows around 533, 666, 800
                ' and 900. Teiler533 holds the same ratios as the other tables.
                If RamTaktSet.SelectedItem = "DDR3-1066" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    For i = 1 To 8
                        If Ramtakt > 548 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)
                        End If
                    Next
                    For i = 8 To 1 Step -1
                        If Ramtakt < 518 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)

                        End If
                    Next
                End If
                If RamTaktSet.SelectedItem = "DDR3-1333" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    For i = 1 To 8
                        If Ramtakt > 681 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)
                        End If
                    Next
                    For i = 8 To 1 Step -1
                        If Ramtakt < 651 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)

                        End If
                    Next
                End If
                If RamTaktSet.SelectedItem = "DDR3-1600" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    For i = 1 To 8
                        If Ramtakt > 815 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)
                        End If
                    Next
                    For i = 8 To 1 Step -1
                        If Ramtakt < 785 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)

                        End If
                    Next
                End If
                If RamTaktSet.SelectedItem = "DDR3-1800" Then
                    Ramtakt = FSBL
                    Teiler.Text = "1:1"
                    Zwischen = FSBL
                    For i = 1 To 8
                        If Ramtakt > 915 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)
                        End If
                    Next
                    For i = 8 To 1 Step -1
                        If Ramtakt < 885 Then
                            Ramtakt = Teiler533(i)
                            Teiler.Text = Teiler533Bruch(i)

                        End If
                    Next
                End If

                ' RAM.Text receives the Double converted to text, so a fraction such as 399.6 is
                ' shown as computed.
                RAM.Text = Ramtakt
            Next

            'Schleife zu Ende

            'Zusatz für Verursacherabfangfunktion
            If RamTaktSet.SelectedItem = "DDR2-533" Then
                ' After the walks, a 5:6 result that is still above a per-type cap (310 for
                ' DDR2-533 up to 960 for DDR3-1800) is replaced by Teiler1066(8) with the 1:1
                ' label. Teiler1066(8) equals FSBL, like every index-8 entry. Example for
                ' DDR2-1066 with FSBL = 475: the upward walk stops at 570 with 5:6, and since 570
                ' > 560, RAM becomes 475 and Teiler becomes 1:1.
                If CDbl(RAM.Text) > 310 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

            If RamTaktSet.SelectedItem = "DDR2-677" Then
                If CDbl(RAM.Text) > 370 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

            If RamTaktSet.SelectedItem = "DDR2-800" Then
                If CDbl(RAM.Text) > 450 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

            If RamTaktSet.SelectedItem = "DDR2-1066" Then
                If CDbl(RAM.Text) > 560 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

            If RamTaktSet.SelectedItem = "DDR3-1066" Then
                If CDbl(RAM.Text) > 560 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

            If RamTaktSet.SelectedItem = "DDR3-1333" Then
                If CDbl(RAM.Text) > 720 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

            If RamTaktSet.SelectedItem = "DDR3-1600" Then
                If CDbl(RAM.Text) > 860 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

            If RamTaktSet.SelectedItem = "DDR3-1800" Then
                If CDbl(RAM.Text) > 960 Then
                    If Teiler.Text = "5:6" Then
                        RAM.Text = Teiler1066(8)
                        Teiler.Text = Teiler1066Bruch(8)
                    End If
                End If
            End If

        End If


    End Sub

End Class
