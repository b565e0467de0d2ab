<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Takt As System.Windows.Forms.TextBox
    Friend WithEvents FSB As System.Windows.Forms.TextBox
    Friend WithEvents Multi As System.Windows.Forms.TextBox
    Friend WithEvents FSBQ As System.Windows.Forms.TextBox
    Dim Sperre As Integer
    Dim LaengeRAMText As String
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RTakt As System.Windows.Forms.Button
    Friend WithEvents RFSB As System.Windows.Forms.Button
    Friend WithEvents RMulti As System.Windows.Forms.Button
    Dim EE As Integer
    Dim FSBL As Integer
    Dim TaktL As Integer
    Dim MultiL As Decimal
    Dim Ramtakt As Integer
    Dim Zwischen As String
    Dim Teiler533(10) As String
    Dim Teiler533Bruch(10) As String
    Dim Teiler677(10) As String
    Dim Teiler677Bruch(10) As String
    Dim Teiler800(10) As String
    Dim Teiler800Bruch(10) As String
    Dim Teiler1066(10) As String
    Dim Teiler1066Bruch(10) As String
    Dim StopLoop As Integer
    Friend WithEvents RAM As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Teiler As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Dim TeilerBug As Integer
    Friend WithEvents ProzessorName As System.Windows.Forms.ComboBox
    Friend WithEvents RamTaktSet As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Dim TaktLaenge As String
    Dim LaengeTaktText As Integer
    Dim LaengeFSBText As Integer
    Friend WithEvents RamEffekt As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Dim MultiLaenge As Integer
    Friend WithEvents txtTSpec As System.Windows.Forms.TextBox
    Friend WithEvents txtVID As System.Windows.Forms.TextBox
    Friend WithEvents txtHerstellungsprozess As System.Windows.Forms.TextBox
    Friend WithEvents txtTDP As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtAMDTakt As System.Windows.Forms.TextBox
    Friend WithEvents txtAMDMulti As System.Windows.Forms.TextBox
    Friend WithEvents txtAMDHTT As System.Windows.Forms.TextBox
    Friend WithEvents txtAMDReferenz As System.Windows.Forms.TextBox
    Friend WithEvents txtAMDLDTMulti As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboAMDKern As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmdAMDTakt As System.Windows.Forms.Button
    Friend WithEvents cmdAMDMulti As System.Windows.Forms.Button
    Friend WithEvents cmdAMDReferenz As System.Windows.Forms.Button
    Friend WithEvents optIntel As System.Windows.Forms.RadioButton
    Friend WithEvents optAMD As System.Windows.Forms.RadioButton
    Friend WithEvents lblChoose As System.Windows.Forms.Label
    Dim IntAMDTakt As Integer
    Dim IntAMDMulti As Decimal
    Dim IntAMDHTT As Integer
    Dim IntAMDRF As Integer
    Dim IntAMDLDT As Integer
    Dim IntAMDLaengeRFText As Integer
    Dim IntAMDLaengeTaktText As Integer
    Dim IntAMDLaengeMultiText As Integer
    Dim AMDTeiler677(8) As Integer
    Dim AMDTeiler800(8) As Integer
    Dim AMDTeiler1066(8) As Integer
    Dim AMDTeiler533(8) As Integer
    Dim AMDTeiler677Bruch(5) As String
    Dim AMDTeiler533Bruch(5) As String
    Dim AMDTeiler800Bruch(5) As String
    Dim AMDTeiler1066Bruch(5) As String
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public Sprache As String
    Friend WithEvents ComboBrisbane As System.Windows.Forms.ComboBox
    Friend WithEvents ComboWindsor As System.Windows.Forms.ComboBox
    Public Standardtakt As Integer
    Dim BE As Integer
    Dim AMDAusgewaehlt As Integer
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents IntelTaktPlus As System.Windows.Forms.Button
    Friend WithEvents IntelTaktMinus As System.Windows.Forms.Button
    Friend WithEvents IntelFSBPlus As System.Windows.Forms.Button
    Friend WithEvents IntelMultiPlus As System.Windows.Forms.Button
    Friend WithEvents AMDTaktPlus As System.Windows.Forms.Button
    Friend WithEvents AMDRFPlus As System.Windows.Forms.Button
    Friend WithEvents AMDMultiPlus As System.Windows.Forms.Button
    Friend WithEvents IntelFSBMinus As System.Windows.Forms.Button
    Friend WithEvents IntelMultiMinus As System.Windows.Forms.Button
    Friend WithEvents AMDTaktMinus As System.Windows.Forms.Button
    Friend WithEvents AMDRFMinus As System.Windows.Forms.Button
    Friend WithEvents AMDMultiMinus As System.Windows.Forms.Button
    Friend WithEvents cmdTDPberechnen As System.Windows.Forms.Button
    Friend WithEvents txtCache As System.Windows.Forms.TextBox
    Friend WithEvents lblCache As System.Windows.Forms.Label

End Class
