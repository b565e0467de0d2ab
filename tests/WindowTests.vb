Imports Xunit

Public Class WindowTests

    <Fact>
    Sub StepButtonsAddOrTakeOneAndLeaveAnEmptyBoxAlone()
        Dim f = MainWindow()
        ' With no model chosen the clock box is empty, and the plus button leaves it empty rather
        ' than turning it into 1.
        f.IntelTaktPlus.PerformClick()
        Assert.Equal("", f.Takt.Text)

        f.ProzessorName.SelectedItem = "E2140"
        f.IntelTaktPlus.PerformClick()
        Assert.Equal("1601", f.Takt.Text)
        f.IntelFSBMinus.PerformClick()
        ' Taking one from FSB 200 gives 199, and the clock follows at 199 x 8 = 1592 instead of
        ' keeping 1601.
        Assert.Equal({"199", "1592"}, {f.FSB.Text, f.Takt.Text})

        f.optAMD.PerformClick()
        f.ComboAMDKern.SelectedItem = "WindsorX2"
        f.ComboWindsor.SelectedItem = "6400+ BE"
        f.AMDMultiPlus.PerformClick()
        ' Raising the multiplier by one gives 17, and the clock becomes 200 x 17 = 3400.
        Assert.Equal({"17", "3400"}, {f.txtAMDMulti.Text, f.txtAMDTakt.Text})
        f.AMDRFMinus.PerformClick()
        ' Lowering the reference by one keeps the multiplier at 17, so the clock becomes 199 x 17
        ' = 3383.
        Assert.Equal({"199", "3383"}, {f.txtAMDReferenz.Text, f.txtAMDTakt.Text})
    End Sub

    <Fact>
    Sub ModeSwitchEnablesOneSideAndDisablesAndClearsTheOther()
        Dim f = MainWindow()
        f.ProzessorName.SelectedItem = "E2140"

        f.optAMD.PerformClick()
        Assert.False(f.optIntel.Checked)
        Assert.True(f.txtAMDTakt.Enabled AndAlso f.ComboAMDKern.Enabled)
        Assert.False(f.Takt.Enabled OrElse f.ProzessorName.Enabled OrElse f.RTakt.Enabled)
        ' Switching to AMD empties the Intel boxes and the TDP, not only disables them.
        Assert.Equal({"", "", "", ""}, {f.Takt.Text, f.FSB.Text, f.Multi.Text, f.txtTDP.Text})

        f.ComboAMDKern.SelectedItem = "BrisbaneX2"
        f.ComboBrisbane.SelectedItem = "4000+"
        f.optIntel.PerformClick()
        Assert.False(f.optAMD.Checked)
        Assert.True(f.Takt.Enabled AndAlso f.ProzessorName.Enabled)
        ' Switching back also hides the Brisbane list that was picked on the AMD side.
        Assert.False(f.txtAMDTakt.Enabled OrElse f.ComboAMDKern.Enabled OrElse f.ComboBrisbane.Visible)
        Assert.Equal({"", "", ""}, {f.txtAMDTakt.Text, f.txtAMDMulti.Text, f.txtTDP.Text})
    End Sub

    <Fact>
    Sub LanguageMenuRelabelsTheWindow()
        Dim f = MainWindow()

        f.DeutschToolStripMenuItem.PerformClick()
        ' ToolStripMenuItem4 is the exit item, and it takes the language's wording too.
        Assert.Equal({"Takt", "Berechne", "Beenden", "TDP berechnen lassen"}, {f.Label1.Text, f.RTakt.Text, f.ToolStripMenuItem4.Text, f.cmdTDPberechnen.Text})

        f.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal({"Clock", "Calculate", "Exit", "Calculate TDP"}, {f.Label1.Text, f.RTakt.Text, f.ToolStripMenuItem4.Text, f.cmdTDPberechnen.Text})
    End Sub

    <Fact>
    Sub AboutBoxSpeaksTheChosenLanguage()
        Dim f = MainWindow()

        ' CloseNextBox is armed before the click, since the about box blocks PerformClick until it
        ' is closed.
        CloseNextBox()
        f.ToolStripMenuItem2.PerformClick()
        ' The English text says "Release" and the German one "Version", so each check tells the
        ' languages apart.
        Assert.Contains("Release: 1.6", LastBox)

        f.DeutschToolStripMenuItem.PerformClick()
        CloseNextBox()
        f.ToolStripMenuItem2.PerformClick()
        Assert.Contains("Version: 1.6", LastBox)
    End Sub

    <Fact>
    Sub TdpWindowOpensPrefilledAndCalculatesOnceBothVoltagesAreFilled()
        Dim f = MainWindow()
        f.ProzessorName.SelectedItem = "E6850"
        TypeInto(f.Takt, "3600")

        f.cmdTDPberechnen.PerformClick()
        Dim t = WindowsApplication1.My.MyProject.Forms.TDPForm
        Assert.True(t.Visible)
        ' The window takes 3000 and 65 from the model and the typed 3600 as the overclocked clock.
        Assert.Equal({"3000", "65", "3600", "Calculate TDP"}, {t.txtTaktNormal.Text, t.txtTDPNormal.Text, t.txtOCTakt.Text, t.cmdTDPberechnen.Text})

        TypeInto(t.txtTDPNormal, "95")
        TypeInto(t.txtSpannungNormal, "1.2")
        ' With only the normal voltage filled, the button stays disabled.
        Assert.False(t.cmdTDPberechnen.Enabled)
        ' One voltage is typed with a point and the other with a comma, and together they enable
        ' the button.
        TypeInto(t.txtOCSpannung, "1,32")
        Assert.True(t.cmdTDPberechnen.Enabled)

        t.cmdTDPberechnen.PerformClick()
        ' 95 x (1,32 / 1,2)² = 95 x 1,21 = 114,95, and x 3600 / 3000 = 137,94, which shows as 138.
        Assert.Equal("138", t.txtOCTDP.Text)

        t.txtOCSpannung.Text = ""
        t.cmdTDPberechnen.PerformClick()
        ' Once a voltage box is emptied, the click leaves the last result in place.
        Assert.Equal("138", t.txtOCTDP.Text)
    End Sub

    <Fact>
    Sub UnderAPointCulturePresetMultipliersAndVoltagesKeepTheirDecimals()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Under en-US the decimal separator is a point, so the presets must show 9.5 instead of
        ' losing their decimals.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Dim f = MainWindow()
            ' 2530 / 9.5
            f.ProzessorName.SelectedItem = "E7200"
            ' 2530 / 9.5 = 266.3 is kept as 266, and 266 x 4 = 1064.
            Assert.Equal({"9.5", "266", "1064"}, {f.Multi.Text, f.FSB.Text, f.FSBQ.Text})

            f.cmdTDPberechnen.PerformClick()
            Dim t = WindowsApplication1.My.MyProject.Forms.TDPForm
            TypeInto(t.txtSpannungNormal, "1.2")
            TypeInto(t.txtOCSpannung, "1.32")
            t.cmdTDPberechnen.PerformClick()
            ' 65 x 1.21 = 78.65
            Assert.Equal("79", t.txtOCTDP.Text)

            f.optAMD.PerformClick()
            f.ComboAMDKern.SelectedItem = "BrisbaneX2"
            f.ComboBrisbane.SelectedItem = "3600+"
            f.cmdAMDTakt.PerformClick()
            ' The AMD preset keeps its 9.5 as well, next to reference 200.
            Assert.Equal({"9.5", "200"}, {f.txtAMDMulti.Text, f.txtAMDReferenz.Text})
        Finally
            ' Restoring the culture in Finally keeps later tests on this same thread under the
            ' culture they expect.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
