Partial Class H5PObjAu
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PObjAu))
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuObjAuLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuObjAuDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruStart1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Druckvorschau1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruStartAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckvorschauAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuObjAuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupObjAuAnzeige = New System.Windows.Forms.GroupBox()
        Me.RadioObjAuAlleKonten = New System.Windows.Forms.RadioButton()
        Me.RadioObjAuEinKonto = New System.Windows.Forms.RadioButton()
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView()
        Me.LblObjAuUeb1 = New System.Windows.Forms.Label()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.GroupObjAuDatumAbMo = New System.Windows.Forms.GroupBox()
        Me.ButtonObjAuAbMoAnzNeu = New System.Windows.Forms.Button()
        Me.ButtonObjAuDatumAnzNeu = New System.Windows.Forms.Button()
        Me.LblObjAuAbMoBisHilfe = New System.Windows.Forms.Label()
        Me.LblObjAuDatumBisHilfe = New System.Windows.Forms.Label()
        Me.DTPObjAuAbMoBis = New System.Windows.Forms.DateTimePicker()
        Me.LblObjAuAbMoBis = New System.Windows.Forms.Label()
        Me.DTPObjAuAbMoVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPObjAuDatumBis = New System.Windows.Forms.DateTimePicker()
        Me.LblObjAuDatumBis = New System.Windows.Forms.Label()
        Me.DTPObjAuDatumVon = New System.Windows.Forms.DateTimePicker()
        Me.RadioObjAuAbMo = New System.Windows.Forms.RadioButton()
        Me.RadioObjAuDatum = New System.Windows.Forms.RadioButton()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupObjAuAnzeige.SuspendLayout()
        Me.GroupObjAuDatumAbMo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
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
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuObjAuLoe, Me.MnuObjAuDruStart, Me.MnuAnzStObj, Me.MnuObjAuEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 31)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(9, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(1018, 31)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'MnuObjAuLoe
        '
        Me.MnuObjAuLoe.Name = "MnuObjAuLoe"
        Me.MnuObjAuLoe.Size = New System.Drawing.Size(205, 27)
        Me.MnuObjAuLoe.Text = "markierte Zahlungen löschen"
        '
        'MnuObjAuDruStart
        '
        Me.MnuObjAuDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator46, Me.Druckerschrift, Me.ToolStripSeparator45, Me.DruStart1, Me.ToolStripSeparator44, Me.DruStartAlle})
        Me.MnuObjAuDruStart.Name = "MnuObjAuDruStart"
        Me.MnuObjAuDruStart.Size = New System.Drawing.Size(140, 27)
        Me.MnuObjAuDruStart.Text = "Ausgaben drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(355, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(352, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(355, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(352, 6)
        '
        'DruStart1
        '
        Me.DruStart1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Druckvorschau1, Me.ToolStripSeparator48, Me.Drucken1})
        Me.DruStart1.Name = "DruStart1"
        Me.DruStart1.Size = New System.Drawing.Size(355, 26)
        Me.DruStart1.Text = "nur das angezeigte HausM-Konto drucken"
        '
        'Druckvorschau1
        '
        Me.Druckvorschau1.Name = "Druckvorschau1"
        Me.Druckvorschau1.Size = New System.Drawing.Size(178, 26)
        Me.Druckvorschau1.Text = "Druckvorschau"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(175, 6)
        '
        'Drucken1
        '
        Me.Drucken1.Name = "Drucken1"
        Me.Drucken1.Size = New System.Drawing.Size(178, 26)
        Me.Drucken1.Text = "drucken"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(352, 6)
        '
        'DruStartAlle
        '
        Me.DruStartAlle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauAlle, Me.ToolStripSeparator49, Me.DruckenAlle})
        Me.DruStartAlle.Name = "DruStartAlle"
        Me.DruStartAlle.Size = New System.Drawing.Size(355, 26)
        Me.DruStartAlle.Text = "alle HausM-Konten drucken"
        '
        'DruckvorschauAlle
        '
        Me.DruckvorschauAlle.Name = "DruckvorschauAlle"
        Me.DruckvorschauAlle.Size = New System.Drawing.Size(178, 26)
        Me.DruckvorschauAlle.Text = "Druckvorschau"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(175, 6)
        '
        'DruckenAlle
        '
        Me.DruckenAlle.Name = "DruckenAlle"
        Me.DruckenAlle.Size = New System.Drawing.Size(178, 26)
        Me.DruckenAlle.Text = "drucken"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(204, 27)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuObjAuEnde
        '
        Me.MnuObjAuEnde.Name = "MnuObjAuEnde"
        Me.MnuObjAuEnde.Size = New System.Drawing.Size(52, 27)
        Me.MnuObjAuEnde.Text = "Ende"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 31)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator30, Me.MnuStEht, Me.ToolStripSeparator31, Me.MnuStVKto, Me.ToolStripSeparator29, Me.MnuStAnw, Me.ToolStripSeparator27, Me.MnuStAnz, Me.ToolStripSeparator26, Me.MnuStTermigO, Me.ToolStripSeparator24, Me.MnuStWordgO, Me.ToolStripSeparator23})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(61, 27)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(180, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(177, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(180, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(177, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(180, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(177, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(180, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(177, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(180, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(177, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(180, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(177, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(180, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(177, 6)
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchZahl, Me.ToolStripSeparator19, Me.MnuBuchLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(80, 27)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(168, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(165, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(168, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator3, Me.MnuJourHaus, Me.ToolStripSeparator1, Me.MnuAusEinz, Me.ToolStripSeparator2, Me.MnuAusObjAu, Me.ToolStripSeparator11, Me.MnuAusEinUeb, Me.ToolStripSeparator10, Me.MnuAusVorSt, Me.ToolStripSeparator9, Me.MnuAusMWSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(72, 27)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuJourAlle
        '
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Size = New System.Drawing.Size(178, 26)
        Me.MnuJourAlle.Text = "MnuJourAlle"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(175, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(178, 26)
        Me.MnuJourHaus.Text = "MnuJourHaus"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(175, 6)
        '
        'MnuAusEinz
        '
        Me.MnuAusEinz.Name = "MnuAusEinz"
        Me.MnuAusEinz.Size = New System.Drawing.Size(178, 26)
        Me.MnuAusEinz.Text = "MnuAusEinz"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(175, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(178, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(175, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(178, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(175, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(178, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(175, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(178, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator4, Me.MnuAbrAbr})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(70, 27)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(169, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(166, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(169, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator35, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(73, 27)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(168, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(165, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(168, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator7, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator8, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(66, 27)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(312, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(312, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'GroupObjAuAnzeige
        '
        Me.GroupObjAuAnzeige.BackColor = System.Drawing.Color.White
        Me.GroupObjAuAnzeige.Controls.Add(Me.RadioObjAuAlleKonten)
        Me.GroupObjAuAnzeige.Controls.Add(Me.RadioObjAuEinKonto)
        Me.GroupObjAuAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupObjAuAnzeige.ForeColor = System.Drawing.Color.Black
        Me.GroupObjAuAnzeige.Location = New System.Drawing.Point(18, 193)
        Me.GroupObjAuAnzeige.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuAnzeige.Name = "GroupObjAuAnzeige"
        Me.GroupObjAuAnzeige.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuAnzeige.Size = New System.Drawing.Size(848, 51)
        Me.GroupObjAuAnzeige.TabIndex = 2
        Me.GroupObjAuAnzeige.TabStop = False
        Me.GroupObjAuAnzeige.Text = "Hier bestimmen Sie den Umfang der Anzeige"
        '
        'RadioObjAuAlleKonten
        '
        Me.RadioObjAuAlleKonten.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuAlleKonten.Location = New System.Drawing.Point(400, 17)
        Me.RadioObjAuAlleKonten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuAlleKonten.Name = "RadioObjAuAlleKonten"
        Me.RadioObjAuAlleKonten.Size = New System.Drawing.Size(378, 30)
        Me.RadioObjAuAlleKonten.TabIndex = 5
        Me.RadioObjAuAlleKonten.Text = "Anzeige für alle angezeigten HausM-Konten "
        Me.RadioObjAuAlleKonten.UseVisualStyleBackColor = False
        '
        'RadioObjAuEinKonto
        '
        Me.RadioObjAuEinKonto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuEinKonto.Location = New System.Drawing.Point(8, 22)
        Me.RadioObjAuEinKonto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuEinKonto.Name = "RadioObjAuEinKonto"
        Me.RadioObjAuEinKonto.Size = New System.Drawing.Size(370, 25)
        Me.RadioObjAuEinKonto.TabIndex = 3
        Me.RadioObjAuEinKonto.Text = "Anzeige für das markierte HausM-Konto"
        Me.RadioObjAuEinKonto.UseVisualStyleBackColor = False
        '
        'ListViewVKtoNr
        '
        Me.ListViewVKtoNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKtoNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.GridLines = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.ListViewVKtoNr.Location = New System.Drawing.Point(428, 119)
        Me.ListViewVKtoNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewVKtoNr.MultiSelect = False
        Me.ListViewVKtoNr.Name = "ListViewVKtoNr"
        Me.ListViewVKtoNr.Size = New System.Drawing.Size(212, 65)
        Me.ListViewVKtoNr.TabIndex = 1
        Me.ListViewVKtoNr.UseCompatibleStateImageBehavior = False
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
        '
        'LblObjAuUeb1
        '
        Me.LblObjAuUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjAuUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblObjAuUeb1.Location = New System.Drawing.Point(28, 73)
        Me.LblObjAuUeb1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuUeb1.Name = "LblObjAuUeb1"
        Me.LblObjAuUeb1.Size = New System.Drawing.Size(675, 33)
        Me.LblObjAuUeb1.TabIndex = 5
        Me.LblObjAuUeb1.Text = "Hier sehen Sie die Ausgaben für das Haus."
        Me.LblObjAuUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(28, 119)
        Me.ListViewObjNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(234, 57)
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
        Me.ListViewAnzeige.Location = New System.Drawing.Point(19, 385)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(847, 54)
        Me.ListViewAnzeige.TabIndex = 112
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'GroupObjAuDatumAbMo
        '
        Me.GroupObjAuDatumAbMo.BackColor = System.Drawing.Color.White
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.ButtonObjAuAbMoAnzNeu)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.ButtonObjAuDatumAnzNeu)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuAbMoBisHilfe)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuDatumBisHilfe)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuAbMoBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuAbMoBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuAbMoVon)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuDatumBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuDatumBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuDatumVon)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.RadioObjAuAbMo)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.RadioObjAuDatum)
        Me.GroupObjAuDatumAbMo.ForeColor = System.Drawing.Color.Black
        Me.GroupObjAuDatumAbMo.Location = New System.Drawing.Point(18, 272)
        Me.GroupObjAuDatumAbMo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuDatumAbMo.Name = "GroupObjAuDatumAbMo"
        Me.GroupObjAuDatumAbMo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuDatumAbMo.Size = New System.Drawing.Size(859, 96)
        Me.GroupObjAuDatumAbMo.TabIndex = 114
        Me.GroupObjAuDatumAbMo.TabStop = False
        Me.GroupObjAuDatumAbMo.Text = "Hier bestimmen Sie die Anzeige nach Buchungsdatum oder Abrechnungsmonat"
        '
        'ButtonObjAuAbMoAnzNeu
        '
        Me.ButtonObjAuAbMoAnzNeu.Location = New System.Drawing.Point(723, 63)
        Me.ButtonObjAuAbMoAnzNeu.Name = "ButtonObjAuAbMoAnzNeu"
        Me.ButtonObjAuAbMoAnzNeu.Size = New System.Drawing.Size(100, 23)
        Me.ButtonObjAuAbMoAnzNeu.TabIndex = 15
        Me.ButtonObjAuAbMoAnzNeu.Text = "Anzeige neu"
        Me.ButtonObjAuAbMoAnzNeu.UseVisualStyleBackColor = True
        '
        'ButtonObjAuDatumAnzNeu
        '
        Me.ButtonObjAuDatumAnzNeu.Location = New System.Drawing.Point(693, 28)
        Me.ButtonObjAuDatumAnzNeu.Name = "ButtonObjAuDatumAnzNeu"
        Me.ButtonObjAuDatumAnzNeu.Size = New System.Drawing.Size(100, 23)
        Me.ButtonObjAuDatumAnzNeu.TabIndex = 10
        Me.ButtonObjAuDatumAnzNeu.Text = "AnzNeu"
        Me.ButtonObjAuDatumAnzNeu.UseVisualStyleBackColor = True
        '
        'LblObjAuAbMoBisHilfe
        '
        Me.LblObjAuAbMoBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblObjAuAbMoBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuAbMoBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjAuAbMoBisHilfe.Location = New System.Drawing.Point(830, 61)
        Me.LblObjAuAbMoBisHilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuAbMoBisHilfe.Name = "LblObjAuAbMoBisHilfe"
        Me.LblObjAuAbMoBisHilfe.Size = New System.Drawing.Size(29, 28)
        Me.LblObjAuAbMoBisHilfe.TabIndex = 9
        Me.LblObjAuAbMoBisHilfe.Text = "?"
        Me.LblObjAuAbMoBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObjAuDatumBisHilfe
        '
        Me.LblObjAuDatumBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblObjAuDatumBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuDatumBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjAuDatumBisHilfe.Location = New System.Drawing.Point(800, 27)
        Me.LblObjAuDatumBisHilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuDatumBisHilfe.Name = "LblObjAuDatumBisHilfe"
        Me.LblObjAuDatumBisHilfe.Size = New System.Drawing.Size(29, 26)
        Me.LblObjAuDatumBisHilfe.TabIndex = 8
        Me.LblObjAuDatumBisHilfe.Text = "?"
        Me.LblObjAuDatumBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPObjAuAbMoBis
        '
        Me.DTPObjAuAbMoBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObjAuAbMoBis.Location = New System.Drawing.Point(590, 63)
        Me.DTPObjAuAbMoBis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuAbMoBis.Name = "DTPObjAuAbMoBis"
        Me.DTPObjAuAbMoBis.Size = New System.Drawing.Size(126, 27)
        Me.DTPObjAuAbMoBis.TabIndex = 13
        '
        'LblObjAuAbMoBis
        '
        Me.LblObjAuAbMoBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjAuAbMoBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuAbMoBis.Location = New System.Drawing.Point(528, 67)
        Me.LblObjAuAbMoBis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuAbMoBis.Name = "LblObjAuAbMoBis"
        Me.LblObjAuAbMoBis.Size = New System.Drawing.Size(54, 19)
        Me.LblObjAuAbMoBis.TabIndex = 6
        Me.LblObjAuAbMoBis.Text = "bis "
        Me.LblObjAuAbMoBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPObjAuAbMoVon
        '
        Me.DTPObjAuAbMoVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObjAuAbMoVon.Location = New System.Drawing.Point(377, 65)
        Me.DTPObjAuAbMoVon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuAbMoVon.Name = "DTPObjAuAbMoVon"
        Me.DTPObjAuAbMoVon.Size = New System.Drawing.Size(143, 27)
        Me.DTPObjAuAbMoVon.TabIndex = 12
        '
        'DTPObjAuDatumBis
        '
        Me.DTPObjAuDatumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPObjAuDatumBis.Location = New System.Drawing.Point(559, 30)
        Me.DTPObjAuDatumBis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuDatumBis.Name = "DTPObjAuDatumBis"
        Me.DTPObjAuDatumBis.Size = New System.Drawing.Size(126, 27)
        Me.DTPObjAuDatumBis.TabIndex = 9
        '
        'LblObjAuDatumBis
        '
        Me.LblObjAuDatumBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjAuDatumBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuDatumBis.Location = New System.Drawing.Point(497, 33)
        Me.LblObjAuDatumBis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuDatumBis.Name = "LblObjAuDatumBis"
        Me.LblObjAuDatumBis.Size = New System.Drawing.Size(49, 19)
        Me.LblObjAuDatumBis.TabIndex = 3
        Me.LblObjAuDatumBis.Text = "bis "
        Me.LblObjAuDatumBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPObjAuDatumVon
        '
        Me.DTPObjAuDatumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPObjAuDatumVon.Location = New System.Drawing.Point(346, 27)
        Me.DTPObjAuDatumVon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuDatumVon.Name = "DTPObjAuDatumVon"
        Me.DTPObjAuDatumVon.Size = New System.Drawing.Size(143, 27)
        Me.DTPObjAuDatumVon.TabIndex = 8
        '
        'RadioObjAuAbMo
        '
        Me.RadioObjAuAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuAbMo.Location = New System.Drawing.Point(10, 64)
        Me.RadioObjAuAbMo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuAbMo.Name = "RadioObjAuAbMo"
        Me.RadioObjAuAbMo.Size = New System.Drawing.Size(343, 25)
        Me.RadioObjAuAbMo.TabIndex = 11
        Me.RadioObjAuAbMo.Text = "Buchungen nach Abrechnungsmonat von "
        Me.RadioObjAuAbMo.UseVisualStyleBackColor = False
        '
        'RadioObjAuDatum
        '
        Me.RadioObjAuDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuDatum.Location = New System.Drawing.Point(10, 30)
        Me.RadioObjAuDatum.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuDatum.Name = "RadioObjAuDatum"
        Me.RadioObjAuDatum.Size = New System.Drawing.Size(328, 25)
        Me.RadioObjAuDatum.TabIndex = 7
        Me.RadioObjAuDatum.Text = "Buchungen nach Buchungsdatum von "
        Me.RadioObjAuDatum.UseVisualStyleBackColor = False
        '
        'H5PObjAu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 451)
        Me.Controls.Add(Me.GroupObjAuDatumAbMo)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblObjAuUeb1)
        Me.Controls.Add(Me.GroupObjAuAnzeige)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "H5PObjAu"
        Me.Text = "H5PObjAu Ausgaben für das Haus"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupObjAuAnzeige.ResumeLayout(False)
        Me.GroupObjAuDatumAbMo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
