''' <summary>
''' Estimates an overclocked CPU's TDP from its stock clock, voltage and TDP, pre-filling those
''' inputs from Form1. On load it sets the label texts by Form1.Sprache and copies the OC clock,
''' stock TDP and stock clock from Form1. Either voltage box's text change enables the calculate
''' button once both hold text. The click handler then checks all five inputs and writes the result.
''' </summary>
Public Class TDPForm
    Private Sub TDPForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Form1.Sprache = "Englisch" Then
            Me.Label1.Text = "Stock-clock"
            Me.Label2.Text = "Stock-voltage"
            Me.Label3.Text = "Stock-TDP"
            Me.Label4.Text = "OC-Clock"
            Me.Label5.Text = "OC-voltage"
            Me.Label6.Text = "OC-TDP"
            Me.cmdTDPberechnen.Text = "Calculate TDP"
        Else
            Me.Label1.Text = "Standardtakt"
            Me.Label2.Text = "Standardspannung"
            Me.Label3.Text = "StandardTDP"
            Me.Label4.Text = "OC-Takt"
            Me.Label5.Text = "OC-Spannung"
            Me.Label6.Text = "OC-TDP"
            Me.cmdTDPberechnen.Text = "TDP berechnen"
        End If

        ' The AMD clock is checked second, so when both Form1 fields hold text it overwrites the
        ' other clock.
        If Form1.Takt.Text <> "" Then
            Me.txtOCTakt.Text = Form1.Takt.Text
        End If
        If Form1.txtAMDTakt.Text <> "" Then
            Me.txtOCTakt.Text = Form1.txtAMDTakt.Text
        End If
        ' Strips the unit so a value such as "95W" becomes "95" and passes IsNumeric later.
        Me.txtTDPNormal.Text = Replace(Form1.txtTDP.Text, "W", "")
        Me.txtTaktNormal.Text = Form1.Standardtakt

    End Sub

    Private Sub txtSpannungNormal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpannungNormal.TextChanged

        If Me.txtSpannungNormal.Text <> "" AndAlso Me.txtOCSpannung.Text <> "" Then
            Me.cmdTDPberechnen.Enabled = True
            Replace(Me.txtSpannungNormal.Text, ".", ",")
            Replace(Me.txtOCSpannung.Text, ".", ",")
        End If

    End Sub

    Private Sub txtOCSpannung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOCSpannung.TextChanged
        If Me.txtSpannungNormal.Text <> "" AndAlso Me.txtOCSpannung.Text <> "" Then
            Me.cmdTDPberechnen.Enabled = True
        End If
    End Sub

    Private Sub cmdTDPberechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTDPberechnen.Click

        ' Points become the current culture's decimal mark because CDbl parses with its separators.
        Me.txtSpannungNormal.Text = Replace(Me.txtSpannungNormal.Text, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Me.txtOCSpannung.Text = Replace(Me.txtOCSpannung.Text, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' If any input is non-numeric, the handler returns silently and leaves the previous result
        ' in txtOCTDP.
        If Not IsNumeric(Me.txtOCSpannung.Text) OrElse Not IsNumeric(Me.txtOCTakt.Text) OrElse Not IsNumeric(Me.txtTDPNormal.Text) OrElse
            Not IsNumeric(Me.txtSpannungNormal.Text) OrElse Not IsNumeric(Me.txtTaktNormal.Text) Then Exit Sub

        ' TDP scales with voltage squared times clock: 95 W, 1.2→1.4 V, 3000→3600 gives 95 ×
        ' 1.3611 × 1.2 ≈ 155.17, shown as 155.
        Me.txtOCTDP.Text = Math.Round(CDbl(Me.txtOCSpannung.Text) * CDbl(Me.txtOCSpannung.Text) * CDbl(Me.txtOCTakt.Text) * CDbl(Me.txtTDPNormal.Text) / (CDbl(Me.txtSpannungNormal.Text) * CDbl(Me.txtSpannungNormal.Text) * CDbl(Me.txtTaktNormal.Text)))

    End Sub
End Class
