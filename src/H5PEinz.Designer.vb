Partial Class H5PEinz
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PEinz))
		Me.GroupEinzAbrjVorjAlle = New System.Windows.Forms.GroupBox()
		Me.LblEinzAbrjVorjHilfe = New System.Windows.Forms.Label()
		Me.RadioEinzAbrjVorj = New System.Windows.Forms.RadioButton()
		Me.LblEinzAbrJHilfe = New System.Windows.Forms.Label()
		Me.LblEinzVorjHilfe = New System.Windows.Forms.Label()
		Me.RadioEinzAbrj = New System.Windows.Forms.RadioButton()
		Me.RadioEinzVorj = New System.Windows.Forms.RadioButton()
		Me.LblEinzUeb1 = New System.Windows.Forms.Label()
		Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
		Me.MnuEinzLoe = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuEinzDruStart = New System.Windows.Forms.ToolStripMenuItem()
		Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
		Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
		Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
		Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuEinzEnde = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
		Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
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
		Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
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
		Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
		Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
		Me.ListViewObjNr = New System.Windows.Forms.ListView()
		Me.ListViewAnzeige = New System.Windows.Forms.ListView()
		Me.ListViewEhtNr = New System.Windows.Forms.ListView()
		Me.GroupEinzAlleEineEht = New System.Windows.Forms.GroupBox()
		Me.RadioEinzAlleEht = New System.Windows.Forms.RadioButton()
		Me.RadioEinzEineEht = New System.Windows.Forms.RadioButton()
		Me.GroupEinzDatumAbMo = New System.Windows.Forms.GroupBox()
		Me.ButtonAnzNeuAbMo = New System.Windows.Forms.Button()
		Me.ButtonAnzNeuDatum = New System.Windows.Forms.Button()
		Me.DTPEinzAbMoBis = New System.Windows.Forms.DateTimePicker()
		Me.DTPEinzAbMoVon = New System.Windows.Forms.DateTimePicker()
		Me.DTPEinzDatumBis = New System.Windows.Forms.DateTimePicker()
		Me.DTPEinzDatumVon = New System.Windows.Forms.DateTimePicker()
		Me.RadioEinzAbMo = New System.Windows.Forms.RadioButton()
		Me.RadioEinzDatum = New System.Windows.Forms.RadioButton()
		Me.LblEinzAbMoBis = New System.Windows.Forms.Label()
		Me.LblEinzDatumBis = New System.Windows.Forms.Label()
		Me.GroupEinzAbrjVorjAlle.SuspendLayout()
		Me.MenuStrip2.SuspendLayout()
		Me.MenuStrip1.SuspendLayout()
		Me.GroupEinzAlleEineEht.SuspendLayout()
		Me.GroupEinzDatumAbMo.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupEinzAbrjVorjAlle
		'
		Me.GroupEinzAbrjVorjAlle.BackColor = System.Drawing.Color.White
		Me.GroupEinzAbrjVorjAlle.Controls.Add(Me.LblEinzAbrjVorjHilfe)
		Me.GroupEinzAbrjVorjAlle.Controls.Add(Me.RadioEinzAbrjVorj)
		Me.GroupEinzAbrjVorjAlle.Controls.Add(Me.LblEinzAbrJHilfe)
		Me.GroupEinzAbrjVorjAlle.Controls.Add(Me.LblEinzVorjHilfe)
		Me.GroupEinzAbrjVorjAlle.Controls.Add(Me.RadioEinzAbrj)
		Me.GroupEinzAbrjVorjAlle.Controls.Add(Me.RadioEinzVorj)
		Me.GroupEinzAbrjVorjAlle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupEinzAbrjVorjAlle.Location = New System.Drawing.Point(14, 163)
		Me.GroupEinzAbrjVorjAlle.Name = "GroupEinzAbrjVorjAlle"
		Me.GroupEinzAbrjVorjAlle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupEinzAbrjVorjAlle.Size = New System.Drawing.Size(382, 97)
		Me.GroupEinzAbrjVorjAlle.TabIndex = 2
		Me.GroupEinzAbrjVorjAlle.TabStop = False
		Me.GroupEinzAbrjVorjAlle.Text = "Die Anzeige der Zahlungen können Sie trennen: "
		'
		'LblEinzAbrjVorjHilfe
		'
		Me.LblEinzAbrjVorjHilfe.AutoSize = True
		Me.LblEinzAbrjVorjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEinzAbrjVorjHilfe.Location = New System.Drawing.Point(253, 70)
		Me.LblEinzAbrjVorjHilfe.Name = "LblEinzAbrjVorjHilfe"
		Me.LblEinzAbrjVorjHilfe.Size = New System.Drawing.Size(20, 21)
		Me.LblEinzAbrjVorjHilfe.TabIndex = 8
		Me.LblEinzAbrjVorjHilfe.Text = "?"
		Me.LblEinzAbrjVorjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'RadioEinzAbrjVorj
		'
		Me.RadioEinzAbrjVorj.AutoSize = True
		Me.RadioEinzAbrjVorj.Location = New System.Drawing.Point(6, 68)
		Me.RadioEinzAbrjVorj.Name = "RadioEinzAbrjVorj"
		Me.RadioEinzAbrjVorj.Size = New System.Drawing.Size(162, 23)
		Me.RadioEinzAbrjVorj.TabIndex = 7
		Me.RadioEinzAbrjVorj.Text = "alle Einzahlungen "
		Me.RadioEinzAbrjVorj.UseVisualStyleBackColor = True
		'
		'LblEinzAbrJHilfe
		'
		Me.LblEinzAbrJHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEinzAbrJHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblEinzAbrJHilfe.Location = New System.Drawing.Point(306, 19)
		Me.LblEinzAbrJHilfe.Name = "LblEinzAbrJHilfe"
		Me.LblEinzAbrJHilfe.Size = New System.Drawing.Size(39, 20)
		Me.LblEinzAbrJHilfe.TabIndex = 6
		Me.LblEinzAbrJHilfe.Text = "?"
		Me.LblEinzAbrJHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblEinzVorjHilfe
		'
		Me.LblEinzVorjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEinzVorjHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblEinzVorjHilfe.Location = New System.Drawing.Point(337, 51)
		Me.LblEinzVorjHilfe.Name = "LblEinzVorjHilfe"
		Me.LblEinzVorjHilfe.Size = New System.Drawing.Size(39, 17)
		Me.LblEinzVorjHilfe.TabIndex = 5
		Me.LblEinzVorjHilfe.Text = "?"
		Me.LblEinzVorjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'RadioEinzAbrj
		'
		Me.RadioEinzAbrj.AutoSize = True
		Me.RadioEinzAbrj.BackColor = System.Drawing.SystemColors.Control
		Me.RadioEinzAbrj.Checked = True
		Me.RadioEinzAbrj.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioEinzAbrj.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RadioEinzAbrj.Location = New System.Drawing.Point(6, 19)
		Me.RadioEinzAbrj.Name = "RadioEinzAbrj"
		Me.RadioEinzAbrj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioEinzAbrj.Size = New System.Drawing.Size(294, 23)
		Me.RadioEinzAbrj.TabIndex = 4
		Me.RadioEinzAbrj.TabStop = True
		Me.RadioEinzAbrj.Text = "Zahlungen für das Abrechnungsjahr "
		Me.RadioEinzAbrj.UseVisualStyleBackColor = False
		'
		'RadioEinzVorj
		'
		Me.RadioEinzVorj.AutoSize = True
		Me.RadioEinzVorj.BackColor = System.Drawing.SystemColors.Control
		Me.RadioEinzVorj.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioEinzVorj.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RadioEinzVorj.Location = New System.Drawing.Point(6, 45)
		Me.RadioEinzVorj.Name = "RadioEinzVorj"
		Me.RadioEinzVorj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioEinzVorj.Size = New System.Drawing.Size(330, 23)
		Me.RadioEinzVorj.TabIndex = 3
		Me.RadioEinzVorj.Text = "Zahlungen für den Vortrag des Vorjahres "
		Me.RadioEinzVorj.UseVisualStyleBackColor = False
		'
		'LblEinzUeb1
		'
		Me.LblEinzUeb1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblEinzUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEinzUeb1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEinzUeb1.ForeColor = System.Drawing.Color.Black
		Me.LblEinzUeb1.Location = New System.Drawing.Point(8, 62)
		Me.LblEinzUeb1.Name = "LblEinzUeb1"
		Me.LblEinzUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEinzUeb1.Size = New System.Drawing.Size(820, 22)
		Me.LblEinzUeb1.TabIndex = 22
		Me.LblEinzUeb1.Text = "LblEinzUeb1"
		Me.LblEinzUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'MenuStrip2
		'
		Me.MenuStrip2.AutoSize = False
		Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
		Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEinzLoe, Me.MnuEinzDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuEinzEnde})
		Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
		Me.MenuStrip2.Name = "MenuStrip2"
		Me.MenuStrip2.ShowItemToolTips = True
		Me.MenuStrip2.Size = New System.Drawing.Size(915, 30)
		Me.MenuStrip2.TabIndex = 7
		'
		'MnuEinzLoe
		'
		Me.MnuEinzLoe.Name = "MnuEinzLoe"
		Me.MnuEinzLoe.Size = New System.Drawing.Size(212, 26)
		Me.MnuEinzLoe.Text = "markierte Zahlungen löschen"
		'
		'MnuEinzDruStart
		'
		Me.MnuEinzDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
		Me.MnuEinzDruStart.Name = "MnuEinzDruStart"
		Me.MnuEinzDruStart.Size = New System.Drawing.Size(165, 26)
		Me.MnuEinzDruStart.Text = "Einzahlungen drucken"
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
		Me.MnuAnzStObj.Name = "MnuAnzStObj"
		Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 26)
		Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
		'
		'MnuAnzEhtStamm
		'
		Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
		Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(217, 26)
		Me.MnuAnzEhtStamm.Text = "Stammdaten Mieter anzeigen"
		'
		'MnuEinzEnde
		'
		Me.MnuEinzEnde.Name = "MnuEinzEnde"
		Me.MnuEinzEnde.Size = New System.Drawing.Size(54, 26)
		Me.MnuEinzEnde.Text = "Ende"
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
		Me.MenuStrip1.Size = New System.Drawing.Size(915, 30)
		Me.MenuStrip1.TabIndex = 8
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'MnuSt
		'
		Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator6, Me.MnuStEht, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator9, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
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
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
		'
		'MnuStEht
		'
		Me.MnuStEht.Name = "MnuStEht"
		Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
		Me.MnuStEht.Text = "MnuStEht"
		'
		'ToolStripSeparator8
		'
		Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
		Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
		'
		'MnuStVKto
		'
		Me.MnuStVKto.Name = "MnuStVKto"
		Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
		Me.MnuStVKto.Text = "MnuStVKto"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
		'
		'MnuStAnw
		'
		Me.MnuStAnw.Name = "MnuStAnw"
		Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
		Me.MnuStAnw.Text = "MnuStAnw"
		'
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		Me.ToolStripSeparator9.Size = New System.Drawing.Size(180, 6)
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
		Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator27, Me.MnuJourHaus, Me.ToolStripSeparator3, Me.MnuAusEinz, Me.ToolStripSeparator26, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt})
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
		'ToolStripSeparator27
		'
		Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
		Me.ToolStripSeparator27.Size = New System.Drawing.Size(181, 6)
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
		Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator30, Me.MnuAbrAbr})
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
		Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator11, Me.MnuAnsichtBsFontMenus})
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
		'ToolStripSeparator10
		'
		Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
		Me.ToolStripSeparator10.Size = New System.Drawing.Size(327, 6)
		'
		'MnuAnsichtBsFontFelder
		'
		Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
		Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
		Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
		'
		'ToolStripSeparator11
		'
		Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
		Me.ToolStripSeparator11.Size = New System.Drawing.Size(327, 6)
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
		'ListViewObjNr
		'
		Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewObjNr.FullRowSelect = True
		Me.ListViewObjNr.GridLines = True
		Me.ListViewObjNr.HideSelection = False
		Me.ListViewObjNr.Location = New System.Drawing.Point(14, 88)
		Me.ListViewObjNr.MultiSelect = False
		Me.ListViewObjNr.Name = "ListViewObjNr"
		Me.ListViewObjNr.Size = New System.Drawing.Size(360, 69)
		Me.ListViewObjNr.TabIndex = 0
		Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
		Me.ListViewObjNr.View = System.Windows.Forms.View.Details
		'
		'ListViewAnzeige
		'
		Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewAnzeige.FullRowSelect = True
		Me.ListViewAnzeige.GridLines = True
		Me.ListViewAnzeige.HideSelection = False
		Me.ListViewAnzeige.Location = New System.Drawing.Point(14, 359)
		Me.ListViewAnzeige.Name = "ListViewAnzeige"
		Me.ListViewAnzeige.Size = New System.Drawing.Size(672, 97)
		Me.ListViewAnzeige.TabIndex = 4
		Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
		Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
		'
		'ListViewEhtNr
		'
		Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewEhtNr.FullRowSelect = True
		Me.ListViewEhtNr.GridLines = True
		Me.ListViewEhtNr.HideSelection = False
		Me.ListViewEhtNr.Location = New System.Drawing.Point(411, 88)
		Me.ListViewEhtNr.MultiSelect = False
		Me.ListViewEhtNr.Name = "ListViewEhtNr"
		Me.ListViewEhtNr.Size = New System.Drawing.Size(417, 69)
		Me.ListViewEhtNr.TabIndex = 77
		Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
		Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
		'
		'GroupEinzAlleEineEht
		'
		Me.GroupEinzAlleEineEht.BackColor = System.Drawing.Color.White
		Me.GroupEinzAlleEineEht.Controls.Add(Me.RadioEinzAlleEht)
		Me.GroupEinzAlleEineEht.Controls.Add(Me.RadioEinzEineEht)
		Me.GroupEinzAlleEineEht.Location = New System.Drawing.Point(411, 163)
		Me.GroupEinzAlleEineEht.Name = "GroupEinzAlleEineEht"
		Me.GroupEinzAlleEineEht.Size = New System.Drawing.Size(306, 74)
		Me.GroupEinzAlleEineEht.TabIndex = 79
		Me.GroupEinzAlleEineEht.TabStop = False
		Me.GroupEinzAlleEineEht.Text = "Anzeige für alle oder einzelne Mieter ?"
		'
		'RadioEinzAlleEht
		'
		Me.RadioEinzAlleEht.AutoSize = True
		Me.RadioEinzAlleEht.BackColor = System.Drawing.Color.WhiteSmoke
		Me.RadioEinzAlleEht.Checked = True
		Me.RadioEinzAlleEht.Location = New System.Drawing.Point(5, 15)
		Me.RadioEinzAlleEht.Name = "RadioEinzAlleEht"
		Me.RadioEinzAlleEht.Size = New System.Drawing.Size(213, 23)
		Me.RadioEinzAlleEht.TabIndex = 7
		Me.RadioEinzAlleEht.TabStop = True
		Me.RadioEinzAlleEht.Text = "Einzahlungen aller Mieter"
		Me.RadioEinzAlleEht.UseVisualStyleBackColor = False
		'
		'RadioEinzEineEht
		'
		Me.RadioEinzEineEht.AutoSize = True
		Me.RadioEinzEineEht.BackColor = System.Drawing.Color.WhiteSmoke
		Me.RadioEinzEineEht.Location = New System.Drawing.Point(4, 41)
		Me.RadioEinzEineEht.Name = "RadioEinzEineEht"
		Me.RadioEinzEineEht.Size = New System.Drawing.Size(299, 23)
		Me.RadioEinzEineEht.TabIndex = 8
		Me.RadioEinzEineEht.TabStop = True
		Me.RadioEinzEineEht.Text = "Einzahlungen des markierten Mieters"
		Me.RadioEinzEineEht.UseVisualStyleBackColor = False
		'
		'GroupEinzDatumAbMo
		'
		Me.GroupEinzDatumAbMo.BackColor = System.Drawing.Color.White
		Me.GroupEinzDatumAbMo.Controls.Add(Me.ButtonAnzNeuAbMo)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.ButtonAnzNeuDatum)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.DTPEinzAbMoBis)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.DTPEinzAbMoVon)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.DTPEinzDatumBis)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.DTPEinzDatumVon)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.RadioEinzAbMo)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.RadioEinzDatum)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.LblEinzAbMoBis)
		Me.GroupEinzDatumAbMo.Controls.Add(Me.LblEinzDatumBis)
		Me.GroupEinzDatumAbMo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupEinzDatumAbMo.Location = New System.Drawing.Point(38, 266)
		Me.GroupEinzDatumAbMo.Name = "GroupEinzDatumAbMo"
		Me.GroupEinzDatumAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupEinzDatumAbMo.Size = New System.Drawing.Size(748, 87)
		Me.GroupEinzDatumAbMo.TabIndex = 80
		Me.GroupEinzDatumAbMo.TabStop = False
		Me.GroupEinzDatumAbMo.Text = "Anzeige nach Buchungsdatum oder Abrechnungsmonat ?"
		'
		'ButtonAnzNeuAbMo
		'
		Me.ButtonAnzNeuAbMo.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonAnzNeuAbMo.ForeColor = System.Drawing.Color.Black
		Me.ButtonAnzNeuAbMo.Location = New System.Drawing.Point(472, 44)
		Me.ButtonAnzNeuAbMo.Name = "ButtonAnzNeuAbMo"
		Me.ButtonAnzNeuAbMo.Size = New System.Drawing.Size(97, 26)
		Me.ButtonAnzNeuAbMo.TabIndex = 13
		Me.ButtonAnzNeuAbMo.Text = "Anzeige neu"
		Me.ButtonAnzNeuAbMo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ButtonAnzNeuAbMo.UseVisualStyleBackColor = False
		'
		'ButtonAnzNeuDatum
		'
		Me.ButtonAnzNeuDatum.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonAnzNeuDatum.ForeColor = System.Drawing.Color.Black
		Me.ButtonAnzNeuDatum.Location = New System.Drawing.Point(472, 20)
		Me.ButtonAnzNeuDatum.Name = "ButtonAnzNeuDatum"
		Me.ButtonAnzNeuDatum.Size = New System.Drawing.Size(97, 23)
		Me.ButtonAnzNeuDatum.TabIndex = 9
		Me.ButtonAnzNeuDatum.Text = "Anzeige neu"
		Me.ButtonAnzNeuDatum.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ButtonAnzNeuDatum.UseVisualStyleBackColor = False
		'
		'DTPEinzAbMoBis
		'
		Me.DTPEinzAbMoBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPEinzAbMoBis.Location = New System.Drawing.Point(333, 41)
		Me.DTPEinzAbMoBis.Name = "DTPEinzAbMoBis"
		Me.DTPEinzAbMoBis.Size = New System.Drawing.Size(118, 27)
		Me.DTPEinzAbMoBis.TabIndex = 12
		'
		'DTPEinzAbMoVon
		'
		Me.DTPEinzAbMoVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPEinzAbMoVon.Location = New System.Drawing.Point(142, 44)
		Me.DTPEinzAbMoVon.Name = "DTPEinzAbMoVon"
		Me.DTPEinzAbMoVon.Size = New System.Drawing.Size(127, 27)
		Me.DTPEinzAbMoVon.TabIndex = 11
		'
		'DTPEinzDatumBis
		'
		Me.DTPEinzDatumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPEinzDatumBis.Location = New System.Drawing.Point(333, 18)
		Me.DTPEinzDatumBis.Name = "DTPEinzDatumBis"
		Me.DTPEinzDatumBis.Size = New System.Drawing.Size(118, 27)
		Me.DTPEinzDatumBis.TabIndex = 8
		'
		'DTPEinzDatumVon
		'
		Me.DTPEinzDatumVon.CalendarMonthBackground = System.Drawing.SystemColors.Control
		Me.DTPEinzDatumVon.CalendarTitleBackColor = System.Drawing.SystemColors.Control
		Me.DTPEinzDatumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPEinzDatumVon.Location = New System.Drawing.Point(142, 16)
		Me.DTPEinzDatumVon.Name = "DTPEinzDatumVon"
		Me.DTPEinzDatumVon.Size = New System.Drawing.Size(127, 27)
		Me.DTPEinzDatumVon.TabIndex = 7
		'
		'RadioEinzAbMo
		'
		Me.RadioEinzAbMo.BackColor = System.Drawing.Color.WhiteSmoke
		Me.RadioEinzAbMo.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioEinzAbMo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RadioEinzAbMo.Location = New System.Drawing.Point(7, 43)
		Me.RadioEinzAbMo.Name = "RadioEinzAbMo"
		Me.RadioEinzAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioEinzAbMo.Size = New System.Drawing.Size(123, 28)
		Me.RadioEinzAbMo.TabIndex = 10
		Me.RadioEinzAbMo.Text = "Monat von "
		Me.RadioEinzAbMo.UseVisualStyleBackColor = False
		'
		'RadioEinzDatum
		'
		Me.RadioEinzDatum.BackColor = System.Drawing.Color.WhiteSmoke
		Me.RadioEinzDatum.Checked = True
		Me.RadioEinzDatum.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioEinzDatum.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RadioEinzDatum.Location = New System.Drawing.Point(7, 18)
		Me.RadioEinzDatum.Name = "RadioEinzDatum"
		Me.RadioEinzDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioEinzDatum.Size = New System.Drawing.Size(123, 23)
		Me.RadioEinzDatum.TabIndex = 6
		Me.RadioEinzDatum.TabStop = True
		Me.RadioEinzDatum.Text = "Datum von "
		Me.RadioEinzDatum.UseVisualStyleBackColor = False
		'
		'LblEinzAbMoBis
		'
		Me.LblEinzAbMoBis.AutoSize = True
		Me.LblEinzAbMoBis.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblEinzAbMoBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEinzAbMoBis.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEinzAbMoBis.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEinzAbMoBis.Location = New System.Drawing.Point(275, 43)
		Me.LblEinzAbMoBis.Name = "LblEinzAbMoBis"
		Me.LblEinzAbMoBis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEinzAbMoBis.Size = New System.Drawing.Size(37, 21)
		Me.LblEinzAbMoBis.TabIndex = 15
		Me.LblEinzAbMoBis.Text = "bis "
		Me.LblEinzAbMoBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblEinzDatumBis
		'
		Me.LblEinzDatumBis.AutoSize = True
		Me.LblEinzDatumBis.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblEinzDatumBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEinzDatumBis.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEinzDatumBis.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEinzDatumBis.Location = New System.Drawing.Point(275, 18)
		Me.LblEinzDatumBis.Name = "LblEinzDatumBis"
		Me.LblEinzDatumBis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEinzDatumBis.Size = New System.Drawing.Size(37, 21)
		Me.LblEinzDatumBis.TabIndex = 16
		Me.LblEinzDatumBis.Text = "bis "
		Me.LblEinzDatumBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'H5PEinz
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(1022, 515)
		Me.Controls.Add(Me.GroupEinzDatumAbMo)
		Me.Controls.Add(Me.GroupEinzAlleEineEht)
		Me.Controls.Add(Me.ListViewEhtNr)
		Me.Controls.Add(Me.ListViewAnzeige)
		Me.Controls.Add(Me.ListViewObjNr)
		Me.Controls.Add(Me.GroupEinzAbrjVorjAlle)
		Me.Controls.Add(Me.LblEinzUeb1)
		Me.Controls.Add(Me.MenuStrip2)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(144, 110)
		Me.MainMenuStrip = Me.MenuStrip1
		Me.MinimizeBox = False
		Me.Name = "H5PEinz"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = " H5PEinz Einzahlungen der Mieter"
		Me.GroupEinzAbrjVorjAlle.ResumeLayout(False)
		Me.GroupEinzAbrjVorjAlle.PerformLayout()
		Me.MenuStrip2.ResumeLayout(False)
		Me.MenuStrip2.PerformLayout()
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.GroupEinzAlleEineEht.ResumeLayout(False)
		Me.GroupEinzAlleEineEht.PerformLayout()
		Me.GroupEinzDatumAbMo.ResumeLayout(False)
		Me.GroupEinzDatumAbMo.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
End Class
