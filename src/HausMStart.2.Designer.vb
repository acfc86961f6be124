Partial Class HausMStart
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTestDatenCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMwSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblUeb1 = New System.Windows.Forms.Label()
        Me.LblAnwNr = New System.Windows.Forms.Label()
        Me.LblBsFontFelder = New System.Windows.Forms.Label()
        Me.LblDruSchriftFontStandard = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuBestellung = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHilf1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHandbuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHandbuchDownload = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblAnwNrHilfe = New System.Windows.Forms.Label()
        Me.LblObjNrHilfe = New System.Windows.Forms.Label()
        Me.ButtonWebBrowser1Ende = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.LblBsFontMenus = New System.Windows.Forms.Label()
        Me.LblTestUeb1 = New System.Windows.Forms.Label()
        Me.LblTestUeb2 = New System.Windows.Forms.Label()
        Me.LblTestBestellungINet = New System.Windows.Forms.Label()
        Me.ListViewAnwNr = New System.Windows.Forms.ListView()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.LblObjNr = New System.Windows.Forms.Label()
        Me.LblDruSchriftFontBold = New System.Windows.Forms.Label()
        Me.ButtonTestEndeOben = New System.Windows.Forms.Button()
        Me.LstTestAnzeige = New System.Windows.Forms.ListBox()
        Me.LblFarbeGruenHMLogo = New System.Windows.Forms.Label()
        Me.LblFarbeGelbHMLogo = New System.Windows.Forms.Label()
        Me.LblFarbeGainsboro = New System.Windows.Forms.Label()
        Me.LblColorEnter = New System.Windows.Forms.Label()
        Me.LblColorLeave = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1039, 33)
        Me.MenuStrip1.TabIndex = 9
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator14, Me.MnuStEht, Me.ToolStripSeparator13, Me.MnuStVKto, Me.ToolStripSeparator12, Me.MnuStAnw, Me.ToolStripSeparator10, Me.MnuStAnz, Me.ToolStripSeparator9, Me.MnuStTermigO, Me.ToolStripSeparator8, Me.MnuStWordgO, Me.ToolStripSeparator6, Me.MnuStTestDatenCopy})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(412, 29)
        Me.MnuSt.Text = "Stammdaten Häuser/Mieter/HausM-Konten/Hausverwaltung"
        Me.MnuSt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuStObj
        '
        Me.MnuStObj.AutoToolTip = True
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(446, 26)
        Me.MnuStObj.Text = "Häuser bearbeiten"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(443, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(446, 26)
        Me.MnuStEht.Text = "Mieter für ein Haus bearbeiten"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(443, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(446, 26)
        Me.MnuStVKto.Text = "HausM-Konten für alle Häuser bearbeiten"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(443, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(446, 26)
        Me.MnuStAnw.Text = "Stammdaten der Hausverwaltung bearbeiten"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(443, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(446, 26)
        Me.MnuStAnz.Text = "Anzeige der Stammdaten für Häuser und Mieter"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(443, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(446, 26)
        Me.MnuStTermigO.Text = "Termine anzeigen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(443, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(446, 26)
        Me.MnuStWordgO.Text = "Mieterdaten an WORD übergeben"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(443, 6)
        '
        'MnuStTestDatenCopy
        '
        Me.MnuStTestDatenCopy.Name = "MnuStTestDatenCopy"
        Me.MnuStTestDatenCopy.Size = New System.Drawing.Size(446, 26)
        Me.MnuStTestDatenCopy.Text = "Daten der Testversion in die echte Version übernehmen"
        '
        'MnuBuch
        '
        Me.MnuBuch.AutoToolTip = True
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchZahl, Me.ToolStripSeparator18, Me.MnuBuchLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(86, 29)
        Me.MnuBuch.Text = "Zahlungen"
        Me.MnuBuch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(209, 26)
        Me.MnuBuchZahl.Text = "Zahlungen erfassen"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(206, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(209, 26)
        Me.MnuBuchLoe.Text = "Zahlungen löschen"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator4, Me.MnuJourHaus, Me.ToolStripSeparator7, Me.MnuAusEinz, Me.ToolStripSeparator23, Me.MnuAusObjAu, Me.ToolStripSeparator26, Me.MnuAusEinUeb, Me.ToolStripSeparator27, Me.MnuAusVorSt, Me.ToolStripSeparator28, Me.MnuAusMwSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(193, 29)
        Me.MnuAus.Text = "Auswertung der Zahlungen"
        Me.MnuAus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuJourAlle
        '
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Size = New System.Drawing.Size(366, 26)
        Me.MnuJourAlle.Text = "alle Zahlungen für alle Häuser anzeigen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(363, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(366, 26)
        Me.MnuJourHaus.Text = "alle Zahlungen für ein Haus anzeigen"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(363, 6)
        '
        'MnuAusEinz
        '
        Me.MnuAusEinz.Name = "MnuAusEinz"
        Me.MnuAusEinz.Size = New System.Drawing.Size(366, 26)
        Me.MnuAusEinz.Text = "Einzahlungen der Mieter eines Hauses"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(363, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(366, 26)
        Me.MnuAusObjAu.Text = "Ausgaben für ein Haus anzeigen"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(363, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(366, 26)
        Me.MnuAusEinUeb.Text = "Einnahmenüberschussrechnung"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(363, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(366, 26)
        Me.MnuAusVorSt.Text = "Vorsteuer Einzelnachweis für ein Haus"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(363, 6)
        '
        'MnuAusMwSt
        '
        Me.MnuAusMwSt.Name = "MnuAusMwSt"
        Me.MnuAusMwSt.Size = New System.Drawing.Size(366, 26)
        Me.MnuAusMwSt.Text = "Mehrwertsteuer Einzelnachweis für ein Haus"
        '
        'MnuAbr
        '
        Me.MnuAbr.AutoToolTip = True
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator33, Me.MnuAbrAbr})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(181, 29)
        Me.MnuAbr.Text = "Nebenkostenabrechnung"
        Me.MnuAbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(302, 26)
        Me.MnuAbrManA.Text = "manuelle Aufteilung der Ausgaben"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(299, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(302, 26)
        Me.MnuAbrAbr.Text = "Nebenkostenabrechnung erstellen"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator37, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(82, 29)
        Me.MnuSich.Text = "Sicherung"
        Me.MnuSich.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(248, 26)
        Me.MnuSichSich1.Text = "Sicherung "
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(245, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(248, 26)
        Me.MnuSichSich2.Text = "Rücksicherung aller Daten"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator2, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator3, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(66, 29)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(312, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(312, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'LblUeb1
        '
        Me.LblUeb1.BackColor = System.Drawing.SystemColors.Control
        Me.LblUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblUeb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblUeb1.Location = New System.Drawing.Point(13, 85)
        Me.LblUeb1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblUeb1.Name = "LblUeb1"
        Me.LblUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblUeb1.Size = New System.Drawing.Size(588, 22)
        Me.LblUeb1.TabIndex = 8
        Me.LblUeb1.Text = "LblUeb1"
        Me.LblUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAnwNr
        '
        Me.LblAnwNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnwNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnwNr.ForeColor = System.Drawing.Color.Black
        Me.LblAnwNr.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAnwNr.Location = New System.Drawing.Point(15, 117)
        Me.LblAnwNr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblAnwNr.Name = "LblAnwNr"
        Me.LblAnwNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwNr.Size = New System.Drawing.Size(549, 23)
        Me.LblAnwNr.TabIndex = 3
        Me.LblAnwNr.Text = "LblAnwNr"
        Me.LblAnwNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBsFontFelder
        '
        Me.LblBsFontFelder.BackColor = System.Drawing.SystemColors.Control
        Me.LblBsFontFelder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBsFontFelder.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBsFontFelder.Location = New System.Drawing.Point(334, 407)
        Me.LblBsFontFelder.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblBsFontFelder.Name = "LblBsFontFelder"
        Me.LblBsFontFelder.Size = New System.Drawing.Size(159, 18)
        Me.LblBsFontFelder.TabIndex = 10
        Me.LblBsFontFelder.Text = "LblBsFontFelder"
        '
        'LblDruSchriftFontStandard
        '
        Me.LblDruSchriftFontStandard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDruSchriftFontStandard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDruSchriftFontStandard.Location = New System.Drawing.Point(334, 339)
        Me.LblDruSchriftFontStandard.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblDruSchriftFontStandard.Name = "LblDruSchriftFontStandard"
        Me.LblDruSchriftFontStandard.Size = New System.Drawing.Size(212, 22)
        Me.LblDruSchriftFontStandard.TabIndex = 13
        Me.LblDruSchriftFontStandard.Text = "LblDruSchriftFontStandard"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBestellung, Me.MnuVersion, Me.MnuHilf1, Me.MnuAnzEhtSuAbr, Me.MnuAnzStObj, Me.MnuHandbuch, Me.MnuEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 33)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(1039, 25)
        Me.MenuStrip2.TabIndex = 15
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'MnuBestellung
        '
        Me.MnuBestellung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5})
        Me.MnuBestellung.Name = "MnuBestellung"
        Me.MnuBestellung.Size = New System.Drawing.Size(85, 21)
        Me.MnuBestellung.Text = "Bestellung"
        Me.MnuBestellung.ToolTipText = "Bestellen Sie gleich hier die Software HausM."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(63, 6)
        '
        'MnuVersion
        '
        Me.MnuVersion.Name = "MnuVersion"
        Me.MnuVersion.Size = New System.Drawing.Size(67, 21)
        Me.MnuVersion.Text = "Version"
        Me.MnuVersion.ToolTipText = "Anzeige der Programm-Version. Wichtig bei Rückfragen !"
        '
        'MnuHilf1
        '
        Me.MnuHilf1.Name = "MnuHilf1"
        Me.MnuHilf1.Size = New System.Drawing.Size(47, 21)
        Me.MnuHilf1.Text = "Hilf1"
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(279, 21)
        Me.MnuAnzEhtSuAbr.Text = "Summen der Verteilerschlüssel anzeigen"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(204, 21)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuHandbuch
        '
        Me.MnuHandbuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHandbuchDownload})
        Me.MnuHandbuch.Name = "MnuHandbuch"
        Me.MnuHandbuch.Size = New System.Drawing.Size(152, 21)
        Me.MnuHandbuch.Text = "Handbuch Download"
        '
        'MnuHandbuchDownload
        '
        Me.MnuHandbuchDownload.Name = "MnuHandbuchDownload"
        Me.MnuHandbuchDownload.Size = New System.Drawing.Size(264, 26)
        Me.MnuHandbuchDownload.Text = "Handbuch HausM Download"
        Me.MnuHandbuchDownload.ToolTipText = "Handbuch aus dem Internet herunterladen."
        '
        'MnuEnde
        '
        Me.MnuEnde.Name = "MnuEnde"
        Me.MnuEnde.Size = New System.Drawing.Size(52, 21)
        Me.MnuEnde.Text = "Ende"
        '
        'LblAnwNrHilfe
        '
        Me.LblAnwNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblAnwNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnwNrHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblAnwNrHilfe.Location = New System.Drawing.Point(568, 118)
        Me.LblAnwNrHilfe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblAnwNrHilfe.Name = "LblAnwNrHilfe"
        Me.LblAnwNrHilfe.Size = New System.Drawing.Size(22, 22)
        Me.LblAnwNrHilfe.TabIndex = 20
        Me.LblAnwNrHilfe.Text = "?"
        Me.LblAnwNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObjNrHilfe
        '
        Me.LblObjNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjNrHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblObjNrHilfe.Location = New System.Drawing.Point(581, 197)
        Me.LblObjNrHilfe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblObjNrHilfe.Name = "LblObjNrHilfe"
        Me.LblObjNrHilfe.Size = New System.Drawing.Size(21, 28)
        Me.LblObjNrHilfe.TabIndex = 21
        Me.LblObjNrHilfe.Text = "?"
        Me.LblObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonWebBrowser1Ende
        '
        Me.ButtonWebBrowser1Ende.BackColor = System.Drawing.Color.White
        Me.ButtonWebBrowser1Ende.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWebBrowser1Ende.Location = New System.Drawing.Point(691, 355)
        Me.ButtonWebBrowser1Ende.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonWebBrowser1Ende.Name = "ButtonWebBrowser1Ende"
        Me.ButtonWebBrowser1Ende.Size = New System.Drawing.Size(110, 34)
        Me.ButtonWebBrowser1Ende.TabIndex = 22
        Me.ButtonWebBrowser1Ende.Text = "schließen"
        Me.ButtonWebBrowser1Ende.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(691, 407)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(15, 17)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(91, 43)
        Me.WebBrowser1.TabIndex = 23
        '
        'LblBsFontMenus
        '
        Me.LblBsFontMenus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBsFontMenus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBsFontMenus.Location = New System.Drawing.Point(334, 429)
        Me.LblBsFontMenus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblBsFontMenus.Name = "LblBsFontMenus"
        Me.LblBsFontMenus.Size = New System.Drawing.Size(159, 22)
        Me.LblBsFontMenus.TabIndex = 24
        Me.LblBsFontMenus.Text = "LblBsFontMenus"
        Me.LblBsFontMenus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTestUeb1
        '
        Me.LblTestUeb1.BackColor = System.Drawing.Color.White
        Me.LblTestUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestUeb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTestUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblTestUeb1.Location = New System.Drawing.Point(19, 378)
        Me.LblTestUeb1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTestUeb1.Name = "LblTestUeb1"
        Me.LblTestUeb1.Size = New System.Drawing.Size(189, 23)
        Me.LblTestUeb1.TabIndex = 25
        Me.LblTestUeb1.Text = "LblTestUeb1"
        Me.LblTestUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTestUeb2
        '
        Me.LblTestUeb2.BackColor = System.Drawing.Color.White
        Me.LblTestUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestUeb2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTestUeb2.ForeColor = System.Drawing.Color.Black
        Me.LblTestUeb2.Location = New System.Drawing.Point(19, 404)
        Me.LblTestUeb2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTestUeb2.Name = "LblTestUeb2"
        Me.LblTestUeb2.Size = New System.Drawing.Size(192, 26)
        Me.LblTestUeb2.TabIndex = 28
        Me.LblTestUeb2.Text = "LblTestUeb2"
        Me.LblTestUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTestBestellungINet
        '
        Me.LblTestBestellungINet.BackColor = System.Drawing.Color.White
        Me.LblTestBestellungINet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestBestellungINet.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTestBestellungINet.ForeColor = System.Drawing.Color.Black
        Me.LblTestBestellungINet.Location = New System.Drawing.Point(18, 467)
        Me.LblTestBestellungINet.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTestBestellungINet.Name = "LblTestBestellungINet"
        Me.LblTestBestellungINet.Size = New System.Drawing.Size(178, 19)
        Me.LblTestBestellungINet.TabIndex = 29
        Me.LblTestBestellungINet.Text = "LblTestBestellungINet"
        Me.LblTestBestellungINet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListViewAnwNr
        '
        Me.ListViewAnwNr.BackColor = System.Drawing.Color.White
        Me.ListViewAnwNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnwNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewAnwNr.FullRowSelect = True
        Me.ListViewAnwNr.GridLines = True
        Me.ListViewAnwNr.HideSelection = False
        Me.ListViewAnwNr.Location = New System.Drawing.Point(16, 142)
        Me.ListViewAnwNr.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ListViewAnwNr.MultiSelect = False
        Me.ListViewAnwNr.Name = "ListViewAnwNr"
        Me.ListViewAnwNr.Size = New System.Drawing.Size(548, 53)
        Me.ListViewAnwNr.TabIndex = 1
        Me.ListViewAnwNr.UseCompatibleStateImageBehavior = False
        Me.ListViewAnwNr.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BackColor = System.Drawing.Color.White
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(18, 227)
        Me.ListViewObjNr.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(583, 84)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'LblObjNr
        '
        Me.LblObjNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjNr.ForeColor = System.Drawing.Color.Black
        Me.LblObjNr.Location = New System.Drawing.Point(19, 197)
        Me.LblObjNr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblObjNr.Name = "LblObjNr"
        Me.LblObjNr.Size = New System.Drawing.Size(546, 28)
        Me.LblObjNr.TabIndex = 33
        Me.LblObjNr.Text = "LblObjNr"
        Me.LblObjNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDruSchriftFontBold
        '
        Me.LblDruSchriftFontBold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDruSchriftFontBold.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDruSchriftFontBold.Location = New System.Drawing.Point(334, 362)
        Me.LblDruSchriftFontBold.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblDruSchriftFontBold.Name = "LblDruSchriftFontBold"
        Me.LblDruSchriftFontBold.Size = New System.Drawing.Size(192, 18)
        Me.LblDruSchriftFontBold.TabIndex = 45
        Me.LblDruSchriftFontBold.Text = "LblDruSchriftFontBold"
        '
        'ButtonTestEndeOben
        '
        Me.ButtonTestEndeOben.BackColor = System.Drawing.Color.White
        Me.ButtonTestEndeOben.Location = New System.Drawing.Point(231, 379)
        Me.ButtonTestEndeOben.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonTestEndeOben.Name = "ButtonTestEndeOben"
        Me.ButtonTestEndeOben.Size = New System.Drawing.Size(90, 31)
        Me.ButtonTestEndeOben.TabIndex = 50
        Me.ButtonTestEndeOben.Text = "schließen"
        Me.ButtonTestEndeOben.UseVisualStyleBackColor = False
        '
        'LstTestAnzeige
        '
        Me.LstTestAnzeige.FormattingEnabled = True
        Me.LstTestAnzeige.ItemHeight = 19
        Me.LstTestAnzeige.Location = New System.Drawing.Point(19, 436)
        Me.LstTestAnzeige.Name = "LstTestAnzeige"
        Me.LstTestAnzeige.Size = New System.Drawing.Size(179, 23)
        Me.LstTestAnzeige.TabIndex = 52
        '
        'LblFarbeGruenHMLogo
        '
        Me.LblFarbeGruenHMLogo.AutoSize = True
        Me.LblFarbeGruenHMLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFarbeGruenHMLogo.Location = New System.Drawing.Point(218, 496)
        Me.LblFarbeGruenHMLogo.Name = "LblFarbeGruenHMLogo"
        Me.LblFarbeGruenHMLogo.Size = New System.Drawing.Size(180, 21)
        Me.LblFarbeGruenHMLogo.TabIndex = 53
        Me.LblFarbeGruenHMLogo.Text = "LblFarbeGruenHMLogo"
        Me.LblFarbeGruenHMLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFarbeGelbHMLogo
        '
        Me.LblFarbeGelbHMLogo.AutoSize = True
        Me.LblFarbeGelbHMLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFarbeGelbHMLogo.Location = New System.Drawing.Point(218, 467)
        Me.LblFarbeGelbHMLogo.Name = "LblFarbeGelbHMLogo"
        Me.LblFarbeGelbHMLogo.Size = New System.Drawing.Size(168, 21)
        Me.LblFarbeGelbHMLogo.TabIndex = 54
        Me.LblFarbeGelbHMLogo.Text = "LblFarbeGelbHMLogo"
        Me.LblFarbeGelbHMLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFarbeGainsboro
        '
        Me.LblFarbeGainsboro.AutoSize = True
        Me.LblFarbeGainsboro.BackColor = System.Drawing.Color.Gainsboro
        Me.LblFarbeGainsboro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFarbeGainsboro.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFarbeGainsboro.Location = New System.Drawing.Point(218, 517)
        Me.LblFarbeGainsboro.Name = "LblFarbeGainsboro"
        Me.LblFarbeGainsboro.Size = New System.Drawing.Size(150, 21)
        Me.LblFarbeGainsboro.TabIndex = 55
        Me.LblFarbeGainsboro.Text = "LblFarbeGainsboro"
        Me.LblFarbeGainsboro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblColorEnter
        '
        Me.LblColorEnter.BackColor = System.Drawing.Color.PaleTurquoise
        Me.LblColorEnter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblColorEnter.Location = New System.Drawing.Point(19, 324)
        Me.LblColorEnter.Name = "LblColorEnter"
        Me.LblColorEnter.Size = New System.Drawing.Size(189, 25)
        Me.LblColorEnter.TabIndex = 57
        Me.LblColorEnter.Text = "LblColorEnter"
        Me.LblColorEnter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblColorLeave
        '
        Me.LblColorLeave.BackColor = System.Drawing.Color.White
        Me.LblColorLeave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblColorLeave.Location = New System.Drawing.Point(15, 349)
        Me.LblColorLeave.Name = "LblColorLeave"
        Me.LblColorLeave.Size = New System.Drawing.Size(193, 29)
        Me.LblColorLeave.TabIndex = 58
        Me.LblColorLeave.Text = "LblColorLeave"
        Me.LblColorLeave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HausMStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1121, 549)
        Me.Controls.Add(Me.LblColorLeave)
        Me.Controls.Add(Me.LblColorEnter)
        Me.Controls.Add(Me.LblFarbeGainsboro)
        Me.Controls.Add(Me.LblFarbeGelbHMLogo)
        Me.Controls.Add(Me.LblFarbeGruenHMLogo)
        Me.Controls.Add(Me.LstTestAnzeige)
        Me.Controls.Add(Me.ButtonTestEndeOben)
        Me.Controls.Add(Me.LblDruSchriftFontBold)
        Me.Controls.Add(Me.LblObjNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ListViewAnwNr)
        Me.Controls.Add(Me.LblTestBestellungINet)
        Me.Controls.Add(Me.LblTestUeb2)
        Me.Controls.Add(Me.LblTestUeb1)
        Me.Controls.Add(Me.LblBsFontMenus)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ButtonWebBrowser1Ende)
        Me.Controls.Add(Me.LblObjNrHilfe)
        Me.Controls.Add(Me.LblAnwNrHilfe)
        Me.Controls.Add(Me.LblDruSchriftFontStandard)
        Me.Controls.Add(Me.LblBsFontFelder)
        Me.Controls.Add(Me.LblUeb1)
        Me.Controls.Add(Me.LblAnwNr)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(166, 230)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "HausMStart"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HausMStart"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
