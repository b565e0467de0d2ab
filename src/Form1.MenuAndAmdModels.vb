' Keeps the program's UI language and fills the AMD fields with stock data for the chosen CPU
' model. The language handlers set the shared Sprache value and relabel the controls. The about
' box reads Sprache to pick its text. Picking a core in ComboAMDKern only decides which model list
' is shown. Picking a model in that list writes clock, multiplier, process, TDP, VID, cache and
' the default 200/5/1000 bus values, with Sperre raised while the fields change, and sets the
' multiplier controls visible only for BE models.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    'Menü
    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        ' Sprache is shared form state: the about box compares it with exactly "Deutsch" or
        ' "Englisch", so this spelling must match there. Only the controls named below are
        ' relabelled; any other label keeps whatever text it already has.
        Sprache = "Deutsch"
        Label1.Text = "Takt"
        Label2.Text = "FSB"
        Label3.Text = "Multi"
        Label4.Text = "FSB Quadpumped"
        Label5.Text = "Ram-Takt"
        Label6.Text = "Ram-Teiler"
        RTakt.Text = "Berechne"
        RFSB.Text = "Berechne"
        RMulti.Text = "Berechne"
        Label7.Text = "Wähle deine CPU:"
        Label8.Text = "Und den RAM-Takt:"
        Label10.Text = "Zusätzliche Informationen"
        Label11.Text = "Herstellungsprozess"
        Label15.Text = "Takt"
        Label17.Text = "RF-Takt"
        Label20.Text = "CPU-Kern wählen:"
        Label21.Text = "Und den Namen:"
        cmdAMDTakt.Text = "Berechne"
        cmdAMDMulti.Text = "Berechne"
        cmdAMDReferenz.Text = "Berechne"
        ' Menu entries are relabelled along with the form controls, so the settings menu itself
        ' follows the chosen language.
        ToolStripMenuItem1.Text = "Einstellungen"
        ToolStripMenuItem3.Text = "Sprache"
        ToolStripMenuItem4.Text = "Beenden"
        lblChoose.Text = "Oder"
        cmdTDPberechnen.Text = "TDP berechnen lassen"
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        ' "Englisch" is the German spelling on purpose, since the about box tests for that exact
        ' string; writing "English" here would make that box show nothing.
        Sprache = "Englisch"
        Label1.Text = "Clock"
        Label2.Text = "FSB"
        Label3.Text = "Multi"
        Label4.Text = "FSB Quadpumped"
        Label5.Text = "Ram-Clock"
        Label6.Text = " Ram-ratio"
        RTakt.Text = "Calculate"
        RFSB.Text = "Calculate"
        RMulti.Text = "Calculate"

        Label7.Text = "Choose your CPU:"
        Label8.Text = "And your RAM-Clock:"

        Label10.Text = "Additional information"
        Label11.Text = "Manufacturing process"
        Label15.Text = "Clock"
        Label17.Text = "Rf-clock"
        Label20.Text = "CPU-Core:"
        Label21.Text = "And the modell:"
        cmdAMDTakt.Text = "Calculate"
        cmdAMDMulti.Text = "Calculate"
        cmdAMDReferenz.Text = "Calculate"
        ToolStripMenuItem1.Text = "Settings"
        ToolStripMenuItem3.Text = "Language"
        ToolStripMenuItem4.Text = "Exit"
        lblChoose.Text = "or"
        cmdTDPberechnen.Text = "Calculate TDP"
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        ' Two separate tests on Sprache: if it holds neither "Deutsch" nor "Englisch", no message
        ' box appears at all.
        If Sprache = "Deutsch" Then

            ' Chr(13) is a carriage return, which puts each part of the message on its own line in
            ' the box.
            MsgBox("Kontakt: 100000001" + Chr(13) + "support@toolsite.example" + Chr(13) + "www.toolsite.example" + Chr(13) + "Bitte Bugs melden! Ich übernehme keinen Schadensersatz für Schäden an Ihrer Hardware. Version: 1.6", MsgBoxStyle.Information)

        End If

        If Sprache = "Englisch" Then

            MsgBox("ICQ: 100000001" + Chr(13) + "support@toolsite.example" + Chr(13) + "www.toolsite.example" + Chr(13) + "Please admit Bugs or any advices! I am not taking any responsibility for damaging your hardware. Release: 1.6", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' The End statement stops the whole process at once, so the form does not go through its
    ''' normal closing sequence.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        End
    End Sub

    Private Sub ComboBrisbane_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBrisbane.SelectedIndexChanged
        ' The handler acts only while the core list shows "BrisbaneX2"; with any other core, or
        ' none, a change in this list leaves every field untouched.
        If ComboAMDKern.SelectedItem = "BrisbaneX2" Then
            ' Sperre stays 1 while the fields below are written. Setting a TextBox's Text raises
            ' its TextChanged event at once, so any such handler runs during this window and sees
            ' 1.
            Sperre = 1
            'BrisbaneX2
            If ComboBrisbane.SelectedItem = "3600+" Then
                ' Every model keeps the rule clock = 200 × multiplier, which matches the reference
                ' of 200 written further down. Here 200 × 9.5 = 1900; for the 5000+, 200 × 13 =
                ' 2600.
                txtAMDTakt.Text = "1900"
                ' Multipliers are written as numbers, so the text takes the current culture's
                ' decimal mark, which the calculations read.
                txtAMDMulti.Text = 9.5
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V"
                ' T-spec is cleared for each model, so a value left by an earlier pick does not
                ' stay on screen.
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            ' The tests are separate Ifs, not ElseIf, and each compares the whole item text. At
            ' most one matches, and "5000+" does not match "5000+ BE". If the selection matches no
            ' entry, the fields keep the values of the previous model.
            If ComboBrisbane.SelectedItem = "4000+" Then
                txtAMDTakt.Text = "2100"
                txtAMDMulti.Text = 10.5
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "4200+" Then
                txtAMDTakt.Text = "2200"
                txtAMDMulti.Text = "11"
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "4400+" Then
                txtAMDTakt.Text = "2300"
                txtAMDMulti.Text = 11.5
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V/1,325V-1,375V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "4600+" Then
                txtAMDTakt.Text = "2400"
                txtAMDMulti.Text = "12"
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,325V-1,375V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "4800+" Then
                txtAMDTakt.Text = "2500"
                txtAMDMulti.Text = 12.5
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V/1,325V-1,375V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "5000+" Then
                txtAMDTakt.Text = "2600"
                txtAMDMulti.Text = "13"
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V/1,325V-1,375V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            ' This is the only Brisbane entry with the unlocked multiplier. It is written with the
            ' space of the list item, as in the Windsor "6400+ BE" item.
            If ComboBrisbane.SelectedItem = "5000+ BE" Then
                txtAMDTakt.Text = "2600"
                txtAMDMulti.Text = "13"
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
                ' Only this branch sets BE, so it is 1 only when the unlocked model was the one
                ' just picked.
                BE = 1
            End If
            If ComboBrisbane.SelectedItem = "5200+" Then
                txtAMDTakt.Text = "2700"
                txtAMDMulti.Text = 13.5
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,25V-1,35V/1,325V-1,375V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "5400+" Then
                txtAMDTakt.Text = "2800"
                txtAMDMulti.Text = "14"
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,325V-1,375V/1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "5600+" Then
                txtAMDTakt.Text = "2900"
                txtAMDMulti.Text = 14.5
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "5800+" Then
                txtAMDTakt.Text = "3000"
                txtAMDMulti.Text = "15"
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V?"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboBrisbane.SelectedItem = "6000+" Then
                txtAMDTakt.Text = "3100"
                txtAMDMulti.Text = 15.5
                txtHerstellungsprozess.Text = "65nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,10V-1,40V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If

            ' Standardtakt is taken after the table is applied, so it holds the clock of the model
            ' just written. If no branch matched, it takes whatever clock was already in the box.
            Standardtakt = txtAMDTakt.Text
            ' BE is set only by the "5000+ BE" branch. It is cleared here at once, so the next
            ' model picked hides the multiplier controls again. Without the reset, every later
            ' pick would keep them visible.
            If BE = 1 Then
                AMDMultiPlus.Visible = True
                AMDMultiMinus.Visible = True
                cmdAMDMulti.Visible = True
                BE = 0
            Else
                ' Any non-BE pick hides the multiplier buttons and the multiplier Calculate
                ' button.
                AMDMultiPlus.Visible = False
                AMDMultiMinus.Visible = False
                cmdAMDMulti.Visible = False
            End If

            ' The bus defaults follow the same rule as the table: reference 200 × LDT multiplier 5
            ' = 1000. The numbers are turned into text implicitly.
            txtAMDHTT.Text = 1000
            txtAMDReferenz.Text = 200
            txtAMDLDTMulti.Text = 5
            ' Sperre is lowered only after all fields, including the bus defaults, have been
            ' written.
            Sperre = 0
        End If
    End Sub

    Private Sub ComboWindsor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboWindsor.SelectedIndexChanged
        ' This works the same way as the Brisbane handler, but only while the core list shows
        ' "WindsorX2". Unlike that handler, it also ends by marking AMDAusgewaehlt and clicking
        ' the clock Calculate button.
        If ComboAMDKern.SelectedItem = "WindsorX2" Then
            Sperre = 1
            'AMD WindsorX2
            If ComboWindsor.SelectedItem = "3600+ EE" Then
                ' The EE variants share clock and multiplier with the plain model of the same
                ' rating and differ only in TDP and VID. For example, 3800+ and 3800+ EE are both
                ' 2000 = 200 × 10, but at 89W against 65W.
                txtAMDTakt.Text = "2000"
                txtAMDMulti.Text = "10"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x256Kb"
            End If
            If ComboWindsor.SelectedItem = "3800+" Then
                txtAMDTakt.Text = "2000"
                txtAMDMulti.Text = "10"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "3800+ EE" Then
                txtAMDTakt.Text = "2000"
                txtAMDMulti.Text = "10"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "3800+ EE SFF" Then
                txtAMDTakt.Text = "2000"
                txtAMDMulti.Text = "10"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "35W"
                txtVID.Text = "1,025V-1,075V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            ' Ratings can share a clock and differ in cache alone. The 4000+ runs at 2000 like the
            ' 3800+, but with 2x1024Kb instead of 2x512Kb.
            If ComboWindsor.SelectedItem = "4000+" Then
                txtAMDTakt.Text = "2000"
                txtAMDMulti.Text = "10"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "4000+ EE" Then
                txtAMDTakt.Text = "2000"
                txtAMDMulti.Text = "10"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "4200+" Then
                txtAMDTakt.Text = "2200"
                txtAMDMulti.Text = "11"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "4200+ EE" Then
                txtAMDTakt.Text = "2200"
                txtAMDMulti.Text = "11"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "4400+" Then
                txtAMDTakt.Text = "2200"
                txtAMDMulti.Text = "11"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "4400+ EE" Then
                txtAMDTakt.Text = "2200"
                txtAMDMulti.Text = "11"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "4600+" Then
                txtAMDTakt.Text = "2400"
                txtAMDMulti.Text = "12"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "4600+ EE" Then
                txtAMDTakt.Text = "2400"
                txtAMDMulti.Text = "12"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "4800+" Then
                txtAMDTakt.Text = "2400"
                txtAMDMulti.Text = "12"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "4800+ EE" Then
                txtAMDTakt.Text = "2400"
                txtAMDMulti.Text = "12"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "5000+" Then
                txtAMDTakt.Text = "2600"
                txtAMDMulti.Text = "13"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "5000+ EE" Then
                txtAMDTakt.Text = "2600"
                txtAMDMulti.Text = "13"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "5200+" Then
                txtAMDTakt.Text = "2600"
                txtAMDMulti.Text = "13"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V/1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "5200+ EE" Then
                txtAMDTakt.Text = "2600"
                txtAMDMulti.Text = "13"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "65W"
                txtVID.Text = "1,20V-1,25V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "5400+" Then
                txtAMDTakt.Text = "2800"
                txtAMDMulti.Text = "14"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x512Kb"
            End If
            If ComboWindsor.SelectedItem = "5600+" Then
                txtAMDTakt.Text = "2800"
                txtAMDMulti.Text = "14"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "89W"
                txtVID.Text = "1,30V-1,35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            If ComboWindsor.SelectedItem = "6000+" Then
                txtAMDTakt.Text = "3000"
                txtAMDMulti.Text = "15"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "125W/89W"
                txtVID.Text = "1.35V-1.40V/1.30V-1.35V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
            End If
            ' The only Windsor entry that sets BE: 3200 = 200 × 16. It is also the only one with a
            ' multiplier of 16.
            If ComboWindsor.SelectedItem = "6400+ BE" Then
                txtAMDTakt.Text = "3200"
                txtAMDMulti.Text = "16"
                txtHerstellungsprozess.Text = "90nm"
                txtTDP.Text = "125W"
                txtVID.Text = "1.35V-1.40V"
                txtTSpec.Text = ""
                txtCache.Text = "2x1024Kb"
                BE = 1
            End If

            Standardtakt = txtAMDTakt.Text

            ' The same one-shot BE handling as for Brisbane: BE shows the multiplier controls and
            ' is cleared at once, so the next model hides them again.
            If BE = 1 Then
                AMDMultiPlus.Visible = True
                AMDMultiMinus.Visible = True
                cmdAMDMulti.Visible = True
                BE = 0
            Else
                AMDMultiPlus.Visible = False
                AMDMultiMinus.Visible = False
                cmdAMDMulti.Visible = False
            End If

            ' The same 200 × 5 = 1000 bus defaults as for Brisbane, so switching between Windsor
            ' models also resets any bus values the user typed.
            txtAMDHTT.Text = 1000
            txtAMDReferenz.Text = 200
            txtAMDLDTMulti.Text = 5
            Sperre = 0
            ' AMDAusgewaehlt is set to 1 here and is never cleared in this handler.
            AMDAusgewaehlt = 1
            ' PerformClick raises the button's Click synchronously, and only when the button can
            ' be selected. It runs after Sperre is back to 0, so that Click code sees the fields
            ' already filled and the flag lowered.
            cmdAMDTakt.PerformClick()
        End If
    End Sub

    Private Sub ComboAMDKern_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboAMDKern.SelectedIndexChanged
        ' The prompt for the model list is shown on the first core pick and stays visible from
        ' then on.
        Label21.Visible = True

        ' Only one model list is visible at a time. A core value other than these two leaves the
        ' visibility as it was.
        If ComboAMDKern.SelectedItem = "WindsorX2" Then
            ComboWindsor.Visible = True
            ComboBrisbane.Visible = False
        End If

        ' Switching core does not refill the fields. They keep the last model's data until a model
        ' is picked in the newly shown list, whose handler checks this core value first.
        If ComboAMDKern.SelectedItem = "BrisbaneX2" Then
            ComboWindsor.Visible = False
            ComboBrisbane.Visible = True
        End If

    End Sub

End Class
