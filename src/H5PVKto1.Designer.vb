Partial Class H5PVKto1
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"

    '''<summary>
    '''Erforderliche Methode für die Designerunterstützung
    '''Der Inhalt der Methode darf nicht mit dem Code-Editor geändert werden.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H30Test.H5PVKto1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuVKto1Erf = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuVKto1Loe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuVKto1DruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuVKto1Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonVKto1Sp = New System.Windows.Forms.Button
        Me.TxtVKto1MwSt = New System.Windows.Forms.TextBox
        Me.CboVKto1Ver = New System.Windows.Forms.ComboBox
        Me.TxtVKto1Kurz = New System.Windows.Forms.TextBox
        Me.TxtVKto1Nr = New System.Windows.Forms.TextBox
        Me.LblVKto1Ueb1 = New System.Windows.Forms.Label
        Me.LblVKto1VerHilfe = New System.Windows.Forms.Label
        Me.LblVKto1MwStHilfe = New System.Windows.Forms.Label
        Me.TxtVKto1Bem = New System.Windows.Forms.TextBox
        Me.LblVKto1BemHilfe = New System.Windows.Forms.Label
        Me.LblVKto1SpEnde = New System.Windows.Forms.Label
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ButtonVKto1Abbruch = New System.Windows.Forms.Button
        Me.LblVKto1KurzHilfe = New System.Windows.Forms.Label
        Me.TxtVKto1Markierung = New System.Windows.Forms.TextBox
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.MenuStrip1.Size = New System.Drawing.Size(956, 28)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator8, Me.MnuStEht, Me.ToolStripSeparator35, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 24)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(180, 6)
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
        Me.MnuBuch.Size = New System.Drawing.Size(82, 24)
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator3, Me.MnuJourHaus, Me.ToolStripSeparator19, Me.MnuAusEinz, Me.ToolStripSeparator25, Me.MnuAusObjAu, Me.ToolStripSeparator22, Me.MnuAusEinUeb, Me.ToolStripSeparator21, Me.MnuAusVorSt, Me.ToolStripSeparator20, Me.MnuAusMWSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 24)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuJourAlle
        '
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourAlle.Text = "MnuJourAlle"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourHaus.Text = "MnuJourHaus"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(181, 6)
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
        Me.MnuAbr.Size = New System.Drawing.Size(74, 24)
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
        Me.MnuSich.Size = New System.Drawing.Size(77, 24)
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
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator6, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 24)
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
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuVKto1Erf, Me.MnuVKto1Loe, Me.MnuVKto1DruStart, Me.MnuVKto1Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(936, 28)
        Me.MenuStrip2.TabIndex = 14
        '
        'MnuVKto1Erf
        '
        Me.MnuVKto1Erf.Name = "MnuVKto1Erf"
        Me.MnuVKto1Erf.Size = New System.Drawing.Size(171, 24)
        Me.MnuVKto1Erf.Text = "HausM-Konto erfassen"
        '
        'MnuVKto1Loe
        '
        Me.MnuVKto1Loe.Name = "MnuVKto1Loe"
        Me.MnuVKto1Loe.Size = New System.Drawing.Size(115, 24)
        Me.MnuVKto1Loe.Text = "Konto löschen"
        '
        'MnuVKto1DruStart
        '
        Me.MnuVKto1DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator31, Me.Druckerschrift, Me.ToolStripSeparator36, Me.Druckvorschau, Me.ToolStripSeparator38, Me.Drucken})
        Me.MnuVKto1DruStart.Name = "MnuVKto1DruStart"
        Me.MnuVKto1DruStart.Size = New System.Drawing.Size(124, 24)
        Me.MnuVKto1DruStart.Text = "Konten drucken"
        Me.MnuVKto1DruStart.ToolTipText = "Hier wählen Sie die Aufgaben für diesen Bildschirm."
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(183, 6)
        '
        'Drucken
        '
        Me.Drucken.Name = "Drucken"
        Me.Drucken.Size = New System.Drawing.Size(186, 26)
        Me.Drucken.Text = "drucken"
        '
        'MnuVKto1Ende
        '
        Me.MnuVKto1Ende.Name = "MnuVKto1Ende"
        Me.MnuVKto1Ende.Size = New System.Drawing.Size(54, 24)
        Me.MnuVKto1Ende.Text = "Ende"
        '
        'ButtonVKto1Sp
        '
        Me.ButtonVKto1Sp.BackColor = System.Drawing.Color.White
        Me.ButtonVKto1Sp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonVKto1Sp.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVKto1Sp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonVKto1Sp.Location = New System.Drawing.Point(188, 439)
        Me.ButtonVKto1Sp.Name = "ButtonVKto1Sp"
        Me.ButtonVKto1Sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonVKto1Sp.Size = New System.Drawing.Size(95, 29)
        Me.ButtonVKto1Sp.TabIndex = 9
        Me.ButtonVKto1Sp.Text = "&speichern"
        Me.ButtonVKto1Sp.UseVisualStyleBackColor = False
        '
        'TxtVKto1MwSt
        '
        Me.TxtVKto1MwSt.AcceptsReturn = True
        Me.TxtVKto1MwSt.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVKto1MwSt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1MwSt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVKto1MwSt.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVKto1MwSt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVKto1MwSt.Location = New System.Drawing.Point(467, 154)
        Me.TxtVKto1MwSt.MaxLength = 0
        Me.TxtVKto1MwSt.Name = "TxtVKto1MwSt"
        Me.TxtVKto1MwSt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVKto1MwSt.Size = New System.Drawing.Size(67, 23)
        Me.TxtVKto1MwSt.TabIndex = 6
        Me.TxtVKto1MwSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CboVKto1Ver
        '
        Me.CboVKto1Ver.BackColor = System.Drawing.Color.White
        Me.CboVKto1Ver.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboVKto1Ver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboVKto1Ver.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboVKto1Ver.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboVKto1Ver.Location = New System.Drawing.Point(244, 151)
        Me.CboVKto1Ver.Name = "CboVKto1Ver"
        Me.CboVKto1Ver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboVKto1Ver.Size = New System.Drawing.Size(195, 24)
        Me.CboVKto1Ver.TabIndex = 5
        '
        'TxtVKto1Kurz
        '
        Me.TxtVKto1Kurz.AcceptsReturn = True
        Me.TxtVKto1Kurz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVKto1Kurz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1Kurz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVKto1Kurz.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVKto1Kurz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVKto1Kurz.Location = New System.Drawing.Point(125, 151)
        Me.TxtVKto1Kurz.MaxLength = 15
        Me.TxtVKto1Kurz.Name = "TxtVKto1Kurz"
        Me.TxtVKto1Kurz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVKto1Kurz.Size = New System.Drawing.Size(80, 23)
        Me.TxtVKto1Kurz.TabIndex = 4
        '
        'TxtVKto1Nr
        '
        Me.TxtVKto1Nr.AcceptsReturn = True
        Me.TxtVKto1Nr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVKto1Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1Nr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVKto1Nr.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVKto1Nr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVKto1Nr.Location = New System.Drawing.Point(47, 150)
        Me.TxtVKto1Nr.MaxLength = 2
        Me.TxtVKto1Nr.Name = "TxtVKto1Nr"
        Me.TxtVKto1Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVKto1Nr.Size = New System.Drawing.Size(42, 23)
        Me.TxtVKto1Nr.TabIndex = 3
        Me.TxtVKto1Nr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblVKto1Ueb1
        '
        Me.LblVKto1Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblVKto1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVKto1Ueb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1Ueb1.Location = New System.Drawing.Point(5, 65)
        Me.LblVKto1Ueb1.Name = "LblVKto1Ueb1"
        Me.LblVKto1Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVKto1Ueb1.Size = New System.Drawing.Size(728, 20)
        Me.LblVKto1Ueb1.TabIndex = 13
        Me.LblVKto1Ueb1.Text = "LblVKto1Ueb1"
        Me.LblVKto1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVKto1VerHilfe
        '
        Me.LblVKto1VerHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1VerHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1VerHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1VerHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1VerHilfe.Location = New System.Drawing.Point(444, 152)
        Me.LblVKto1VerHilfe.Name = "LblVKto1VerHilfe"
        Me.LblVKto1VerHilfe.Size = New System.Drawing.Size(17, 19)
        Me.LblVKto1VerHilfe.TabIndex = 18
        Me.LblVKto1VerHilfe.Text = "?"
        Me.LblVKto1VerHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVKto1MwStHilfe
        '
        Me.LblVKto1MwStHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1MwStHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1MwStHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1MwStHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1MwStHilfe.Location = New System.Drawing.Point(535, 152)
        Me.LblVKto1MwStHilfe.Name = "LblVKto1MwStHilfe"
        Me.LblVKto1MwStHilfe.Size = New System.Drawing.Size(16, 21)
        Me.LblVKto1MwStHilfe.TabIndex = 20
        Me.LblVKto1MwStHilfe.Text = "?"
        Me.LblVKto1MwStHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtVKto1Bem
        '
        Me.TxtVKto1Bem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1Bem.Location = New System.Drawing.Point(557, 151)
        Me.TxtVKto1Bem.MaxLength = 28
        Me.TxtVKto1Bem.Name = "TxtVKto1Bem"
        Me.TxtVKto1Bem.Size = New System.Drawing.Size(152, 27)
        Me.TxtVKto1Bem.TabIndex = 7
        '
        'LblVKto1BemHilfe
        '
        Me.LblVKto1BemHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1BemHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1BemHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1BemHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1BemHilfe.Location = New System.Drawing.Point(715, 153)
        Me.LblVKto1BemHilfe.Name = "LblVKto1BemHilfe"
        Me.LblVKto1BemHilfe.Size = New System.Drawing.Size(17, 19)
        Me.LblVKto1BemHilfe.TabIndex = 23
        Me.LblVKto1BemHilfe.Text = "?"
        Me.LblVKto1BemHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVKto1SpEnde
        '
        Me.LblVKto1SpEnde.BackColor = System.Drawing.Color.White
        Me.LblVKto1SpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1SpEnde.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1SpEnde.Location = New System.Drawing.Point(289, 440)
        Me.LblVKto1SpEnde.Name = "LblVKto1SpEnde"
        Me.LblVKto1SpEnde.Size = New System.Drawing.Size(150, 23)
        Me.LblVKto1SpEnde.TabIndex = 27
        Me.LblVKto1SpEnde.Text = "speichern Ende"
        Me.LblVKto1SpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewVKtoNr
        '
        Me.ListViewVKtoNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.GridLines = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.ListViewVKtoNr.Location = New System.Drawing.Point(5, 221)
        Me.ListViewVKtoNr.MultiSelect = False
        Me.ListViewVKtoNr.Name = "ListViewVKtoNr"
        Me.ListViewVKtoNr.Size = New System.Drawing.Size(729, 84)
        Me.ListViewVKtoNr.TabIndex = 2
        Me.ListViewVKtoNr.UseCompatibleStateImageBehavior = False
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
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
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ButtonVKto1Abbruch
        '
        Me.ButtonVKto1Abbruch.BackColor = System.Drawing.Color.White
        Me.ButtonVKto1Abbruch.Location = New System.Drawing.Point(74, 439)
        Me.ButtonVKto1Abbruch.Name = "ButtonVKto1Abbruch"
        Me.ButtonVKto1Abbruch.Size = New System.Drawing.Size(93, 23)
        Me.ButtonVKto1Abbruch.TabIndex = 32
        Me.ButtonVKto1Abbruch.Text = "&Abbruch"
        Me.ButtonVKto1Abbruch.UseVisualStyleBackColor = False
        '
        'LblVKto1KurzHilfe
        '
        Me.LblVKto1KurzHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1KurzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1KurzHilfe.Location = New System.Drawing.Point(211, 152)
        Me.LblVKto1KurzHilfe.Name = "LblVKto1KurzHilfe"
        Me.LblVKto1KurzHilfe.Size = New System.Drawing.Size(27, 17)
        Me.LblVKto1KurzHilfe.TabIndex = 33
        Me.LblVKto1KurzHilfe.Text = "?"
        Me.LblVKto1KurzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtVKto1Markierung
        '
        Me.TxtVKto1Markierung.BackColor = System.Drawing.Color.White
        Me.TxtVKto1Markierung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1Markierung.Enabled = False
        Me.TxtVKto1Markierung.Location = New System.Drawing.Point(13, 150)
        Me.TxtVKto1Markierung.Name = "TxtVKto1Markierung"
        Me.TxtVKto1Markierung.Size = New System.Drawing.Size(28, 27)
        Me.TxtVKto1Markierung.TabIndex = 34
        '
        'H5PVKto1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(956, 526)
        Me.Controls.Add(Me.TxtVKto1Markierung)
        Me.Controls.Add(Me.LblVKto1KurzHilfe)
        Me.Controls.Add(Me.ButtonVKto1Abbruch)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.LblVKto1SpEnde)
        Me.Controls.Add(Me.LblVKto1BemHilfe)
        Me.Controls.Add(Me.TxtVKto1Bem)
        Me.Controls.Add(Me.LblVKto1MwStHilfe)
        Me.Controls.Add(Me.LblVKto1VerHilfe)
        Me.Controls.Add(Me.ButtonVKto1Sp)
        Me.Controls.Add(Me.TxtVKto1MwSt)
        Me.Controls.Add(Me.CboVKto1Ver)
        Me.Controls.Add(Me.TxtVKto1Kurz)
        Me.Controls.Add(Me.TxtVKto1Nr)
        Me.Controls.Add(Me.LblVKto1Ueb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(132, 161)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PVKto1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PVKto1 HausM-Konten "
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
