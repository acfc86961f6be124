Partial Friend Class H5PAnw
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form-Designer generierter Code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupAnwBkNk = New System.Windows.Forms.GroupBox()
        Me.RadioAnwNk = New System.Windows.Forms.RadioButton()
        Me.RadioAnwBk = New System.Windows.Forms.RadioButton()
        Me.ButtonAnwSp = New System.Windows.Forms.Button()
        Me.TxtAnwName1 = New System.Windows.Forms.TextBox()
        Me.TxtAnwNr = New System.Windows.Forms.TextBox()
        Me.TxtAnwOrt = New System.Windows.Forms.TextBox()
        Me.TxtAnwTel = New System.Windows.Forms.TextBox()
        Me.TxtAnwStr = New System.Windows.Forms.TextBox()
        Me.TxtAnwPLZ = New System.Windows.Forms.TextBox()
        Me.TxtAnwName2 = New System.Windows.Forms.TextBox()
        Me.LblAnwUeb2 = New System.Windows.Forms.Label()
        Me.LblAnwUeb1 = New System.Windows.Forms.Label()
        Me.LblAnwStr = New System.Windows.Forms.Label()
        Me.LblAnwNr = New System.Windows.Forms.Label()
        Me.LblAnwTel = New System.Windows.Forms.Label()
        Me.LblAnwPLZOrt = New System.Windows.Forms.Label()
        Me.LblAnwName2 = New System.Windows.Forms.Label()
        Me.LblAnwName1 = New System.Windows.Forms.Label()
        Me.LblAnwEMail = New System.Windows.Forms.Label()
        Me.TxtAnwEMail = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMwSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnwErf = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnwLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnwEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.LblAnwNrHilfe = New System.Windows.Forms.Label()
        Me.LblAnwSpEnde = New System.Windows.Forms.Label()
        Me.ListViewAnwNr = New System.Windows.Forms.ListView()
        Me.LblAnwName3 = New System.Windows.Forms.Label()
        Me.LblAnwName4 = New System.Windows.Forms.Label()
        Me.TxtAnwName3 = New System.Windows.Forms.TextBox()
        Me.TxtAnwName4 = New System.Windows.Forms.TextBox()
        Me.ButtonAnwAbbruch = New System.Windows.Forms.Button()
        Me.GroupAnwBkNk.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupAnwBkNk
        '
        Me.GroupAnwBkNk.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAnwBkNk.Controls.Add(Me.RadioAnwNk)
        Me.GroupAnwBkNk.Controls.Add(Me.RadioAnwBk)
        Me.GroupAnwBkNk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAnwBkNk.Location = New System.Drawing.Point(217, 446)
        Me.GroupAnwBkNk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAnwBkNk.Name = "GroupAnwBkNk"
        Me.GroupAnwBkNk.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAnwBkNk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAnwBkNk.Size = New System.Drawing.Size(357, 55)
        Me.GroupAnwBkNk.TabIndex = 11
        Me.GroupAnwBkNk.TabStop = False
        Me.GroupAnwBkNk.Text = "Bezeichnung wählen "
        '
        'RadioAnwNk
        '
        Me.RadioAnwNk.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAnwNk.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAnwNk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAnwNk.Location = New System.Drawing.Point(200, 26)
        Me.RadioAnwNk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAnwNk.Name = "RadioAnwNk"
        Me.RadioAnwNk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAnwNk.Size = New System.Drawing.Size(150, 23)
        Me.RadioAnwNk.TabIndex = 2
        Me.RadioAnwNk.TabStop = True
        Me.RadioAnwNk.Text = "Nebenkosten"
        Me.RadioAnwNk.UseVisualStyleBackColor = False
        '
        'RadioAnwBk
        '
        Me.RadioAnwBk.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAnwBk.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAnwBk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAnwBk.Location = New System.Drawing.Point(13, 23)
        Me.RadioAnwBk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAnwBk.Name = "RadioAnwBk"
        Me.RadioAnwBk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAnwBk.Size = New System.Drawing.Size(161, 23)
        Me.RadioAnwBk.TabIndex = 1
        Me.RadioAnwBk.TabStop = True
        Me.RadioAnwBk.Text = "Betriebskosten"
        Me.RadioAnwBk.UseVisualStyleBackColor = False
        '
        'ButtonAnwSp
        '
        Me.ButtonAnwSp.BackColor = System.Drawing.Color.White
        Me.ButtonAnwSp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonAnwSp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonAnwSp.Location = New System.Drawing.Point(354, 505)
        Me.ButtonAnwSp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonAnwSp.Name = "ButtonAnwSp"
        Me.ButtonAnwSp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonAnwSp.Size = New System.Drawing.Size(112, 26)
        Me.ButtonAnwSp.TabIndex = 12
        Me.ButtonAnwSp.Text = "speichern"
        Me.ButtonAnwSp.UseVisualStyleBackColor = False
        '
        'TxtAnwName1
        '
        Me.TxtAnwName1.AcceptsReturn = True
        Me.TxtAnwName1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnwName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwName1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnwName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnwName1.Location = New System.Drawing.Point(217, 175)
        Me.TxtAnwName1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwName1.MaxLength = 40
        Me.TxtAnwName1.Name = "TxtAnwName1"
        Me.TxtAnwName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnwName1.Size = New System.Drawing.Size(291, 27)
        Me.TxtAnwName1.TabIndex = 2
        '
        'TxtAnwNr
        '
        Me.TxtAnwNr.AcceptsReturn = True
        Me.TxtAnwNr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnwNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwNr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnwNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnwNr.Location = New System.Drawing.Point(243, 140)
        Me.TxtAnwNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwNr.MaxLength = 2
        Me.TxtAnwNr.Name = "TxtAnwNr"
        Me.TxtAnwNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnwNr.Size = New System.Drawing.Size(35, 27)
        Me.TxtAnwNr.TabIndex = 1
        Me.TxtAnwNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtAnwOrt
        '
        Me.TxtAnwOrt.AcceptsReturn = True
        Me.TxtAnwOrt.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnwOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwOrt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnwOrt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnwOrt.Location = New System.Drawing.Point(289, 323)
        Me.TxtAnwOrt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwOrt.MaxLength = 30
        Me.TxtAnwOrt.Name = "TxtAnwOrt"
        Me.TxtAnwOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnwOrt.Size = New System.Drawing.Size(222, 27)
        Me.TxtAnwOrt.TabIndex = 8
        '
        'TxtAnwTel
        '
        Me.TxtAnwTel.AcceptsReturn = True
        Me.TxtAnwTel.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnwTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwTel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnwTel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnwTel.Location = New System.Drawing.Point(220, 349)
        Me.TxtAnwTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwTel.MaxLength = 35
        Me.TxtAnwTel.Name = "TxtAnwTel"
        Me.TxtAnwTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnwTel.Size = New System.Drawing.Size(295, 27)
        Me.TxtAnwTel.TabIndex = 9
        '
        'TxtAnwStr
        '
        Me.TxtAnwStr.AcceptsReturn = True
        Me.TxtAnwStr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnwStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwStr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnwStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnwStr.Location = New System.Drawing.Point(220, 296)
        Me.TxtAnwStr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwStr.MaxLength = 35
        Me.TxtAnwStr.Name = "TxtAnwStr"
        Me.TxtAnwStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnwStr.Size = New System.Drawing.Size(296, 27)
        Me.TxtAnwStr.TabIndex = 6
        '
        'TxtAnwPLZ
        '
        Me.TxtAnwPLZ.AcceptsReturn = True
        Me.TxtAnwPLZ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnwPLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwPLZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnwPLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnwPLZ.Location = New System.Drawing.Point(226, 323)
        Me.TxtAnwPLZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwPLZ.MaxLength = 0
        Me.TxtAnwPLZ.Name = "TxtAnwPLZ"
        Me.TxtAnwPLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnwPLZ.Size = New System.Drawing.Size(66, 27)
        Me.TxtAnwPLZ.TabIndex = 7
        '
        'TxtAnwName2
        '
        Me.TxtAnwName2.AcceptsReturn = True
        Me.TxtAnwName2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnwName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwName2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnwName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnwName2.Location = New System.Drawing.Point(218, 202)
        Me.TxtAnwName2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwName2.MaxLength = 40
        Me.TxtAnwName2.Name = "TxtAnwName2"
        Me.TxtAnwName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnwName2.Size = New System.Drawing.Size(290, 27)
        Me.TxtAnwName2.TabIndex = 3
        '
        'LblAnwUeb2
        '
        Me.LblAnwUeb2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwUeb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwUeb2.ForeColor = System.Drawing.Color.Black
        Me.LblAnwUeb2.Location = New System.Drawing.Point(217, 415)
        Me.LblAnwUeb2.Name = "LblAnwUeb2"
        Me.LblAnwUeb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwUeb2.Size = New System.Drawing.Size(409, 27)
        Me.LblAnwUeb2.TabIndex = 24
        Me.LblAnwUeb2.Text = "Welche Bezeichnung ist bei Ihnen gebräuchlich ?"
        Me.LblAnwUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAnwUeb1
        '
        Me.LblAnwUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblAnwUeb1.Location = New System.Drawing.Point(10, 69)
        Me.LblAnwUeb1.Name = "LblAnwUeb1"
        Me.LblAnwUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwUeb1.Size = New System.Drawing.Size(794, 33)
        Me.LblAnwUeb1.TabIndex = 23
        Me.LblAnwUeb1.Text = "Hier bestimmen Sie die Daten der Hausverwaltung für den Druck im Blattkopf auf Bla" & _
    "nko-Papier."
        Me.LblAnwUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAnwStr
        '
        Me.LblAnwStr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwStr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAnwStr.Location = New System.Drawing.Point(31, 294)
        Me.LblAnwStr.Name = "LblAnwStr"
        Me.LblAnwStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwStr.Size = New System.Drawing.Size(170, 26)
        Me.LblAnwStr.TabIndex = 15
        Me.LblAnwStr.Text = "Straße "
        Me.LblAnwStr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnwNr
        '
        Me.LblAnwNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAnwNr.Location = New System.Drawing.Point(13, 144)
        Me.LblAnwNr.Name = "LblAnwNr"
        Me.LblAnwNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwNr.Size = New System.Drawing.Size(224, 23)
        Me.LblAnwNr.TabIndex = 9
        Me.LblAnwNr.Text = "Hausverwaltung Nr. 1 - 99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  "
        Me.LblAnwNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnwTel
        '
        Me.LblAnwTel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwTel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwTel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAnwTel.Location = New System.Drawing.Point(79, 349)
        Me.LblAnwTel.Name = "LblAnwTel"
        Me.LblAnwTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwTel.Size = New System.Drawing.Size(132, 23)
        Me.LblAnwTel.TabIndex = 13
        Me.LblAnwTel.Text = "Telefon"
        Me.LblAnwTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnwPLZOrt
        '
        Me.LblAnwPLZOrt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwPLZOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwPLZOrt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwPLZOrt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAnwPLZOrt.Location = New System.Drawing.Point(94, 323)
        Me.LblAnwPLZOrt.Name = "LblAnwPLZOrt"
        Me.LblAnwPLZOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwPLZOrt.Size = New System.Drawing.Size(112, 23)
        Me.LblAnwPLZOrt.TabIndex = 12
        Me.LblAnwPLZOrt.Text = "PLZ / Ort "
        Me.LblAnwPLZOrt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnwName2
        '
        Me.LblAnwName2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwName2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAnwName2.Location = New System.Drawing.Point(13, 202)
        Me.LblAnwName2.Name = "LblAnwName2"
        Me.LblAnwName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwName2.Size = New System.Drawing.Size(198, 23)
        Me.LblAnwName2.TabIndex = 11
        Me.LblAnwName2.Text = "Name 2. Zeile  "
        Me.LblAnwName2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnwName1
        '
        Me.LblAnwName1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwName1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAnwName1.Location = New System.Drawing.Point(13, 175)
        Me.LblAnwName1.Name = "LblAnwName1"
        Me.LblAnwName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwName1.Size = New System.Drawing.Size(200, 21)
        Me.LblAnwName1.TabIndex = 10
        Me.LblAnwName1.Text = "Name 1. Zeile  "
        Me.LblAnwName1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnwEMail
        '
        Me.LblAnwEMail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwEMail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwEMail.Location = New System.Drawing.Point(31, 383)
        Me.LblAnwEMail.Name = "LblAnwEMail"
        Me.LblAnwEMail.Size = New System.Drawing.Size(176, 25)
        Me.LblAnwEMail.TabIndex = 26
        Me.LblAnwEMail.Text = "E-Mail "
        Me.LblAnwEMail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtAnwEMail
        '
        Me.TxtAnwEMail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwEMail.Location = New System.Drawing.Point(220, 384)
        Me.TxtAnwEMail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAnwEMail.MaxLength = 40
        Me.TxtAnwEMail.Name = "TxtAnwEMail"
        Me.TxtAnwEMail.Size = New System.Drawing.Size(295, 27)
        Me.TxtAnwEMail.TabIndex = 10
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(946, 33)
        Me.MenuStrip1.TabIndex = 37
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator7, Me.MnuStEht, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 29)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 29)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(174, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(171, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(174, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator26, Me.MnuJourHaus, Me.ToolStripSeparator3, Me.MnuAusEinz, Me.ToolStripSeparator25, Me.MnuAusObjAu, Me.ToolStripSeparator22, Me.MnuAusEinUeb, Me.ToolStripSeparator21, Me.MnuAusVorSt, Me.ToolStripSeparator20, Me.MnuAusMwSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 29)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuJourAlle
        '
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourAlle.Text = "MnuJourAlle"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(181, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourHaus.Text = "MnuJourHaus"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusEinz
        '
        Me.MnuAusEinz.Name = "MnuAusEinz"
        Me.MnuAusEinz.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusEinz.Text = "MnuAusEinz"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusMwSt
        '
        Me.MnuAusMwSt.Name = "MnuAusMwSt"
        Me.MnuAusMwSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusMwSt.Text = "MnuAusMwSt"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator30, Me.MnuAbrAbr})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 29)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator34, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 29)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator6, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 29)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MnuAnwErf
        '
        Me.MnuAnwErf.Name = "MnuAnwErf"
        Me.MnuAnwErf.Size = New System.Drawing.Size(185, 29)
        Me.MnuAnwErf.Text = "Hausverwaltung erfassen"
        '
        'MnuAnwLoe
        '
        Me.MnuAnwLoe.Name = "MnuAnwLoe"
        Me.MnuAnwLoe.Size = New System.Drawing.Size(181, 29)
        Me.MnuAnwLoe.Text = "Hausverwaltung löschen"
        '
        'MnuAnwEnde
        '
        Me.MnuAnwEnde.Name = "MnuAnwEnde"
        Me.MnuAnwEnde.Size = New System.Drawing.Size(54, 29)
        Me.MnuAnwEnde.Text = "Ende"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnwErf, Me.MnuAnwLoe, Me.MnuAnwEnde})
        Me.MenuStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 33)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(946, 33)
        Me.MenuStrip2.TabIndex = 25
        '
        'LblAnwNrHilfe
        '
        Me.LblAnwNrHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblAnwNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnwNrHilfe.Location = New System.Drawing.Point(287, 145)
        Me.LblAnwNrHilfe.Name = "LblAnwNrHilfe"
        Me.LblAnwNrHilfe.Size = New System.Drawing.Size(31, 22)
        Me.LblAnwNrHilfe.TabIndex = 38
        Me.LblAnwNrHilfe.Text = "?"
        Me.LblAnwNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAnwSpEnde
        '
        Me.LblAnwSpEnde.BackColor = System.Drawing.Color.White
        Me.LblAnwSpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwSpEnde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnwSpEnde.Location = New System.Drawing.Point(481, 505)
        Me.LblAnwSpEnde.Name = "LblAnwSpEnde"
        Me.LblAnwSpEnde.Size = New System.Drawing.Size(176, 21)
        Me.LblAnwSpEnde.TabIndex = 42
        Me.LblAnwSpEnde.Text = "speichern  Ende"
        Me.LblAnwSpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewAnwNr
        '
        Me.ListViewAnwNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnwNr.FullRowSelect = True
        Me.ListViewAnwNr.GridLines = True
        Me.ListViewAnwNr.HideSelection = False
        Me.ListViewAnwNr.Location = New System.Drawing.Point(13, 103)
        Me.ListViewAnwNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewAnwNr.MultiSelect = False
        Me.ListViewAnwNr.Name = "ListViewAnwNr"
        Me.ListViewAnwNr.Size = New System.Drawing.Size(669, 38)
        Me.ListViewAnwNr.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewAnwNr.TabIndex = 0
        Me.ListViewAnwNr.UseCompatibleStateImageBehavior = False
        Me.ListViewAnwNr.View = System.Windows.Forms.View.Details
        '
        'LblAnwName3
        '
        Me.LblAnwName3.BackColor = System.Drawing.Color.White
        Me.LblAnwName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwName3.Location = New System.Drawing.Point(31, 229)
        Me.LblAnwName3.Name = "LblAnwName3"
        Me.LblAnwName3.Size = New System.Drawing.Size(183, 27)
        Me.LblAnwName3.TabIndex = 43
        Me.LblAnwName3.Text = "Name 3. Zeile  "
        Me.LblAnwName3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnwName4
        '
        Me.LblAnwName4.BackColor = System.Drawing.Color.White
        Me.LblAnwName4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwName4.Location = New System.Drawing.Point(38, 262)
        Me.LblAnwName4.Name = "LblAnwName4"
        Me.LblAnwName4.Size = New System.Drawing.Size(173, 23)
        Me.LblAnwName4.TabIndex = 44
        Me.LblAnwName4.Text = "Name 4. Zeile  "
        Me.LblAnwName4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtAnwName3
        '
        Me.TxtAnwName3.Location = New System.Drawing.Point(220, 230)
        Me.TxtAnwName3.MaxLength = 40
        Me.TxtAnwName3.Name = "TxtAnwName3"
        Me.TxtAnwName3.Size = New System.Drawing.Size(288, 27)
        Me.TxtAnwName3.TabIndex = 4
        '
        'TxtAnwName4
        '
        Me.TxtAnwName4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnwName4.Location = New System.Drawing.Point(220, 262)
        Me.TxtAnwName4.MaxLength = 40
        Me.TxtAnwName4.Name = "TxtAnwName4"
        Me.TxtAnwName4.Size = New System.Drawing.Size(288, 27)
        Me.TxtAnwName4.TabIndex = 5
        '
        'ButtonAnwAbbruch
        '
        Me.ButtonAnwAbbruch.BackColor = System.Drawing.Color.White
        Me.ButtonAnwAbbruch.Location = New System.Drawing.Point(217, 500)
        Me.ButtonAnwAbbruch.Name = "ButtonAnwAbbruch"
        Me.ButtonAnwAbbruch.Size = New System.Drawing.Size(101, 23)
        Me.ButtonAnwAbbruch.TabIndex = 45
        Me.ButtonAnwAbbruch.Text = "Abbruch"
        Me.ButtonAnwAbbruch.UseVisualStyleBackColor = False
        '
        'H5PAnw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(946, 598)
        Me.Controls.Add(Me.ButtonAnwAbbruch)
        Me.Controls.Add(Me.TxtAnwName4)
        Me.Controls.Add(Me.TxtAnwName3)
        Me.Controls.Add(Me.LblAnwName4)
        Me.Controls.Add(Me.LblAnwName3)
        Me.Controls.Add(Me.ListViewAnwNr)
        Me.Controls.Add(Me.LblAnwSpEnde)
        Me.Controls.Add(Me.LblAnwNrHilfe)
        Me.Controls.Add(Me.TxtAnwEMail)
        Me.Controls.Add(Me.LblAnwEMail)
        Me.Controls.Add(Me.GroupAnwBkNk)
        Me.Controls.Add(Me.ButtonAnwSp)
        Me.Controls.Add(Me.TxtAnwName1)
        Me.Controls.Add(Me.TxtAnwNr)
        Me.Controls.Add(Me.TxtAnwOrt)
        Me.Controls.Add(Me.TxtAnwTel)
        Me.Controls.Add(Me.TxtAnwStr)
        Me.Controls.Add(Me.TxtAnwPLZ)
        Me.Controls.Add(Me.TxtAnwName2)
        Me.Controls.Add(Me.LblAnwUeb2)
        Me.Controls.Add(Me.LblAnwUeb1)
        Me.Controls.Add(Me.LblAnwStr)
        Me.Controls.Add(Me.LblAnwNr)
        Me.Controls.Add(Me.LblAnwTel)
        Me.Controls.Add(Me.LblAnwPLZOrt)
        Me.Controls.Add(Me.LblAnwName2)
        Me.Controls.Add(Me.LblAnwName1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(366, 185)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "H5PAnw"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAnw  Stammdaten der Hausverwaltung"
        Me.GroupAnwBkNk.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
