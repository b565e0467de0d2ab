' Wires the form's buttons and links to small actions: two links open fixed web addresses, and
' paired plus and minus buttons step numeric text boxes by one. The Intel and AMD groups each
' adjust three boxes the same way, so changing one pair's rule means changing all twelve handlers.
' The last button shows TDPForm.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Process.Start with a web address is handed to the shell, so the default browser opens it and
    ''' this form keeps running.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.homepage.example")
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://forum.homepage.example/forum/phpBB3/")
    End Sub

    ''' <summary>
    ''' The empty check skips only blank text. VB converts the string to a number, adds 1 and writes
    ''' the result back, so "99" becomes "100". Spaces or letters make the conversion throw.
    ''' </summary>
    Private Sub IntelTaktPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntelTaktPlus.Click
        If Takt.Text <> "" Then Takt.Text = Takt.Text + 1
    End Sub

    Private Sub IntelTaktMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntelTaktMinus.Click
        ' Nothing limits the range, so a second click on "0" gives "-1".
        If Takt.Text <> "" Then Takt.Text = Takt.Text - 1
    End Sub
    Private Sub IntelFSBPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntelFSBPlus.Click
        If FSB.Text <> "" Then FSB.Text = FSB.Text + 1
    End Sub

    Private Sub IntelFSBMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntelFSBMinus.Click
        If FSB.Text <> "" Then FSB.Text = FSB.Text - 1
    End Sub

    Private Sub IntelMultiPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntelMultiPlus.Click
        If Multi.Text <> "" Then Multi.Text = Multi.Text + 1
    End Sub

    Private Sub IntelMultiMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntelMultiMinus.Click
        If Multi.Text <> "" Then Multi.Text = Multi.Text - 1
    End Sub

    Private Sub AMDTaktPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMDTaktPlus.Click
        ' Works the same way as the Intel handlers but for the AMD boxes, which have no shared
        ' helper.
        If txtAMDTakt.Text <> "" Then txtAMDTakt.Text = txtAMDTakt.Text + 1
    End Sub

    Private Sub AMDTaktMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMDTaktMinus.Click
        If txtAMDTakt.Text <> "" Then txtAMDTakt.Text = txtAMDTakt.Text - 1
    End Sub

    Private Sub AMDRFPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMDRFPlus.Click
        If txtAMDReferenz.Text <> "" Then txtAMDReferenz.Text = txtAMDReferenz.Text + 1
    End Sub

    Private Sub AMDRFMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMDRFMinus.Click
        If txtAMDReferenz.Text <> "" Then txtAMDReferenz.Text = txtAMDReferenz.Text - 1
    End Sub

    Private Sub AMDMultiPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMDMultiPlus.Click
        If txtAMDMulti.Text <> "" Then txtAMDMulti.Text = txtAMDMulti.Text + 1
    End Sub

    Private Sub AMDMultiMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMDMultiMinus.Click
        If txtAMDMulti.Text <> "" Then txtAMDMulti.Text = txtAMDMulti.Text - 1
    End Sub

    Private Sub cmdTDPberechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTDPberechnen.Click
        ' Show opens TDPForm without blocking, so this form stays usable while it is open.
        TDPForm.Show()
    End Sub

End Class
