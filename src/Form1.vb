' Maps a chosen processor model to fixed clock and spec values in the form's text boxes, and keeps
' clock, bus speed and multiplier consistent with each other. Selecting a model fills the
' multiplier, bus, quad bus and clock fields plus descriptive spec fields, records the clock in
' Standardtakt, shows the multiplier controls only for models flagged through EE, and can then
' trigger RTakt. RTakt_Click works forward from the clock, dividing it by the multiplier to get
' the bus. RFSB_Click works the other way, multiplying bus by multiplier to get the clock, and
' then hands off to RTakt_Click. Both write FSBQ as four times the bus and call RAMTeilerAnpassen
' once the clock fields change.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change of ProzessorName. Each block compares SelectedItem with a
    ''' different literal, so at most one block runs per call. A selection that matches none leaves
    ''' every field, EE included, at its previous value, and the steps after the blocks still run on
    ''' those old values. The presets keep Takt close to Multi times FSB, rounded to the model
    ''' figure: 8 × 200 = 1600 for E2140, and 9 × 333 = 2997 shown as 3000 for E6850.
    ''' </summary>
    Private Sub ProzessorName_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProzessorName.SelectedIndexChanged


        ' EE picks whether the multiplier controls are shown after the blocks. Sperre is set to 1
        ' only while the four clock fields are written.
        If ProzessorName.SelectedItem = "E2140" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "200"
            ' With a 200 bus the preset FSBQ is exactly four times FSB, 200 × 4 = 800, the same
            ' product RTakt_Click and RFSB_Click compute.
            FSBQ.Text = "800"
            Takt.Text = "1600"
            ' Sperre is back at 0 before the descriptive fields are written. None of those fields
            ' feed the clock arithmetic in this file.
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            ' txtTSpec, txtTDP and txtVID hold display text only, so values such as "61.4/73.3" or
            ' "95W/105W" with two figures are never parsed here.
            txtTSpec.Text = "73.2"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "1 MB"
        End If

        If ProzessorName.SelectedItem = "E2160" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "1800"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "73.2"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "1 MB"
        End If

        If ProzessorName.SelectedItem = "E2180" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "10"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "2000"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "73.2"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "1 MB"
        End If

        If ProzessorName.SelectedItem = "E2200" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "11"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "2200"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "73.3"
            txtVID.Text = "1.162V-1.312V"
            txtCache.Text = "1 MB"
        End If

        If ProzessorName.SelectedItem = "E2220" Then 'Info von www.google.ch
            EE = 0
            Sperre = 1
            Multi.Text = "12"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "2400"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "73.3"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "1 MB"
        End If

        If ProzessorName.SelectedItem = "E4300" Then 'Alle Infos von www.google.ch
            EE = 0
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "1800"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "61.4"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "2 MB"
        End If

        If ProzessorName.SelectedItem = "E4400" Then 'Alle Infos von www.google.ch
            EE = 0
            Sperre = 1
            Multi.Text = "10"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "2000"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "61.4/73.3"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "2 MB"
        End If

        If ProzessorName.SelectedItem = "E4500" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "11"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "2200"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "73.3"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "2 MB"
        End If

        If ProzessorName.SelectedItem = "E4600" Then 'Info von www.google.ch
            EE = 0
            Sperre = 1
            Multi.Text = "12"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "2400"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "73.3"
            txtVID.Text = "1.162V-1.312V"
            txtCache.Text = "2 MB"
        End If

        If ProzessorName.SelectedItem = "E4700" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "13"
            FSB.Text = "200"
            FSBQ.Text = "800"
            Takt.Text = "2600"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "73.3"
            txtVID.Text = "1.162V-1.312V"
            txtCache.Text = "2 MB"
        End If

        If ProzessorName.SelectedItem = "E6300" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            ' Multiplier 7 times bus 266 is 1862, while the preset clock is 1860, so Takt is the
            ' model figure and not the exact product.
            Multi.Text = "7"
            FSB.Text = "266"
            ' For a 266 bus the preset FSBQ is 1066, but 266 × 4 = 1064. A recalculation through
            ' RTakt_Click or RFSB_Click replaces the preset with the computed product.
            FSBQ.Text = "1066"
            Takt.Text = "1860"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "61.4"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "2 MB"
        End If

        If ProzessorName.SelectedItem = "E6320" Then 'Alle Infos von www.google.ch
            EE = 0
            Sperre = 1
            Multi.Text = "7"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "1860"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "60.1"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        If ProzessorName.SelectedItem = "E6400" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2130"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "61.4"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "2 MB"
        End If

        If ProzessorName.SelectedItem = "E6420" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2130"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "60.1"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        If ProzessorName.SelectedItem = "E6540" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "7"
            FSB.Text = "333"
            ' For a 333 bus the preset FSBQ is 1333, while the computed 333 × 4 is 1332.
            FSBQ.Text = "1333"
            Takt.Text = "2330"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "72"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        If ProzessorName.SelectedItem = "E6550" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "7"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2330"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "72"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        If ProzessorName.SelectedItem = "E6600" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2400"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "60.1"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        If ProzessorName.SelectedItem = "E6700" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "10"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2660"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "60.1"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        If ProzessorName.SelectedItem = "E6750" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2660"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "72°C"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        ' X6800 and every QX model set EE to 1, so their selection makes RMulti and the plus and
        ' minus multiplier buttons visible.
        If ProzessorName.SelectedItem = "X6800" Then
            EE = 1
            Sperre = 1
            Multi.Text = "11"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2930"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "60.1"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If

        If ProzessorName.SelectedItem = "E6850" Then 'Alle Infos von www.google.ch
            EE = 0
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "3000"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "65W"
            txtTSpec.Text = "72"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "4 MB"
        End If


        If ProzessorName.SelectedItem = "E7200" Then 'Alle Infos von www.google.ch, TSpec von Datenblatt
            EE = 0
            Sperre = 1
            ' Fractional multipliers are written as numbers, so the text takes the current culture's
            ' decimal mark, which the numeric conversions in RTakt_Click and RFSB_Click read.
            Multi.Text = 9.5
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2530"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "65W"
            txtTSpec.Text = "74.1"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "3 MB"
        End If

        If ProzessorName.SelectedItem = "E8190" Then 'Alle Infos von www.google.ch, TSpec von Datenblatt
            EE = 0
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2660"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "65W"
            txtTSpec.Text = "74.1"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "6 MB"
        End If

        If ProzessorName.SelectedItem = "E8200" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2660"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "65W"
            txtTSpec.Text = "74.1"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "6 MB"
        End If

        If ProzessorName.SelectedItem = "E8300" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            ' 8.5 × 333 = 2830.5, stored as the clock 2830.
            Multi.Text = 8.5
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2830"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "65W"
            txtTSpec.Text = "74.1"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "6 MB"
        End If

        If ProzessorName.SelectedItem = "E8400" Then 'Alle Infos von www.google.ch, TSpec von Datenblatt
            EE = 0
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "3000"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "65W"
            txtTSpec.Text = "74.1"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "6 MB"
        End If

        If ProzessorName.SelectedItem = "E8500" Then 'Info von www.cpuworld.com, TSpec von Datenblatt
            EE = 0
            Sperre = 1
            Multi.Text = 9.5
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "3160"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "65W"
            txtTSpec.Text = "74.1"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "6 MB"
        End If

        If ProzessorName.SelectedItem = "Q6600" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2400"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "95W/105W"
            txtTSpec.Text = "62.2/71"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "8 MB"
        End If

        If ProzessorName.SelectedItem = "Q6700" Then 'Alle Infos von www.google.ch
            EE = 0
            Sperre = 1
            Multi.Text = "10"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2660"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "95W"
            txtTSpec.Text = "71"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "8 MB"
        End If

        If ProzessorName.SelectedItem = "Q9300" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            ' 7.5 × 333 = 2497.5, stored as the clock 2500, so the preset clock is not the exact
            ' product here either.
            Multi.Text = 7.5
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2500"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "95W"
            txtTSpec.Text = "71.4"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "6 MB"
        End If

        If ProzessorName.SelectedItem = "Q9450" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2660"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "95W"
            txtTSpec.Text = "71.4"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "12 MB"
        End If

        If ProzessorName.SelectedItem = "Q9550" Then 'Info von www.cpuworld.com
            EE = 0
            Sperre = 1
            Multi.Text = 8.5
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "2830"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "95W"
            txtTSpec.Text = "71.4"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "12 MB"
        End If

        If ProzessorName.SelectedItem = "QX6700" Then 'Info von www.google.ch
            EE = 1
            Sperre = 1
            Multi.Text = "10"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2660"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "130W"
            txtTSpec.Text = "65"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "8 MB"
        End If

        If ProzessorName.SelectedItem = "QX6800" Then 'Info von www.google.ch
            EE = 1
            Sperre = 1
            Multi.Text = "11"
            FSB.Text = "266"
            FSBQ.Text = "1066"
            Takt.Text = "2930"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "130W"
            txtTSpec.Text = "54.8/64.5"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "8 MB"
        End If

        If ProzessorName.SelectedItem = "QX6850" Then 'Alle Infos von www.google.ch
            EE = 1
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "3000"
            Sperre = 0
            txtHerstellungsprozess.Text = "65"
            txtTDP.Text = "130W"
            txtTSpec.Text = "64.5"
            txtVID.Text = "0.85V – 1.5V"
            txtCache.Text = "8 MB"
        End If

        If ProzessorName.SelectedItem = "QX9650" Then 'Info von www.cpuworld.com
            EE = 1
            Sperre = 1
            Multi.Text = "9"
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "3000"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "130W"
            txtTSpec.Text = "64.5"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "12 MB"
        End If

        If ProzessorName.SelectedItem = "QX9770" Then 'alle Infos aus Datenblatt/www.google.ch
            EE = 1
            Sperre = 1
            Multi.Text = 9.5
            FSB.Text = "333"
            FSBQ.Text = "1333"
            Takt.Text = "3200"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "136W"
            txtTSpec.Text = "55.5"
            txtVID.Text = "0.85V – 1.3625V"
            txtCache.Text = "12 MB"
        End If

        If ProzessorName.SelectedItem = "QX9775" Then 'VID/TSpec von Datenblatt
            EE = 1
            Sperre = 1
            Multi.Text = "8"
            FSB.Text = "400"
            ' With a 400 bus the preset FSBQ equals the exact 400 × 4 = 1600.
            FSBQ.Text = "1600"
            Takt.Text = "3200"
            Sperre = 0
            txtHerstellungsprozess.Text = "45"
            txtTDP.Text = "150W"
            txtTSpec.Text = "63"
            txtVID.Text = "1.212V"
            txtCache.Text = "12 MB"
        End If

        ' Standardtakt captures the clock as this selection left it, before any recalculation
        ' below. When no model matched, it takes whatever Takt already held.
        Standardtakt = Takt.Text
        ' Only EE = 1 shows RMulti and the two multiplier buttons, and every other value hides
        ' them. Switching from a QX model to an E model therefore hides them again.
        If EE = 1 Then
            RMulti.Visible = True
            IntelMultiPlus.Visible = True
            IntelMultiMinus.Visible = True
        Else
            RMulti.Visible = False
            IntelMultiPlus.Visible = False
            IntelMultiMinus.Visible = False
        End If

        ' LaengeRAMText takes the length of RAM's text at the moment of selection.
        LaengeRAMText = Len(RAM.Text)
        ' RTakt is clicked only when LaengeTaktText exceeds 1. PerformClick raises RTakt_Click,
        ' which recomputes FSB from the new Takt and Multi: E2140 gives 1600 / 8 = 200 and FSBQ
        ' 800. For E6850, 3000 / 9 no longer gives the preset 333.
        If LaengeTaktText > 1 Then
            RTakt.PerformClick()
        End If
        ' AMDAusgewaehlt is cleared on every call, whether or not a model matched.
        AMDAusgewaehlt = 0

    End Sub
    ''' <summary>
    ''' Recomputes bus speed from clock and multiplier, then derives FSBQ and adjusts the RAM
    ''' divider. It is also the last step of RFSB_Click and of the model selection. It does nothing
    ''' until Takt and Multi hold numbers and Multi is not zero.
    ''' </summary>
    Public Sub RTakt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTakt.Click
        ' IsNumeric checks both fields before CDec and the division run. The zero check prevents a
        ' division by zero, so a Multi of 0 leaves FSB, FSBQ and the RAM divider untouched.
        If Not IsNumeric(Takt.Text) OrElse Not IsNumeric(Multi.Text) OrElse CDec(Multi.Text) = 0 Then Exit Sub

        ' TaktL, MultiL and FSBL are not local to this method, and RFSB_Click writes them too. The
        ' text is converted implicitly, so the current culture's decimal mark decides how a value
        ' like 9.5 is read.
        TaktL = Takt.Text
        MultiL = Multi.Text
        ' Bus is clock divided by multiplier, for example 1600 / 8 = 200, and the result goes back
        ' into FSB without rounding.
        FSBL = TaktL / MultiL
        FSB.Text = FSBL
        ' FSBQ is recomputed as four times the bus, so 333 gives 1332 and replaces a preset such
        ' as 1333.
        FSBQ.Text = FSBL * 4
        ' RAMTeilerAnpassen is called only after FSB and FSBQ hold the new values.
        RAMTeilerAnpassen()
    End Sub

    ''' <summary>
    ''' Derives the clock from bus and multiplier, the reverse of RTakt_Click, and then lets
    ''' RTakt_Click derive the bus again from the rounded clock.
    ''' </summary>
    Public Sub RFSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFSB.Click

        ' Takt is not checked because it is overwritten below. A Multi of 0 passes this guard and
        ' produces Takt 0, after which RTakt_Click's own zero check exits.
        If Not IsNumeric(Multi.Text) OrElse Not IsNumeric(FSB.Text) Then Exit Sub
        ' Val reads Takt without any numeric check, returning 0 when the text has no leading
        ' number.
        TaktL = Val(Takt.Text)
        MultiL = Multi.Text
        FSBL = FSB.Text
        ' Math.Round rounds a midpoint to the even neighbour. Bus 333 with multiplier 9.5 gives
        ' 3163.5, written as 3164, and with multiplier 9 it gives 2997.
        Takt.Text = Math.Round(FSBL * MultiL)
        ' FSBQ comes from the typed bus, not from the rounded clock.
        FSBQ.Text = FSBL * 4
        ' RAMTeilerAnpassen runs here and again inside RTakt_Click, which the next line triggers,
        ' so it runs twice whenever RTakt_Click gets past its guard.
        RAMTeilerAnpassen()
        ' RTakt_Click divides the rounded clock back by Multi. 2997 / 9 returns the typed 333
        ' exactly, while 3164 / 9.5 is not 333, so FSB and FSBQ can end up slightly different from
        ' what was typed.
        RTakt.PerformClick()
    End Sub

End Class
