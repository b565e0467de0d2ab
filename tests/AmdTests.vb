Imports Xunit

Public Class AmdTests

    Private Function AmdWindow() As WindowsApplication1.Form1
        Dim f = MainWindow()
        f.optAMD.PerformClick()
        Return f
    End Function

    <Fact>
    Sub WindsorModelFillsAndComputesAndBEModelShowsTheMultiplierControls()
        Dim f = AmdWindow()
        ' The RAM type is set before the model, because picking a Windsor model runs the
        ' calculation at once through cmdAMDTakt.PerformClick and reads this choice then.
        f.RamTaktSet.SelectedItem = "DDR2-677"

        f.ComboAMDKern.SelectedItem = "WindsorX2"
        Assert.True(f.ComboWindsor.Visible)
        Assert.False(f.ComboBrisbane.Visible)
        f.ComboWindsor.SelectedItem = "6400+ BE"

        ' The model's multiplier 16 times the 200 reference gives 3200, and 200 × the LDT
        ' multiplier 5 gives the HTT 1000.
        Assert.Equal({"3200", "16", "200", "5", "1000"}, {f.txtAMDTakt.Text, f.txtAMDMulti.Text, f.txtAMDReferenz.Text, f.txtAMDLDTMulti.Text, f.txtAMDHTT.Text})
        Assert.Equal("125W", f.txtTDP.Text)
        ' Only the calculation sets the divider for the RAM chosen before.
        Assert.Equal("332", f.RAM.Text)
        Assert.Equal("1:1.66", f.Teiler.Text)
        Assert.True(f.AMDMultiPlus.Visible AndAlso f.AMDMultiMinus.Visible AndAlso f.cmdAMDMulti.Visible)
    End Sub

    <Fact>
    Sub BrisbaneBEModelFillsAndShowsTheMultiplierControlsAndOthersHideThem()
        Dim f = AmdWindow()

        f.ComboAMDKern.SelectedItem = "BrisbaneX2"
        Assert.True(f.ComboBrisbane.Visible)
        Assert.False(f.ComboWindsor.Visible)
        ' The Brisbane handler fills the boxes but does not press Calculate, so only the filled
        ' values and controls are checked.
        f.ComboBrisbane.SelectedItem = "5000+ BE"

        Assert.Equal("2600", f.txtAMDTakt.Text)
        Assert.Equal("13", f.txtAMDMulti.Text)
        Assert.True(f.AMDMultiPlus.Visible AndAlso f.AMDMultiMinus.Visible AndAlso f.cmdAMDMulti.Visible)

        f.ComboBrisbane.SelectedItem = "4000+"
        ' 10.5 is written as a number, so its text follows the current culture, and "10,5" holds
        ' only where the decimal mark is a comma.
        Assert.Equal({"2100", "10,5"}, {f.txtAMDTakt.Text, f.txtAMDMulti.Text})
        ' The 4000+ branch leaves BE at 0, so the handler hides the three controls the BE pick
        ' showed.
        Assert.False(f.AMDMultiPlus.Visible OrElse f.AMDMultiMinus.Visible OrElse f.cmdAMDMulti.Visible)
    End Sub

    <Fact>
    Sub ClockGivesReferenceClockAndReferenceClockGivesClock()
        Dim f = AmdWindow()
        TypeInto(f.txtAMDMulti, "13")

        TypeInto(f.txtAMDTakt, "2600")
        ' 2600 ÷ 13 gives the reference 200, and the LDT multiplier 5 gives 200 × 5 = 1000.
        Assert.Equal({"200", "5", "1000"}, {f.txtAMDReferenz.Text, f.txtAMDLDTMulti.Text, f.txtAMDHTT.Text})

        TypeInto(f.txtAMDReferenz, "260")
        ' 260 × 13 = 3380, and the LDT multiplier drops to 3 so that 260 × 3 = 780 stays at or
        ' below 1000.
        Assert.Equal({"3380", "3", "780"}, {f.txtAMDTakt.Text, f.txtAMDLDTMulti.Text, f.txtAMDHTT.Text})
    End Sub

    <Fact>
    Sub BoxesTypedWhileAnotherIsEmptyOrZeroWaitInsteadOfFailing()
        Dim f = AmdWindow()
        TypeInto(f.txtAMDTakt, "2600")
        Assert.Equal("", f.txtAMDReferenz.Text)

        ' A BE model shows the multiplier button that typing in the multiplier box clicks.
        f.ComboAMDKern.SelectedItem = "BrisbaneX2"
        f.ComboBrisbane.SelectedItem = "5000+ BE"
        ' The BE pick filled the reference with 200, so it is emptied to try a multiplier with no
        ' reference.
        f.txtAMDReferenz.Text = ""
        TypeInto(f.txtAMDMulti, "14")
        Assert.Equal("2600", f.txtAMDTakt.Text)

        f.txtAMDMulti.Text = ""
        TypeInto(f.txtAMDReferenz, "200")
        Assert.Equal("2600", f.txtAMDTakt.Text)

        TypeInto(f.txtAMDMulti, "0")
        f.cmdAMDTakt.PerformClick()
        Assert.Equal({"0", "200"}, {f.txtAMDTakt.Text, f.txtAMDReferenz.Text})
    End Sub

    <Fact>
    Sub LdtMultiplierStepsDownAsTheReferenceClockRises()
        Dim f = AmdWindow()
        TypeInto(f.txtAMDMulti, "10")
        TypeInto(f.txtAMDTakt, "2000")

        ' Each row is reference, LDT multiplier and HTT. The expected multiplier is the largest
        ' with reference × multiplier ≤ 1000, so 201 × 5 = 1005 is too high and 4 gives 804.
        For Each c In {({"200", "5", "1000"}), ({"201", "4", "804"}), ({"250", "4", "1000"}), ({"251", "3", "753"}),
                       ({"333", "3", "999"}), ({"334", "2", "668"}), ({"500", "2", "1000"}), ({"501", "1", "501"})}
            TypeInto(f.txtAMDReferenz, c(0))
            Assert.Equal(c, {f.txtAMDReferenz.Text, f.txtAMDLDTMulti.Text, f.txtAMDHTT.Text})
        Next
    End Sub

    <Fact>
    Sub DividerOneToOnePointThreeThreeAboveTheLimitFallsBackToOneToOne()
        Dim f = AmdWindow()
        f.RamTaktSet.SelectedItem = "DDR2-533"
        TypeInto(f.txtAMDMulti, "12")

        ' RF 240: 1:1.33 would give 319, above DDR2-533's limit of 310.
        TypeInto(f.txtAMDTakt, "2880")

        Assert.Equal("240", f.RAM.Text)
        Assert.Equal("1:1", f.Teiler.Text)
    End Sub

End Class
