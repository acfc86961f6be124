Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PManA))
        Me.ButtonManASp = New System.Windows.Forms.Button()
        Me.TxtManAEhtVStBetr = New System.Windows.Forms.TextBox()
        Me.TxtManAEhtAnteil = New System.Windows.Forms.TextBox()
        Me.LblManAUeb1 = New System.Windows.Forms.Label()
        Me.LblManAVStBetr = New System.Windows.Forms.Label()
        Me.LblManAAnteil = New System.Windows.Forms.Label()
        Me.LblManABereits = New System.Windows.Forms.Label()
        Me.LblManARest = New System.Windows.Forms.Label()
        Me.LblManABis = New System.Windows.Forms.Label()
        Me.LblManAVon = New System.Windows.Forms.Label()
        Me.LblManASu = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuManADruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuManAEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.DTPManAVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPManABis = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LblManABisHilfe = New System.Windows.Forms.Label()
        Me.LblManASuHilfe = New System.Windows.Forms.Label()
        Me.LblManABereitsHilfe = New System.Windows.Forms.Label()
        Me.LblManASpHilfe = New System.Windows.Forms.Label()
        Me.ButtonManAAnzNeu = New System.Windows.Forms.Button()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.LblManAUeb2 = New System.Windows.Forms.Label()
        Me.LblManAAlphaCodeAnzeige = New System.Windows.Forms.Label()
        Me.LblManAAlphaCode = New System.Windows.Forms.Label()
        Me.LblManAVonHilfe = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonManASp
        '
        Me.ButtonManASp.BackColor = System.Drawing.Color.White
        Me.ButtonManASp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonManASp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonManASp.Location = New System.Drawing.Point(516, 377)
        Me.ButtonManASp.Name = "ButtonManASp"
        Me.ButtonManASp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonManASp.Size = New System.Drawing.Size(94, 26)
        Me.ButtonManASp.TabIndex = 9
        Me.ButtonManASp.Text = "&speichern"
        Me.ButtonManASp.UseVisualStyleBackColor = False
        '
        'TxtManAEhtVStBetr
        '
        Me.TxtManAEhtVStBetr.AcceptsReturn = True
        Me.TxtManAEhtVStBetr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtManAEhtVStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtManAEhtVStBetr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtManAEhtVStBetr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtManAEhtVStBetr.Location = New System.Drawing.Point(702, 347)
        Me.TxtManAEhtVStBetr.MaxLength = 0
        Me.TxtManAEhtVStBetr.Name = "TxtManAEhtVStBetr"
        Me.TxtManAEhtVStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtManAEhtVStBetr.Size = New System.Drawing.Size(72, 27)
        Me.TxtManAEhtVStBetr.TabIndex = 8
        Me.TxtManAEhtVStBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtManAEhtAnteil
        '
        Me.TxtManAEhtAnteil.AcceptsReturn = True
        Me.TxtManAEhtAnteil.BackColor = System.Drawing.SystemColors.Window
        Me.TxtManAEhtAnteil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtManAEhtAnteil.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtManAEhtAnteil.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtManAEhtAnteil.Location = New System.Drawing.Point(626, 348)
        Me.TxtManAEhtAnteil.MaxLength = 0
        Me.TxtManAEhtAnteil.Name = "TxtManAEhtAnteil"
        Me.TxtManAEhtAnteil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtManAEhtAnteil.Size = New System.Drawing.Size(70, 27)
        Me.TxtManAEhtAnteil.TabIndex = 7
        Me.TxtManAEhtAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblManAUeb1
        '
        Me.LblManAUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManAUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManAUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblManAUeb1.Location = New System.Drawing.Point(21, 62)
        Me.LblManAUeb1.Name = "LblManAUeb1"
        Me.LblManAUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManAUeb1.Size = New System.Drawing.Size(600, 20)
        Me.LblManAUeb1.TabIndex = 20
        Me.LblManAUeb1.Text = "LblManAUeb1"
        Me.LblManAUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManAVStBetr
        '
        Me.LblManAVStBetr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManAVStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAVStBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManAVStBetr.ForeColor = System.Drawing.Color.Black
        Me.LblManAVStBetr.Location = New System.Drawing.Point(702, 322)
        Me.LblManAVStBetr.Name = "LblManAVStBetr"
        Me.LblManAVStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManAVStBetr.Size = New System.Drawing.Size(72, 22)
        Me.LblManAVStBetr.TabIndex = 18
        Me.LblManAVStBetr.Text = "VStBetr"
        Me.LblManAVStBetr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManAAnteil
        '
        Me.LblManAAnteil.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManAAnteil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAAnteil.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManAAnteil.ForeColor = System.Drawing.Color.Black
        Me.LblManAAnteil.Location = New System.Drawing.Point(626, 322)
        Me.LblManAAnteil.Name = "LblManAAnteil"
        Me.LblManAAnteil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManAAnteil.Size = New System.Drawing.Size(70, 22)
        Me.LblManAAnteil.TabIndex = 16
        Me.LblManAAnteil.Text = "Anteil"
        Me.LblManAAnteil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManABereits
        '
        Me.LblManABereits.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManABereits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManABereits.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManABereits.ForeColor = System.Drawing.Color.Black
        Me.LblManABereits.Location = New System.Drawing.Point(302, 190)
        Me.LblManABereits.Name = "LblManABereits"
        Me.LblManABereits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManABereits.Size = New System.Drawing.Size(256, 23)
        Me.LblManABereits.TabIndex = 13
        Me.LblManABereits.Text = " bereits aufgeteilt"
        Me.LblManABereits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblManARest
        '
        Me.LblManARest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManARest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManARest.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManARest.ForeColor = System.Drawing.Color.Black
        Me.LblManARest.Location = New System.Drawing.Point(626, 193)
        Me.LblManARest.Name = "LblManARest"
        Me.LblManARest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManARest.Size = New System.Drawing.Size(104, 23)
        Me.LblManARest.TabIndex = 10
        Me.LblManARest.Text = " Rest "
        Me.LblManARest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblManABis
        '
        Me.LblManABis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManABis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManABis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManABis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblManABis.Location = New System.Drawing.Point(588, 158)
        Me.LblManABis.Name = "LblManABis"
        Me.LblManABis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManABis.Size = New System.Drawing.Size(41, 23)
        Me.LblManABis.TabIndex = 12
        Me.LblManABis.Text = "bis "
        Me.LblManABis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManAVon
        '
        Me.LblManAVon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManAVon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAVon.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManAVon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblManAVon.Location = New System.Drawing.Point(21, 156)
        Me.LblManAVon.Name = "LblManAVon"
        Me.LblManAVon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManAVon.Size = New System.Drawing.Size(379, 23)
        Me.LblManAVon.TabIndex = 11
        Me.LblManAVon.Text = "Abrechnungsmonate von "
        Me.LblManAVon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblManASu
        '
        Me.LblManASu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManASu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManASu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblManASu.ForeColor = System.Drawing.Color.Black
        Me.LblManASu.Location = New System.Drawing.Point(8, 192)
        Me.LblManASu.Name = "LblManASu"
        Me.LblManASu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblManASu.Size = New System.Drawing.Size(214, 23)
        Me.LblManASu.TabIndex = 9
        Me.LblManASu.Text = " NK / Bk-Summe "
        Me.LblManASu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuManADruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzObjAu, Me.MnuManAEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(924, 30)
        Me.MenuStrip2.TabIndex = 22
        '
        'MnuManADruStart
        '
        Me.MnuManADruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
        Me.MnuManADruStart.Name = "MnuManADruStart"
        Me.MnuManADruStart.Size = New System.Drawing.Size(162, 26)
        Me.MnuManADruStart.Text = "Aufteilungen drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(183, 6)
        '
        'Drucken
        '
        Me.Drucken.Name = "Drucken"
        Me.Drucken.Size = New System.Drawing.Size(186, 26)
        Me.Drucken.Text = "drucken"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator30, Me.ToolStripSeparator31})
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 26)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(63, 6)
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(63, 6)
        '
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(217, 26)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Mieter anzeigen"
        '
        'MnuAnzObjAu
        '
        Me.MnuAnzObjAu.Name = "MnuAnzObjAu"
        Me.MnuAnzObjAu.Size = New System.Drawing.Size(181, 26)
        Me.MnuAnzObjAu.Text = "Ausgabekonto anzeigen"
        '
        'MnuManAEnde
        '
        Me.MnuManAEnde.Name = "MnuManAEnde"
        Me.MnuManAEnde.Size = New System.Drawing.Size(54, 26)
        Me.MnuManAEnde.Text = "Ende"
        '
        'DTPManAVon
        '
        Me.DTPManAVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPManAVon.Location = New System.Drawing.Point(406, 156)
        Me.DTPManAVon.Name = "DTPManAVon"
        Me.DTPManAVon.ShowCheckBox = True
        Me.DTPManAVon.Size = New System.Drawing.Size(137, 27)
        Me.DTPManAVon.TabIndex = 3
        '
        'DTPManABis
        '
        Me.DTPManABis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPManABis.Location = New System.Drawing.Point(635, 156)
        Me.DTPManABis.Name = "DTPManABis"
        Me.DTPManABis.ShowCheckBox = True
        Me.DTPManABis.Size = New System.Drawing.Size(136, 27)
        Me.DTPManABis.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(822, 30)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator9, Me.MnuStEht, Me.ToolStripSeparator7, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 26)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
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
        Me.MnuBuch.Size = New System.Drawing.Size(82, 26)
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator6, Me.MnuJourHaus, Me.ToolStripSeparator10, Me.MnuAusEinz, Me.ToolStripSeparator26, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 26)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuJourAlle
        '
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourAlle.Text = "MnuJourAlle"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(181, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourHaus.Text = "MnuJourHaus"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusEinz
        '
        Me.MnuAusEinz.Name = "MnuAusEinz"
        Me.MnuAusEinz.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusEinz.Text = "MnuAusEinz"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator3, Me.MnuAbrAbr})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 26)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator35, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 26)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator11, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator12, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 26)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'LblManABisHilfe
        '
        Me.LblManABisHilfe.BackColor = System.Drawing.Color.White
        Me.LblManABisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManABisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblManABisHilfe.Location = New System.Drawing.Point(777, 159)
        Me.LblManABisHilfe.Name = "LblManABisHilfe"
        Me.LblManABisHilfe.Size = New System.Drawing.Size(26, 25)
        Me.LblManABisHilfe.TabIndex = 26
        Me.LblManABisHilfe.Text = "?"
        Me.LblManABisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManASuHilfe
        '
        Me.LblManASuHilfe.BackColor = System.Drawing.Color.White
        Me.LblManASuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManASuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblManASuHilfe.Location = New System.Drawing.Point(228, 193)
        Me.LblManASuHilfe.Name = "LblManASuHilfe"
        Me.LblManASuHilfe.Size = New System.Drawing.Size(39, 20)
        Me.LblManASuHilfe.TabIndex = 30
        Me.LblManASuHilfe.Text = "?"
        Me.LblManASuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManABereitsHilfe
        '
        Me.LblManABereitsHilfe.BackColor = System.Drawing.Color.White
        Me.LblManABereitsHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManABereitsHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblManABereitsHilfe.Location = New System.Drawing.Point(588, 193)
        Me.LblManABereitsHilfe.Name = "LblManABereitsHilfe"
        Me.LblManABereitsHilfe.Size = New System.Drawing.Size(26, 20)
        Me.LblManABereitsHilfe.TabIndex = 31
        Me.LblManABereitsHilfe.Text = "?"
        Me.LblManABereitsHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManASpHilfe
        '
        Me.LblManASpHilfe.BackColor = System.Drawing.Color.White
        Me.LblManASpHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManASpHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblManASpHilfe.Location = New System.Drawing.Point(835, 324)
        Me.LblManASpHilfe.Name = "LblManASpHilfe"
        Me.LblManASpHilfe.Size = New System.Drawing.Size(27, 20)
        Me.LblManASpHilfe.TabIndex = 32
        Me.LblManASpHilfe.Text = "?"
        Me.LblManASpHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonManAAnzNeu
        '
        Me.ButtonManAAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonManAAnzNeu.Location = New System.Drawing.Point(809, 157)
        Me.ButtonManAAnzNeu.Name = "ButtonManAAnzNeu"
        Me.ButtonManAAnzNeu.Size = New System.Drawing.Size(115, 27)
        Me.ButtonManAAnzNeu.TabIndex = 5
        Me.ButtonManAAnzNeu.Text = "Anzeige neu"
        Me.ButtonManAAnzNeu.UseVisualStyleBackColor = False
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(21, 86)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(264, 67)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewVKtoNr
        '
        Me.ListViewVKtoNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.GridLines = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.ListViewVKtoNr.Location = New System.Drawing.Point(302, 86)
        Me.ListViewVKtoNr.MultiSelect = False
        Me.ListViewVKtoNr.Name = "ListViewVKtoNr"
        Me.ListViewVKtoNr.Size = New System.Drawing.Size(291, 64)
        Me.ListViewVKtoNr.TabIndex = 1
        Me.ListViewVKtoNr.UseCompatibleStateImageBehavior = False
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(8, 307)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(496, 66)
        Me.ListViewEhtNr.TabIndex = 6
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'LblManAUeb2
        '
        Me.LblManAUeb2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManAUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAUeb2.ForeColor = System.Drawing.Color.Black
        Me.LblManAUeb2.Location = New System.Drawing.Point(8, 271)
        Me.LblManAUeb2.Name = "LblManAUeb2"
        Me.LblManAUeb2.Size = New System.Drawing.Size(496, 33)
        Me.LblManAUeb2.TabIndex = 38
        Me.LblManAUeb2.Text = "LblManAUeb2"
        Me.LblManAUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblManAAlphaCodeAnzeige
        '
        Me.LblManAAlphaCodeAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManAAlphaCodeAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAAlphaCodeAnzeige.ForeColor = System.Drawing.Color.Black
        Me.LblManAAlphaCodeAnzeige.Location = New System.Drawing.Point(512, 348)
        Me.LblManAAlphaCodeAnzeige.Name = "LblManAAlphaCodeAnzeige"
        Me.LblManAAlphaCodeAnzeige.Size = New System.Drawing.Size(109, 23)
        Me.LblManAAlphaCodeAnzeige.TabIndex = 39
        Me.LblManAAlphaCodeAnzeige.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblManAAlphaCode
        '
        Me.LblManAAlphaCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblManAAlphaCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAAlphaCode.ForeColor = System.Drawing.Color.Black
        Me.LblManAAlphaCode.Location = New System.Drawing.Point(516, 321)
        Me.LblManAAlphaCode.Name = "LblManAAlphaCode"
        Me.LblManAAlphaCode.Size = New System.Drawing.Size(109, 23)
        Me.LblManAAlphaCode.TabIndex = 41
        Me.LblManAAlphaCode.Text = "Alpha-Code"
        Me.LblManAAlphaCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblManAVonHilfe
        '
        Me.LblManAVonHilfe.BackColor = System.Drawing.Color.White
        Me.LblManAVonHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblManAVonHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblManAVonHilfe.Location = New System.Drawing.Point(549, 158)
        Me.LblManAVonHilfe.Name = "LblManAVonHilfe"
        Me.LblManAVonHilfe.Size = New System.Drawing.Size(33, 18)
        Me.LblManAVonHilfe.TabIndex = 42
        Me.LblManAVonHilfe.Text = "?"
        Me.LblManAVonHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PManA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(993, 539)
        Me.Controls.Add(Me.LblManAVonHilfe)
        Me.Controls.Add(Me.LblManAAlphaCode)
        Me.Controls.Add(Me.LblManAAlphaCodeAnzeige)
        Me.Controls.Add(Me.LblManAUeb2)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ButtonManAAnzNeu)
        Me.Controls.Add(Me.LblManASpHilfe)
        Me.Controls.Add(Me.LblManABereitsHilfe)
        Me.Controls.Add(Me.LblManASuHilfe)
        Me.Controls.Add(Me.LblManABisHilfe)
        Me.Controls.Add(Me.DTPManABis)
        Me.Controls.Add(Me.DTPManAVon)
        Me.Controls.Add(Me.ButtonManASp)
        Me.Controls.Add(Me.TxtManAEhtVStBetr)
        Me.Controls.Add(Me.TxtManAEhtAnteil)
        Me.Controls.Add(Me.LblManAUeb1)
        Me.Controls.Add(Me.LblManAVStBetr)
        Me.Controls.Add(Me.LblManAAnteil)
        Me.Controls.Add(Me.LblManABereits)
        Me.Controls.Add(Me.LblManARest)
        Me.Controls.Add(Me.LblManABis)
        Me.Controls.Add(Me.LblManAVon)
        Me.Controls.Add(Me.LblManASu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(241, 200)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PManA"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PManA manuelle Verteilung der Nebenkosten"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
