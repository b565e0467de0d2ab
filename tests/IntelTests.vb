Imports Xunit

Public Class IntelTests

    ''' <summary>
    ''' Picking a model fills multiplier, FSB, quad-pumped FSB and clock, with 200 x 8 = 1600 and
    ''' 200 x 4 = 800.
    ''' </summary>
    <Fact>
    Sub ModelPresetFillsTheBoxesAndRerunsTheClockCalculation()
        Dim f = MainWindow()
        ' The RAM type is chosen while no model is set, so the divider can only come from the
        ' calculation that the later model choice reruns.
        f.RamTaktSet.SelectedItem = "DDR2-800"

        f.ProzessorName.SelectedItem = "E2140"

        Assert.Equal({"8", "200", "800", "1600"}, {f.Multi.Text, f.FSB.Text, f.FSBQ.Text, f.Takt.Text})
        Assert.Equal({"65", "65W", "73.2", "1 MB"}, {f.txtHerstellungsprozess.Text, f.txtTDP.Text, f.txtTSpec.Text, f.txtCache.Text})
        ' Only the rerun of RTakt sets the divider for the RAM chosen before.
        Assert.Equal("1:2", f.Teiler.Text)
        ' E2140 is no EE model, so the multiplier's calculate button stays hidden.
        Assert.False(f.RMulti.Visible)
    End Sub

    <Fact>
    Sub EEModelShowsTheMultiplierControlsAndOthersHideThem()
        Dim f = MainWindow()

        f.ProzessorName.SelectedItem = "QX9650"
        Assert.True(f.RMulti.Visible AndAlso f.IntelMultiPlus.Visible AndAlso f.IntelMultiMinus.Visible)

        f.ProzessorName.SelectedItem = "E8400"
        Assert.False(f.RMulti.Visible OrElse f.IntelMultiPlus.Visible OrElse f.IntelMultiMinus.Visible)
    End Sub

    <Fact>
    Sub TypedFourDigitClockGivesFsbAndQuadPumpedFsb()
        Dim f = MainWindow()
        TypeInto(f.Multi, "8")

        ' The clock is typed after the multiplier, so the FSB follows as 1600 / 8 = 200 and the
        ' quad-pumped FSB as 200 x 4 = 800.
        TypeInto(f.Takt, "1600")

        Assert.Equal("200", f.FSB.Text)
        Assert.Equal("800", f.FSBQ.Text)
    End Sub

    <Fact>
    Sub TypedThreeDigitFsbGivesClockRoundedHalfToEven()
        Dim f = MainWindow()
        ' E7200 brings multiplier 9,5, and TypeInto passes through "3" and "33" before "331", so
        ' the boxes must settle on the final value.
        f.ProzessorName.SelectedItem = "E7200"

        ' 331 x 9,5 = 3144,5
        TypeInto(f.FSB, "331")

        ' 3144,5 rounds to its even neighbour 3144, the FSB box keeps the typed 331, and the
        ' quad-pumped FSB becomes 331 x 4 = 1324.
        Assert.Equal("3144", f.Takt.Text)
        Assert.Equal("331", f.FSB.Text)
        Assert.Equal("1324", f.FSBQ.Text)
    End Sub

    <Fact>
    Sub MultiplierTimesFsbGivesClock()
        Dim f = MainWindow()
        f.ProzessorName.SelectedItem = "QX9775"
        TypeInto(f.FSB, "200")
        TypeInto(f.Multi, "9,5")

        ' Only the EE model shows RMulti, and its click computes 9,5 x 200 = 1900 from the typed
        ' boxes.
        f.RMulti.PerformClick()

        Assert.Equal("1900", f.Takt.Text)
        Assert.Equal("200", f.FSB.Text)
    End Sub

    <Fact>
    Sub BoxesTypedWhileAnotherIsEmptyOrZeroWaitInsteadOfFailing()
        Dim f = MainWindow()
        TypeInto(f.Takt, "1600")
        TypeInto(f.FSB, "200")
        ' With the multiplier still empty, nothing is derived from the typed clock and FSB, so the
        ' quad-pumped FSB stays blank.
        Assert.Equal({"1600", "200", ""}, {f.Takt.Text, f.FSB.Text, f.FSBQ.Text})

        f.Takt.Text = ""
        f.FSB.Text = ""
        TypeInto(f.Multi, "8")
        TypeInto(f.FSB, "200")
        ' Once the multiplier is 8, typing FSB 200 yields clock 1600 and quad-pumped FSB 800.
        Assert.Equal({"1600", "800"}, {f.Takt.Text, f.FSBQ.Text})

        f.ProzessorName.SelectedItem = "QX9650"
        f.FSB.Text = ""
        TypeInto(f.Multi, "10")
        ' With the FSB empty, a new multiplier derives no FSB.
        Assert.Equal("", f.FSB.Text)

        TypeInto(f.FSB, "333")
        TypeInto(f.Multi, "0")
        ' A zero multiplier gives clock 333 x 0 = 0 rather than an error.
        Assert.Equal("0", f.Takt.Text)
    End Sub

    <Fact>
    Sub RamTypeSetsClockEffectiveClockAndDividerInsideTheWindow()
        Dim f = MainWindow()
        f.ProzessorName.SelectedItem = "E6850"

        f.RamTaktSet.SelectedItem = "DDR2-800"

        ' 333 x 6 / 5 = 399,6 lies in 385 to 415.
        Assert.Equal("400", f.RAM.Text)
        ' The effective rate is twice the RAM clock, 400 x 2 = 800.
        Assert.Equal("800", f.RamEffekt.Text)
        Assert.Equal("5:6", f.Teiler.Text)
    End Sub

    <Fact>
    Sub DividerFiveToSixAboveTheLimitFallsBackToOneToOne()
        Dim f = MainWindow()
        TypeInto(f.Multi, "8")
        ' 3040 / 8 sets FSB 380 before any RAM type is chosen.
        TypeInto(f.Takt, "3040")

        ' FSB 380: 5:6 would give 456, above DDR2-800's limit of 450.
        f.RamTaktSet.SelectedItem = "DDR2-800"

        Assert.Equal("380", f.RAM.Text)
        ' With 1:1 the RAM clock equals the FSB.
        Assert.Equal("1:1", f.Teiler.Text)
    End Sub

End Class
