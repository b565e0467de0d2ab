Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Takt = New System.Windows.Forms.TextBox()
        Me.FSB = New System.Windows.Forms.TextBox()
        Me.Multi = New System.Windows.Forms.TextBox()
        Me.FSBQ = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RTakt = New System.Windows.Forms.Button()
        Me.RFSB = New System.Windows.Forms.Button()
        Me.RMulti = New System.Windows.Forms.Button()
        Me.RAM = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Teiler = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ProzessorName = New System.Windows.Forms.ComboBox()
        Me.RamTaktSet = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RamEffekt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTSpec = New System.Windows.Forms.TextBox()
        Me.txtVID = New System.Windows.Forms.TextBox()
        Me.txtHerstellungsprozess = New System.Windows.Forms.TextBox()
        Me.txtTDP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtAMDTakt = New System.Windows.Forms.TextBox()
        Me.txtAMDMulti = New System.Windows.Forms.TextBox()
        Me.txtAMDHTT = New System.Windows.Forms.TextBox()
        Me.txtAMDReferenz = New System.Windows.Forms.TextBox()
        Me.txtAMDLDTMulti = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboAMDKern = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdAMDTakt = New System.Windows.Forms.Button()
        Me.cmdAMDMulti = New System.Windows.Forms.Button()
        Me.cmdAMDReferenz = New System.Windows.Forms.Button()
        Me.optIntel = New System.Windows.Forms.RadioButton()
        Me.optAMD = New System.Windows.Forms.RadioButton()
        Me.lblChoose = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBrisbane = New System.Windows.Forms.ComboBox()
        Me.ComboWindsor = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.IntelTaktPlus = New System.Windows.Forms.Button()
        Me.IntelTaktMinus = New System.Windows.Forms.Button()
        Me.IntelFSBPlus = New System.Windows.Forms.Button()
        Me.IntelMultiPlus = New System.Windows.Forms.Button()
        Me.AMDTaktPlus = New System.Windows.Forms.Button()
        Me.AMDRFPlus = New System.Windows.Forms.Button()
        Me.AMDMultiPlus = New System.Windows.Forms.Button()
        Me.IntelFSBMinus = New System.Windows.Forms.Button()
        Me.IntelMultiMinus = New System.Windows.Forms.Button()
        Me.AMDTaktMinus = New System.Windows.Forms.Button()
        Me.AMDRFMinus = New System.Windows.Forms.Button()
        Me.AMDMultiMinus = New System.Windows.Forms.Button()
        Me.cmdTDPberechnen = New System.Windows.Forms.Button()
        Me.txtCache = New System.Windows.Forms.TextBox()
        Me.lblCache = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Takt
        '
        Me.Takt.Location = New System.Drawing.Point(96, 104)
        Me.Takt.Name = "Takt"
        Me.Takt.Size = New System.Drawing.Size(91, 20)
        Me.Takt.TabIndex = 3
        '
        'FSB
        '
        Me.FSB.Location = New System.Drawing.Point(96, 128)
        Me.FSB.Name = "FSB"
        Me.FSB.Size = New System.Drawing.Size(91, 20)
        Me.FSB.TabIndex = 4
        '
        'Multi
        '
        Me.Multi.Location = New System.Drawing.Point(96, 154)
        Me.Multi.Name = "Multi"
        Me.Multi.Size = New System.Drawing.Size(91, 20)
        Me.Multi.TabIndex = 5
        '
        'FSBQ
        '
        Me.FSBQ.Cursor = System.Windows.Forms.Cursors.No
        Me.FSBQ.Location = New System.Drawing.Point(96, 179)
        Me.FSBQ.Name = "FSBQ"
        Me.FSBQ.ReadOnly = True
        Me.FSBQ.Size = New System.Drawing.Size(90, 20)
        Me.FSBQ.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(65, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Takt"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(67, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "FSB"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(65, 157)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Multi"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 182)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "FSB Quadpumped"
        '
        'RTakt
        '
        Me.RTakt.Location = New System.Drawing.Point(237, 105)
        Me.RTakt.Name = "RTakt"
        Me.RTakt.Size = New System.Drawing.Size(65, 19)
        Me.RTakt.TabIndex = 11
        Me.RTakt.Text = "Berechne"
        Me.RTakt.UseVisualStyleBackColor = True
        '
        'RFSB
        '
        Me.RFSB.Location = New System.Drawing.Point(237, 128)
        Me.RFSB.Name = "RFSB"
        Me.RFSB.Size = New System.Drawing.Size(65, 20)
        Me.RFSB.TabIndex = 12
        Me.RFSB.Text = "Berechne"
        Me.RFSB.UseVisualStyleBackColor = True
        '
        'RMulti
        '
        Me.RMulti.Location = New System.Drawing.Point(237, 152)
        Me.RMulti.Name = "RMulti"
        Me.RMulti.Size = New System.Drawing.Size(65, 20)
        Me.RMulti.TabIndex = 13
        Me.RMulti.Text = "Berechne"
        Me.RMulti.UseVisualStyleBackColor = True
        Me.RMulti.Visible = False
        '
        'RAM
        '
        Me.RAM.Location = New System.Drawing.Point(316, 129)
        Me.RAM.Name = "RAM"
        Me.RAM.Size = New System.Drawing.Size(38, 20)
        Me.RAM.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(339, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "RAM-Takt"
        '
        'Teiler
        '
        Me.Teiler.Location = New System.Drawing.Point(342, 166)
        Me.Teiler.Name = "Teiler"
        Me.Teiler.Size = New System.Drawing.Size(53, 20)
        Me.Teiler.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(337, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "RAM-Teiler"
        '
        'ProzessorName
        '
        Me.ProzessorName.FormattingEnabled = True
        Me.ProzessorName.Items.AddRange(New Object() {"E2140", "E2160", "E2180", "E2200", "E2220", "E4300", "E4400", "E4500", "E4600", "E4700", "E6300", "E6320", "E6400", "E6420", "E6540", "E6550", "E6600", "E6700", "E6750", "X6800", "E6850", "E7200", "E8190", "E8200", "E8300", "E8400", "E8500", "Q6600", "Q6700", "Q9300", "Q9450", "Q9550", "QX6700", "QX6800", "QX6850", "QX9650", "QX9770", "QX9775"})
        Me.ProzessorName.Location = New System.Drawing.Point(96, 77)
        Me.ProzessorName.Name = "ProzessorName"
        Me.ProzessorName.Size = New System.Drawing.Size(77, 21)
        Me.ProzessorName.TabIndex = 21
        '
        'RamTaktSet
        '
        Me.RamTaktSet.FormattingEnabled = True
        Me.RamTaktSet.Items.AddRange(New Object() {"DDR2-533", "DDR2-677", "DDR2-800", "DDR2-1066", "DDR3-1066", "DDR3-1333", "DDR3-1600", "DDR3-1800"})
        Me.RamTaktSet.Location = New System.Drawing.Point(316, 93)
        Me.RamTaktSet.Name = "RamTaktSet"
        Me.RamTaktSet.Size = New System.Drawing.Size(100, 21)
        Me.RamTaktSet.TabIndex = 22
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(93, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Wähle deine CPU:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(313, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Und den RAM-Takt:"
        '
        'RamEffekt
        '
        Me.RamEffekt.Location = New System.Drawing.Point(378, 129)
        Me.RamEffekt.Name = "RamEffekt"
        Me.RamEffekt.Size = New System.Drawing.Size(38, 20)
        Me.RamEffekt.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(360, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "/"
        '
        'txtTSpec
        '
        Me.txtTSpec.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTSpec.Location = New System.Drawing.Point(599, 269)
        Me.txtTSpec.Name = "txtTSpec"
        Me.txtTSpec.ReadOnly = True
        Me.txtTSpec.Size = New System.Drawing.Size(100, 20)
        Me.txtTSpec.TabIndex = 27
        '
        'txtVID
        '
        Me.txtVID.Cursor = System.Windows.Forms.Cursors.No
        Me.txtVID.Location = New System.Drawing.Point(454, 269)
        Me.txtVID.Name = "txtVID"
        Me.txtVID.ReadOnly = True
        Me.txtVID.Size = New System.Drawing.Size(100, 20)
        Me.txtVID.TabIndex = 28
        '
        'txtHerstellungsprozess
        '
        Me.txtHerstellungsprozess.Cursor = System.Windows.Forms.Cursors.No
        Me.txtHerstellungsprozess.Location = New System.Drawing.Point(24, 269)
        Me.txtHerstellungsprozess.Name = "txtHerstellungsprozess"
        Me.txtHerstellungsprozess.ReadOnly = True
        Me.txtHerstellungsprozess.Size = New System.Drawing.Size(100, 20)
        Me.txtHerstellungsprozess.TabIndex = 29
        '
        'txtTDP
        '
        Me.txtTDP.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTDP.Location = New System.Drawing.Point(167, 269)
        Me.txtTDP.Name = "txtTDP"
        Me.txtTDP.ReadOnly = True
        Me.txtTDP.Size = New System.Drawing.Size(100, 20)
        Me.txtTDP.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(278, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(193, 20)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Zusätzliche Informationen"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 253)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Herstellungsprozess"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(455, 253)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "VID Voltage Range"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(202, 253)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "TDP"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(596, 253)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Thermal Specification"
        '
        'txtAMDTakt
        '
        Me.txtAMDTakt.Location = New System.Drawing.Point(477, 104)
        Me.txtAMDTakt.Name = "txtAMDTakt"
        Me.txtAMDTakt.Size = New System.Drawing.Size(91, 20)
        Me.txtAMDTakt.TabIndex = 36
        '
        'txtAMDMulti
        '
        Me.txtAMDMulti.Location = New System.Drawing.Point(477, 151)
        Me.txtAMDMulti.Name = "txtAMDMulti"
        Me.txtAMDMulti.Size = New System.Drawing.Size(91, 20)
        Me.txtAMDMulti.TabIndex = 37
        '
        'txtAMDHTT
        '
        Me.txtAMDHTT.Cursor = System.Windows.Forms.Cursors.No
        Me.txtAMDHTT.Location = New System.Drawing.Point(477, 178)
        Me.txtAMDHTT.Name = "txtAMDHTT"
        Me.txtAMDHTT.ReadOnly = True
        Me.txtAMDHTT.Size = New System.Drawing.Size(91, 20)
        Me.txtAMDHTT.TabIndex = 38
        '
        'txtAMDReferenz
        '
        Me.txtAMDReferenz.Location = New System.Drawing.Point(477, 127)
        Me.txtAMDReferenz.Name = "txtAMDReferenz"
        Me.txtAMDReferenz.Size = New System.Drawing.Size(91, 20)
        Me.txtAMDReferenz.TabIndex = 39
        '
        'txtAMDLDTMulti
        '
        Me.txtAMDLDTMulti.Cursor = System.Windows.Forms.Cursors.No
        Me.txtAMDLDTMulti.Location = New System.Drawing.Point(477, 199)
        Me.txtAMDLDTMulti.Name = "txtAMDLDTMulti"
        Me.txtAMDLDTMulti.ReadOnly = True
        Me.txtAMDLDTMulti.Size = New System.Drawing.Size(91, 20)
        Me.txtAMDLDTMulti.TabIndex = 40
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(442, 107)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Takt"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(442, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Multi"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(442, 182)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "HTT"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(425, 132)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "RF-Takt"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(418, 202)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "LDT-Multi"
        '
        'ComboAMDKern
        '
        Me.ComboAMDKern.FormattingEnabled = True
        Me.ComboAMDKern.Items.AddRange(New Object() {"WindsorX2", "BrisbaneX2"})
        Me.ComboAMDKern.Location = New System.Drawing.Point(477, 74)
        Me.ComboAMDKern.Name = "ComboAMDKern"
        Me.ComboAMDKern.Size = New System.Drawing.Size(77, 21)
        Me.ComboAMDKern.TabIndex = 46
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(474, 54)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "CPU-Kern wählen:"
        '
        'cmdAMDTakt
        '
        Me.cmdAMDTakt.Location = New System.Drawing.Point(627, 104)
        Me.cmdAMDTakt.Name = "cmdAMDTakt"
        Me.cmdAMDTakt.Size = New System.Drawing.Size(65, 19)
        Me.cmdAMDTakt.TabIndex = 48
        Me.cmdAMDTakt.Text = "Berechne"
        Me.cmdAMDTakt.UseVisualStyleBackColor = True
        '
        'cmdAMDMulti
        '
        Me.cmdAMDMulti.Location = New System.Drawing.Point(627, 151)
        Me.cmdAMDMulti.Name = "cmdAMDMulti"
        Me.cmdAMDMulti.Size = New System.Drawing.Size(65, 19)
        Me.cmdAMDMulti.TabIndex = 49
        Me.cmdAMDMulti.Text = "Berechne"
        Me.cmdAMDMulti.UseVisualStyleBackColor = True
        Me.cmdAMDMulti.Visible = False
        '
        'cmdAMDReferenz
        '
        Me.cmdAMDReferenz.Location = New System.Drawing.Point(627, 128)
        Me.cmdAMDReferenz.Name = "cmdAMDReferenz"
        Me.cmdAMDReferenz.Size = New System.Drawing.Size(65, 19)
        Me.cmdAMDReferenz.TabIndex = 50
        Me.cmdAMDReferenz.Text = "Berechne"
        Me.cmdAMDReferenz.UseVisualStyleBackColor = True
        '
        'optIntel
        '
        Me.optIntel.AutoSize = True
        Me.optIntel.Checked = True
        Me.optIntel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIntel.Location = New System.Drawing.Point(96, 28)
        Me.optIntel.Name = "optIntel"
        Me.optIntel.Size = New System.Drawing.Size(55, 20)
        Me.optIntel.TabIndex = 51
        Me.optIntel.TabStop = True
        Me.optIntel.Text = "Intel"
        Me.optIntel.UseVisualStyleBackColor = True
        '
        'optAMD
        '
        Me.optAMD.AutoSize = True
        Me.optAMD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAMD.Location = New System.Drawing.Point(477, 28)
        Me.optAMD.Name = "optAMD"
        Me.optAMD.Size = New System.Drawing.Size(59, 20)
        Me.optAMD.TabIndex = 52
        Me.optAMD.Text = "AMD"
        Me.optAMD.UseVisualStyleBackColor = True
        '
        'lblChoose
        '
        Me.lblChoose.AutoSize = True
        Me.lblChoose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChoose.Location = New System.Drawing.Point(339, 28)
        Me.lblChoose.Name = "lblChoose"
        Me.lblChoose.Size = New System.Drawing.Size(45, 18)
        Me.lblChoose.TabIndex = 53
        Me.lblChoose.Text = "Oder"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(733, 24)
        Me.MenuStrip1.TabIndex = 61
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem1.Text = "Einstellungen"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItem2.Text = "About"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItem3.Text = "Sprache"
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        Me.DeutschToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.DeutschToolStripMenuItem.Text = "Deutsch"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItem4.Text = "Beenden"
        '
        'ComboBrisbane
        '
        Me.ComboBrisbane.FormattingEnabled = True
        Me.ComboBrisbane.Items.AddRange(New Object() {"3600+", "4000+", "4200+", "4400+", "4600+", "4800+", "5000+", "5000+ BE", "5200+", "5400+", "5600+", "5800+", "6000+"})
        Me.ComboBrisbane.Location = New System.Drawing.Point(627, 74)
        Me.ComboBrisbane.Name = "ComboBrisbane"
        Me.ComboBrisbane.Size = New System.Drawing.Size(72, 21)
        Me.ComboBrisbane.TabIndex = 62
        Me.ComboBrisbane.Visible = False
        '
        'ComboWindsor
        '
        Me.ComboWindsor.FormattingEnabled = True
        Me.ComboWindsor.Items.AddRange(New Object() {"3600+ EE", "3800+", "3800+ EE", "3800+ EE SFF", "4000+", "4000+ EE", "4200+", "4200+ EE", "4400+", "4400+ EE", "4600+", "4600+ EE", "4800+", "4800+ EE", "5000+", "5000+ EE", "5200+", "5200+ EE", "5400+", "5600+", "6000+", "6400+ BE"})
        Me.ComboWindsor.Location = New System.Drawing.Point(627, 74)
        Me.ComboWindsor.Name = "ComboWindsor"
        Me.ComboWindsor.Size = New System.Drawing.Size(72, 21)
        Me.ComboWindsor.TabIndex = 63
        Me.ComboWindsor.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(611, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 13)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "Und den Namen:"
        Me.Label21.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(276, 305)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(195, 13)
        Me.LinkLabel1.TabIndex = 65
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Please visit official CPUCalc homepage!"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(304, 318)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(124, 13)
        Me.LinkLabel2.TabIndex = 66
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "And register in our forum!"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IntelTaktPlus
        '
        Me.IntelTaktPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelTaktPlus.Location = New System.Drawing.Point(193, 104)
        Me.IntelTaktPlus.Name = "IntelTaktPlus"
        Me.IntelTaktPlus.Size = New System.Drawing.Size(19, 19)
        Me.IntelTaktPlus.TabIndex = 67
        Me.IntelTaktPlus.Text = "+"
        Me.IntelTaktPlus.UseVisualStyleBackColor = True
        '
        'IntelTaktMinus
        '
        Me.IntelTaktMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelTaktMinus.Location = New System.Drawing.Point(212, 104)
        Me.IntelTaktMinus.Name = "IntelTaktMinus"
        Me.IntelTaktMinus.Size = New System.Drawing.Size(19, 19)
        Me.IntelTaktMinus.TabIndex = 68
        Me.IntelTaktMinus.Text = "-"
        Me.IntelTaktMinus.UseVisualStyleBackColor = True
        '
        'IntelFSBPlus
        '
        Me.IntelFSBPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelFSBPlus.Location = New System.Drawing.Point(193, 127)
        Me.IntelFSBPlus.Name = "IntelFSBPlus"
        Me.IntelFSBPlus.Size = New System.Drawing.Size(19, 19)
        Me.IntelFSBPlus.TabIndex = 69
        Me.IntelFSBPlus.Text = "+"
        Me.IntelFSBPlus.UseVisualStyleBackColor = True
        '
        'IntelMultiPlus
        '
        Me.IntelMultiPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelMultiPlus.Location = New System.Drawing.Point(193, 153)
        Me.IntelMultiPlus.Name = "IntelMultiPlus"
        Me.IntelMultiPlus.Size = New System.Drawing.Size(19, 19)
        Me.IntelMultiPlus.TabIndex = 70
        Me.IntelMultiPlus.Text = "+"
        Me.IntelMultiPlus.UseVisualStyleBackColor = True
        Me.IntelMultiPlus.Visible = False
        '
        'AMDTaktPlus
        '
        Me.AMDTaktPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AMDTaktPlus.Location = New System.Drawing.Point(574, 105)
        Me.AMDTaktPlus.Name = "AMDTaktPlus"
        Me.AMDTaktPlus.Size = New System.Drawing.Size(19, 19)
        Me.AMDTaktPlus.TabIndex = 71
        Me.AMDTaktPlus.Text = "+"
        Me.AMDTaktPlus.UseVisualStyleBackColor = True
        '
        'AMDRFPlus
        '
        Me.AMDRFPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AMDRFPlus.Location = New System.Drawing.Point(574, 128)
        Me.AMDRFPlus.Name = "AMDRFPlus"
        Me.AMDRFPlus.Size = New System.Drawing.Size(19, 19)
        Me.AMDRFPlus.TabIndex = 72
        Me.AMDRFPlus.Text = "+"
        Me.AMDRFPlus.UseVisualStyleBackColor = True
        '
        'AMDMultiPlus
        '
        Me.AMDMultiPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AMDMultiPlus.Location = New System.Drawing.Point(574, 152)
        Me.AMDMultiPlus.Name = "AMDMultiPlus"
        Me.AMDMultiPlus.Size = New System.Drawing.Size(19, 19)
        Me.AMDMultiPlus.TabIndex = 73
        Me.AMDMultiPlus.Text = "+"
        Me.AMDMultiPlus.UseVisualStyleBackColor = True
        Me.AMDMultiPlus.Visible = False
        '
        'IntelFSBMinus
        '
        Me.IntelFSBMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelFSBMinus.Location = New System.Drawing.Point(212, 127)
        Me.IntelFSBMinus.Name = "IntelFSBMinus"
        Me.IntelFSBMinus.Size = New System.Drawing.Size(19, 19)
        Me.IntelFSBMinus.TabIndex = 74
        Me.IntelFSBMinus.Text = "-"
        Me.IntelFSBMinus.UseVisualStyleBackColor = True
        '
        'IntelMultiMinus
        '
        Me.IntelMultiMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntelMultiMinus.Location = New System.Drawing.Point(212, 153)
        Me.IntelMultiMinus.Name = "IntelMultiMinus"
        Me.IntelMultiMinus.Size = New System.Drawing.Size(19, 19)
        Me.IntelMultiMinus.TabIndex = 75
        Me.IntelMultiMinus.Text = "-"
        Me.IntelMultiMinus.UseVisualStyleBackColor = True
        Me.IntelMultiMinus.Visible = False
        '
        'AMDTaktMinus
        '
        Me.AMDTaktMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AMDTaktMinus.Location = New System.Drawing.Point(592, 105)
        Me.AMDTaktMinus.Name = "AMDTaktMinus"
        Me.AMDTaktMinus.Size = New System.Drawing.Size(19, 19)
        Me.AMDTaktMinus.TabIndex = 76
        Me.AMDTaktMinus.Text = "-"
        Me.AMDTaktMinus.UseVisualStyleBackColor = True
        '
        'AMDRFMinus
        '
        Me.AMDRFMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AMDRFMinus.Location = New System.Drawing.Point(592, 128)
        Me.AMDRFMinus.Name = "AMDRFMinus"
        Me.AMDRFMinus.Size = New System.Drawing.Size(19, 19)
        Me.AMDRFMinus.TabIndex = 77
        Me.AMDRFMinus.Text = "-"
        Me.AMDRFMinus.UseVisualStyleBackColor = True
        '
        'AMDMultiMinus
        '
        Me.AMDMultiMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AMDMultiMinus.Location = New System.Drawing.Point(592, 152)
        Me.AMDMultiMinus.Name = "AMDMultiMinus"
        Me.AMDMultiMinus.Size = New System.Drawing.Size(19, 19)
        Me.AMDMultiMinus.TabIndex = 78
        Me.AMDMultiMinus.Text = "-"
        Me.AMDMultiMinus.UseVisualStyleBackColor = True
        Me.AMDMultiMinus.Visible = False
        '
        'cmdTDPberechnen
        '
        Me.cmdTDPberechnen.Location = New System.Drawing.Point(551, 306)
        Me.cmdTDPberechnen.Name = "cmdTDPberechnen"
        Me.cmdTDPberechnen.Size = New System.Drawing.Size(141, 25)
        Me.cmdTDPberechnen.TabIndex = 79
        Me.cmdTDPberechnen.Text = "TDP berechnen lassen"
        Me.cmdTDPberechnen.UseVisualStyleBackColor = True
        '
        'txtCache
        '
        Me.txtCache.Location = New System.Drawing.Point(316, 269)
        Me.txtCache.Name = "txtCache"
        Me.txtCache.ReadOnly = True
        Me.txtCache.Size = New System.Drawing.Size(100, 20)
        Me.txtCache.TabIndex = 80
        '
        'lblCache
        '
        Me.lblCache.AutoSize = True
        Me.lblCache.Location = New System.Drawing.Point(339, 253)
        Me.lblCache.Name = "lblCache"
        Me.lblCache.Size = New System.Drawing.Size(53, 13)
        Me.lblCache.TabIndex = 81
        Me.lblCache.Text = "L2-Cache"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(733, 336)
        Me.Controls.Add(Me.lblCache)
        Me.Controls.Add(Me.txtCache)
        Me.Controls.Add(Me.cmdTDPberechnen)
        Me.Controls.Add(Me.AMDMultiMinus)
        Me.Controls.Add(Me.AMDRFMinus)
        Me.Controls.Add(Me.AMDTaktMinus)
        Me.Controls.Add(Me.IntelMultiMinus)
        Me.Controls.Add(Me.IntelFSBMinus)
        Me.Controls.Add(Me.AMDMultiPlus)
        Me.Controls.Add(Me.AMDRFPlus)
        Me.Controls.Add(Me.AMDTaktPlus)
        Me.Controls.Add(Me.IntelMultiPlus)
        Me.Controls.Add(Me.IntelFSBPlus)
        Me.Controls.Add(Me.IntelTaktMinus)
        Me.Controls.Add(Me.IntelTaktPlus)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ComboWindsor)
        Me.Controls.Add(Me.ComboBrisbane)
        Me.Controls.Add(Me.lblChoose)
        Me.Controls.Add(Me.optAMD)
        Me.Controls.Add(Me.optIntel)
        Me.Controls.Add(Me.cmdAMDReferenz)
        Me.Controls.Add(Me.cmdAMDMulti)
        Me.Controls.Add(Me.cmdAMDTakt)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ComboAMDKern)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtAMDLDTMulti)
        Me.Controls.Add(Me.txtAMDReferenz)
        Me.Controls.Add(Me.txtAMDHTT)
        Me.Controls.Add(Me.txtAMDMulti)
        Me.Controls.Add(Me.txtAMDTakt)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtTDP)
        Me.Controls.Add(Me.txtHerstellungsprozess)
        Me.Controls.Add(Me.txtVID)
        Me.Controls.Add(Me.txtTSpec)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RamEffekt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.RamTaktSet)
        Me.Controls.Add(Me.ProzessorName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Teiler)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.RAM)
        Me.Controls.Add(Me.RMulti)
        Me.Controls.Add(Me.RFSB)
        Me.Controls.Add(Me.RTakt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FSBQ)
        Me.Controls.Add(Me.Multi)
        Me.Controls.Add(Me.FSB)
        Me.Controls.Add(Me.Takt)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "CPU Calc 1.6 by Sample_Author"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
