<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TDPForm
    Inherits System.Windows.Forms.Form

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtTaktNormal = New System.Windows.Forms.TextBox()
        Me.txtSpannungNormal = New System.Windows.Forms.TextBox()
        Me.txtTDPNormal = New System.Windows.Forms.TextBox()
        Me.txtOCTakt = New System.Windows.Forms.TextBox()
        Me.txtOCSpannung = New System.Windows.Forms.TextBox()
        Me.txtOCTDP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdTDPberechnen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtTaktNormal
        '
        Me.txtTaktNormal.Location = New System.Drawing.Point(133, 23)
        Me.txtTaktNormal.Name = "txtTaktNormal"
        Me.txtTaktNormal.Size = New System.Drawing.Size(88, 20)
        Me.txtTaktNormal.TabIndex = 0
        '
        'txtSpannungNormal
        '
        Me.txtSpannungNormal.Location = New System.Drawing.Point(133, 49)
        Me.txtSpannungNormal.Name = "txtSpannungNormal"
        Me.txtSpannungNormal.Size = New System.Drawing.Size(88, 20)
        Me.txtSpannungNormal.TabIndex = 1
        '
        'txtTDPNormal
        '
        Me.txtTDPNormal.Location = New System.Drawing.Point(133, 75)
        Me.txtTDPNormal.Name = "txtTDPNormal"
        Me.txtTDPNormal.Size = New System.Drawing.Size(88, 20)
        Me.txtTDPNormal.TabIndex = 2
        '
        'txtOCTakt
        '
        Me.txtOCTakt.Location = New System.Drawing.Point(133, 121)
        Me.txtOCTakt.Name = "txtOCTakt"
        Me.txtOCTakt.Size = New System.Drawing.Size(88, 20)
        Me.txtOCTakt.TabIndex = 3
        '
        'txtOCSpannung
        '
        Me.txtOCSpannung.Location = New System.Drawing.Point(133, 147)
        Me.txtOCSpannung.Name = "txtOCSpannung"
        Me.txtOCSpannung.Size = New System.Drawing.Size(88, 20)
        Me.txtOCSpannung.TabIndex = 4
        '
        'txtOCTDP
        '
        Me.txtOCTDP.Location = New System.Drawing.Point(133, 173)
        Me.txtOCTDP.Name = "txtOCTDP"
        Me.txtOCTDP.Size = New System.Drawing.Size(88, 20)
        Me.txtOCTDP.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Standardtakt"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Standardspannung"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "StandardTDP"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "OC-Takt"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "OC-Spannung"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(34, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "OC-TDP"
        '
        'cmdTDPberechnen
        '
        Me.cmdTDPberechnen.Enabled = False
        Me.cmdTDPberechnen.Location = New System.Drawing.Point(131, 227)
        Me.cmdTDPberechnen.Name = "cmdTDPberechnen"
        Me.cmdTDPberechnen.Size = New System.Drawing.Size(98, 22)
        Me.cmdTDPberechnen.TabIndex = 12
        Me.cmdTDPberechnen.Text = "TDP berechnen"
        Me.cmdTDPberechnen.UseVisualStyleBackColor = True
        '
        'TDPForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.cmdTDPberechnen)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOCTDP)
        Me.Controls.Add(Me.txtOCSpannung)
        Me.Controls.Add(Me.txtOCTakt)
        Me.Controls.Add(Me.txtTDPNormal)
        Me.Controls.Add(Me.txtSpannungNormal)
        Me.Controls.Add(Me.txtTaktNormal)
        Me.Name = "TDPForm"
        Me.Text = "TDPCalc"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTaktNormal As System.Windows.Forms.TextBox
    Friend WithEvents txtSpannungNormal As System.Windows.Forms.TextBox
    Friend WithEvents txtTDPNormal As System.Windows.Forms.TextBox
    Friend WithEvents txtOCTakt As System.Windows.Forms.TextBox
    Friend WithEvents txtOCSpannung As System.Windows.Forms.TextBox
    Friend WithEvents txtOCTDP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdTDPberechnen As System.Windows.Forms.Button
End Class
