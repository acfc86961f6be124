Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PObj1))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuObj1Erf = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuObj1Loe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuObj1DruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuObj1Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonObj1Sp = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LblObj1Tab2ZusAllgHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZus1 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZus2 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZus3 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZus4 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZus5 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZus6 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZus7 = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb1 = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb2Zus17Bez = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb2Zus17ObjSu = New System.Windows.Forms.Label
        Me.TxtObj1Tab2KBezZus1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZus2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZus3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZus4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZus5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZus6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZus7 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2Zus1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2Zus2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2Zus3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2Zus4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2Zus5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2Zus6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2Zus7 = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LblObj1Tab1Ueb2Z15 = New System.Windows.Forms.Label
        Me.LblObj1Tab1Z15BezHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab1StpAnzHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab1GarAnzHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab1NFlHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab1QMHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab1EhtAnzHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab1EhtAnz = New System.Windows.Forms.Label
        Me.LblObj1Tab1QM = New System.Windows.Forms.Label
        Me.LblObj1Tab1NFl = New System.Windows.Forms.Label
        Me.LblObj1Tab1GarAnz = New System.Windows.Forms.Label
        Me.LblObj1Tab1StpAnz = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ1 = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ2 = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ3 = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ4 = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ5 = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ123 = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ234 = New System.Windows.Forms.Label
        Me.LblObj1Tab1KBezZ345 = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb1 = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb2AbrSchl = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb2Z15Bez = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb2AbrObjSu = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb2 = New System.Windows.Forms.Label
        Me.TxtObj1Tab1EhtAnz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1QM = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1NFl = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1GarAnz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1StpAnz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ123 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ234 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1KBezZ345 = New System.Windows.Forms.TextBox
        Me.TabPage0 = New System.Windows.Forms.TabPage
        Me.LblObj1Tab0BkBICHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab0BkKtoInhHilfe = New System.Windows.Forms.Label
        Me.TxtObj1Tab0BkBIC = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0BkBIC = New System.Windows.Forms.Label
        Me.TxtObj1Tab0BkIBAN = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0BkIBAN = New System.Windows.Forms.Label
        Me.TxtObj1Tab0BkKtoInh = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0BkKtoInh = New System.Windows.Forms.Label
        Me.TxtObj1Tab0BkBez = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0BkBez = New System.Windows.Forms.Label
        Me.LblObj1Tab0ObjNr2 = New System.Windows.Forms.Label
        Me.TxtObj1Tab0EigenHandy2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenTele2 = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0Termi1Hilfe = New System.Windows.Forms.Label
        Me.TxtObj1Tab0EigenHandy1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenTele1 = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0UStIdNrHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenTele12 = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenOrt = New System.Windows.Forms.Label
        Me.LblObj1Tab0Ueb1 = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenHandy12 = New System.Windows.Forms.Label
        Me.TxtObj1Tab0Eigen1 = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0Eigen1 = New System.Windows.Forms.Label
        Me.LblObj1Tab0Eigen2 = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenPLZ = New System.Windows.Forms.Label
        Me.TxtObj1Tab0Eigen2 = New System.Windows.Forms.TextBox
        Me.DTPObj1Tab0Termi3 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab0Termi2 = New System.Windows.Forms.DateTimePicker
        Me.TxtObj1Tab0EigenStr = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0EigenLand = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenStr = New System.Windows.Forms.Label
        Me.DTPObj1Tab0Termi1 = New System.Windows.Forms.DateTimePicker
        Me.TxtObj1Tab0EigenOrt = New System.Windows.Forms.TextBox
        Me.DTPObj1Tab0lNKAbr = New System.Windows.Forms.DateTimePicker
        Me.TxtObj1Tab0EigenPLZ = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0lNKAbr = New System.Windows.Forms.Label
        Me.LblObj1Tab0lNKAbrHilfe = New System.Windows.Forms.Label
        Me.TxtObj1Tab0EigenLand = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0Bem1 = New System.Windows.Forms.Label
        Me.LblObj1Tab0Bem2 = New System.Windows.Forms.Label
        Me.LblObj1Tab0Bem3 = New System.Windows.Forms.Label
        Me.LblObj1Tab0Ort = New System.Windows.Forms.Label
        Me.TxtObj1Tab0Ort = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0PLZ = New System.Windows.Forms.Label
        Me.TxtObj1Tab0Str = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0PLZ = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0Str = New System.Windows.Forms.Label
        Me.LblObj1Tab0ObjNrHilfe = New System.Windows.Forms.Label
        Me.TxtObj1Tab0ObjNr = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0ObjNr = New System.Windows.Forms.Label
        Me.LblObj1Tab0UStIdNr = New System.Windows.Forms.Label
        Me.TxtObj1Tab0Bem1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0Bem2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0Bem3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0UStIdNr = New System.Windows.Forms.TextBox
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.LblObj1SpEnde = New System.Windows.Forms.Label
        Me.ButtonObj1Abbruch = New System.Windows.Forms.Button
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.LblListViewObjNrHilfe = New System.Windows.Forms.Label
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuObj1Erf, Me.MnuObj1Loe, Me.MnuObj1DruStart, Me.MnuAnzEhtSuAbr, Me.MnuObj1Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(863, 28)
        Me.MenuStrip2.TabIndex = 51
        '
        'MnuObj1Erf
        '
        Me.MnuObj1Erf.Name = "MnuObj1Erf"
        Me.MnuObj1Erf.Size = New System.Drawing.Size(112, 24)
        Me.MnuObj1Erf.Text = "Haus erfassen"
        '
        'MnuObj1Loe
        '
        Me.MnuObj1Loe.Name = "MnuObj1Loe"
        Me.MnuObj1Loe.Size = New System.Drawing.Size(108, 24)
        Me.MnuObj1Loe.Text = "Haus löschen"
        '
        'MnuObj1DruStart
        '
        Me.MnuObj1DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator40, Me.Druckerschrift, Me.ToolStripSeparator39, Me.Druckvorschau, Me.ToolStripSeparator38, Me.Drucken})
        Me.MnuObj1DruStart.Name = "MnuObj1DruStart"
        Me.MnuObj1DruStart.Size = New System.Drawing.Size(110, 24)
        Me.MnuObj1DruStart.Text = "Haus drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(183, 6)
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
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(285, 24)
        Me.MnuAnzEhtSuAbr.Text = "Summen der Verteilerschlüssel anzeigen"
        '
        'MnuObj1Ende
        '
        Me.MnuObj1Ende.Name = "MnuObj1Ende"
        Me.MnuObj1Ende.Size = New System.Drawing.Size(54, 24)
        Me.MnuObj1Ende.Text = "Ende"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(968, 28)
        Me.MenuStrip1.TabIndex = 52
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator2, Me.MnuStEht, Me.ToolStripSeparator35, Me.MnuStVKto, Me.ToolStripSeparator3, Me.MnuStAnw, Me.ToolStripSeparator7, Me.MnuStAnz, Me.ToolStripSeparator8, Me.MnuStTermigO, Me.ToolStripSeparator10, Me.MnuStWordgO})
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchZahl, Me.ToolStripSeparator15, Me.MnuBuchLoe})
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
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(171, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(174, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator4, Me.MnuJourHaus, Me.ToolStripSeparator1, Me.MnuAusEinz, Me.ToolStripSeparator26, Me.MnuAusObjAu, Me.ToolStripSeparator25, Me.MnuAusEinUeb, Me.ToolStripSeparator24, Me.MnuAusVorSt, Me.ToolStripSeparator23, Me.MnuAusMWSt})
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(181, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourHaus.Text = "MnuJourHaus"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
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
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator33, Me.MnuAbrAbr})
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
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(173, 6)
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
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator5, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator6, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'ButtonObj1Sp
        '
        Me.ButtonObj1Sp.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Sp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonObj1Sp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonObj1Sp.Location = New System.Drawing.Point(349, 657)
        Me.ButtonObj1Sp.Name = "ButtonObj1Sp"
        Me.ButtonObj1Sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonObj1Sp.Size = New System.Drawing.Size(109, 28)
        Me.ButtonObj1Sp.TabIndex = 40
        Me.ButtonObj1Sp.Text = "&speichern"
        Me.ButtonObj1Sp.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2ZusAllgHilfe)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZus1)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZus2)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZus3)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZus4)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZus5)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZus6)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZus7)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb1)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2Zus17Bez)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2Zus17ObjSu)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZus1)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZus2)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZus3)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZus4)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZus5)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZus6)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZus7)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2Zus1)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2Zus2)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2Zus3)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2Zus4)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2Zus5)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2Zus6)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2Zus7)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 31)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(871, 504)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Zusatzschlüssel "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LblObj1Tab2ZusAllgHilfe
        '
        Me.LblObj1Tab2ZusAllgHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab2ZusAllgHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2ZusAllgHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2ZusAllgHilfe.Location = New System.Drawing.Point(525, 90)
        Me.LblObj1Tab2ZusAllgHilfe.Name = "LblObj1Tab2ZusAllgHilfe"
        Me.LblObj1Tab2ZusAllgHilfe.Size = New System.Drawing.Size(28, 19)
        Me.LblObj1Tab2ZusAllgHilfe.TabIndex = 199
        Me.LblObj1Tab2ZusAllgHilfe.Text = "?"
        Me.LblObj1Tab2ZusAllgHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2KBezZus1
        '
        Me.LblObj1Tab2KBezZus1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZus1.Location = New System.Drawing.Point(14, 112)
        Me.LblObj1Tab2KBezZus1.Name = "LblObj1Tab2KBezZus1"
        Me.LblObj1Tab2KBezZus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZus1.Size = New System.Drawing.Size(230, 19)
        Me.LblObj1Tab2KBezZus1.TabIndex = 146
        Me.LblObj1Tab2KBezZus1.Text = " Zusatzschlüssel 1 "
        Me.LblObj1Tab2KBezZus1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZus2
        '
        Me.LblObj1Tab2KBezZus2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZus2.Location = New System.Drawing.Point(10, 144)
        Me.LblObj1Tab2KBezZus2.Name = "LblObj1Tab2KBezZus2"
        Me.LblObj1Tab2KBezZus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZus2.Size = New System.Drawing.Size(229, 23)
        Me.LblObj1Tab2KBezZus2.TabIndex = 147
        Me.LblObj1Tab2KBezZus2.Text = " Zusatzschlüssel 2 "
        Me.LblObj1Tab2KBezZus2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZus3
        '
        Me.LblObj1Tab2KBezZus3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZus3.Location = New System.Drawing.Point(10, 170)
        Me.LblObj1Tab2KBezZus3.Name = "LblObj1Tab2KBezZus3"
        Me.LblObj1Tab2KBezZus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZus3.Size = New System.Drawing.Size(223, 23)
        Me.LblObj1Tab2KBezZus3.TabIndex = 148
        Me.LblObj1Tab2KBezZus3.Text = " Zusatzschlüssel 3 "
        Me.LblObj1Tab2KBezZus3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZus4
        '
        Me.LblObj1Tab2KBezZus4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZus4.Location = New System.Drawing.Point(10, 202)
        Me.LblObj1Tab2KBezZus4.Name = "LblObj1Tab2KBezZus4"
        Me.LblObj1Tab2KBezZus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZus4.Size = New System.Drawing.Size(227, 21)
        Me.LblObj1Tab2KBezZus4.TabIndex = 149
        Me.LblObj1Tab2KBezZus4.Text = " Zusatzschlüssel 4 "
        Me.LblObj1Tab2KBezZus4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZus5
        '
        Me.LblObj1Tab2KBezZus5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZus5.Location = New System.Drawing.Point(14, 236)
        Me.LblObj1Tab2KBezZus5.Name = "LblObj1Tab2KBezZus5"
        Me.LblObj1Tab2KBezZus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZus5.Size = New System.Drawing.Size(223, 19)
        Me.LblObj1Tab2KBezZus5.TabIndex = 150
        Me.LblObj1Tab2KBezZus5.Text = " Zusatzschlüssel 5 "
        Me.LblObj1Tab2KBezZus5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZus6
        '
        Me.LblObj1Tab2KBezZus6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZus6.Location = New System.Drawing.Point(12, 265)
        Me.LblObj1Tab2KBezZus6.Name = "LblObj1Tab2KBezZus6"
        Me.LblObj1Tab2KBezZus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZus6.Size = New System.Drawing.Size(229, 19)
        Me.LblObj1Tab2KBezZus6.TabIndex = 151
        Me.LblObj1Tab2KBezZus6.Text = " Zusatzschlüssel 6 "
        Me.LblObj1Tab2KBezZus6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZus7
        '
        Me.LblObj1Tab2KBezZus7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZus7.Location = New System.Drawing.Point(12, 294)
        Me.LblObj1Tab2KBezZus7.Name = "LblObj1Tab2KBezZus7"
        Me.LblObj1Tab2KBezZus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZus7.Size = New System.Drawing.Size(224, 18)
        Me.LblObj1Tab2KBezZus7.TabIndex = 152
        Me.LblObj1Tab2KBezZus7.Text = " Zusatzschlüssel 7 "
        Me.LblObj1Tab2KBezZus7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2Ueb1
        '
        Me.LblObj1Tab2Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb1.Location = New System.Drawing.Point(14, 36)
        Me.LblObj1Tab2Ueb1.Name = "LblObj1Tab2Ueb1"
        Me.LblObj1Tab2Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb1.Size = New System.Drawing.Size(687, 23)
        Me.LblObj1Tab2Ueb1.TabIndex = 174
        Me.LblObj1Tab2Ueb1.Text = "LblObj1Tab2Ueb1"
        Me.LblObj1Tab2Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb2Zus17Bez
        '
        Me.LblObj1Tab2Ueb2Zus17Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb2Zus17Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2Zus17Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb2Zus17Bez.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb2Zus17Bez.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb2Zus17Bez.Location = New System.Drawing.Point(14, 89)
        Me.LblObj1Tab2Ueb2Zus17Bez.Name = "LblObj1Tab2Ueb2Zus17Bez"
        Me.LblObj1Tab2Ueb2Zus17Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb2Zus17Bez.Size = New System.Drawing.Size(341, 21)
        Me.LblObj1Tab2Ueb2Zus17Bez.TabIndex = 197
        Me.LblObj1Tab2Ueb2Zus17Bez.Text = "Bezeichnung für Zusatzschlüssel, z. B. m³    "
        Me.LblObj1Tab2Ueb2Zus17Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2Ueb2Zus17ObjSu
        '
        Me.LblObj1Tab2Ueb2Zus17ObjSu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb2Zus17ObjSu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2Zus17ObjSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb2Zus17ObjSu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb2Zus17ObjSu.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb2Zus17ObjSu.Location = New System.Drawing.Point(390, 90)
        Me.LblObj1Tab2Ueb2Zus17ObjSu.Name = "LblObj1Tab2Ueb2Zus17ObjSu"
        Me.LblObj1Tab2Ueb2Zus17ObjSu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb2Zus17ObjSu.Size = New System.Drawing.Size(116, 21)
        Me.LblObj1Tab2Ueb2Zus17ObjSu.TabIndex = 198
        Me.LblObj1Tab2Ueb2Zus17ObjSu.Text = "Haus-Summe"
        Me.LblObj1Tab2Ueb2Zus17ObjSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab2KBezZus1
        '
        Me.TxtObj1Tab2KBezZus1.AcceptsReturn = True
        Me.TxtObj1Tab2KBezZus1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2KBezZus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2KBezZus1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2KBezZus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2KBezZus1.Location = New System.Drawing.Point(250, 112)
        Me.TxtObj1Tab2KBezZus1.MaxLength = 8
        Me.TxtObj1Tab2KBezZus1.Name = "TxtObj1Tab2KBezZus1"
        Me.TxtObj1Tab2KBezZus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2KBezZus1.Size = New System.Drawing.Size(105, 27)
        Me.TxtObj1Tab2KBezZus1.TabIndex = 153
        '
        'TxtObj1Tab2KBezZus2
        '
        Me.TxtObj1Tab2KBezZus2.AcceptsReturn = True
        Me.TxtObj1Tab2KBezZus2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2KBezZus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2KBezZus2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2KBezZus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2KBezZus2.Location = New System.Drawing.Point(248, 142)
        Me.TxtObj1Tab2KBezZus2.MaxLength = 8
        Me.TxtObj1Tab2KBezZus2.Name = "TxtObj1Tab2KBezZus2"
        Me.TxtObj1Tab2KBezZus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2KBezZus2.Size = New System.Drawing.Size(109, 27)
        Me.TxtObj1Tab2KBezZus2.TabIndex = 155
        '
        'TxtObj1Tab2KBezZus3
        '
        Me.TxtObj1Tab2KBezZus3.AcceptsReturn = True
        Me.TxtObj1Tab2KBezZus3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2KBezZus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2KBezZus3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2KBezZus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2KBezZus3.Location = New System.Drawing.Point(250, 170)
        Me.TxtObj1Tab2KBezZus3.MaxLength = 8
        Me.TxtObj1Tab2KBezZus3.Name = "TxtObj1Tab2KBezZus3"
        Me.TxtObj1Tab2KBezZus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2KBezZus3.Size = New System.Drawing.Size(105, 27)
        Me.TxtObj1Tab2KBezZus3.TabIndex = 157
        '
        'TxtObj1Tab2KBezZus4
        '
        Me.TxtObj1Tab2KBezZus4.AcceptsReturn = True
        Me.TxtObj1Tab2KBezZus4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2KBezZus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2KBezZus4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2KBezZus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2KBezZus4.Location = New System.Drawing.Point(250, 201)
        Me.TxtObj1Tab2KBezZus4.MaxLength = 8
        Me.TxtObj1Tab2KBezZus4.Name = "TxtObj1Tab2KBezZus4"
        Me.TxtObj1Tab2KBezZus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2KBezZus4.Size = New System.Drawing.Size(107, 27)
        Me.TxtObj1Tab2KBezZus4.TabIndex = 159
        '
        'TxtObj1Tab2KBezZus5
        '
        Me.TxtObj1Tab2KBezZus5.AcceptsReturn = True
        Me.TxtObj1Tab2KBezZus5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2KBezZus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2KBezZus5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2KBezZus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2KBezZus5.Location = New System.Drawing.Point(250, 229)
        Me.TxtObj1Tab2KBezZus5.MaxLength = 8
        Me.TxtObj1Tab2KBezZus5.Name = "TxtObj1Tab2KBezZus5"
        Me.TxtObj1Tab2KBezZus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2KBezZus5.Size = New System.Drawing.Size(107, 27)
        Me.TxtObj1Tab2KBezZus5.TabIndex = 161
        '
        'TxtObj1Tab2KBezZus6
        '
        Me.TxtObj1Tab2KBezZus6.AcceptsReturn = True
        Me.TxtObj1Tab2KBezZus6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2KBezZus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2KBezZus6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2KBezZus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2KBezZus6.Location = New System.Drawing.Point(250, 262)
        Me.TxtObj1Tab2KBezZus6.MaxLength = 8
        Me.TxtObj1Tab2KBezZus6.Name = "TxtObj1Tab2KBezZus6"
        Me.TxtObj1Tab2KBezZus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2KBezZus6.Size = New System.Drawing.Size(109, 27)
        Me.TxtObj1Tab2KBezZus6.TabIndex = 163
        '
        'TxtObj1Tab2KBezZus7
        '
        Me.TxtObj1Tab2KBezZus7.AcceptsReturn = True
        Me.TxtObj1Tab2KBezZus7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2KBezZus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2KBezZus7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2KBezZus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2KBezZus7.Location = New System.Drawing.Point(250, 290)
        Me.TxtObj1Tab2KBezZus7.MaxLength = 8
        Me.TxtObj1Tab2KBezZus7.Name = "TxtObj1Tab2KBezZus7"
        Me.TxtObj1Tab2KBezZus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2KBezZus7.Size = New System.Drawing.Size(105, 27)
        Me.TxtObj1Tab2KBezZus7.TabIndex = 165
        '
        'TxtObj1Tab2Zus1
        '
        Me.TxtObj1Tab2Zus1.AcceptsReturn = True
        Me.TxtObj1Tab2Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2Zus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2Zus1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2Zus1.Location = New System.Drawing.Point(390, 114)
        Me.TxtObj1Tab2Zus1.MaxLength = 0
        Me.TxtObj1Tab2Zus1.Name = "TxtObj1Tab2Zus1"
        Me.TxtObj1Tab2Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2Zus1.Size = New System.Drawing.Size(87, 27)
        Me.TxtObj1Tab2Zus1.TabIndex = 154
        Me.TxtObj1Tab2Zus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab2Zus2
        '
        Me.TxtObj1Tab2Zus2.AcceptsReturn = True
        Me.TxtObj1Tab2Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2Zus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2Zus2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2Zus2.Location = New System.Drawing.Point(390, 148)
        Me.TxtObj1Tab2Zus2.MaxLength = 0
        Me.TxtObj1Tab2Zus2.Name = "TxtObj1Tab2Zus2"
        Me.TxtObj1Tab2Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2Zus2.Size = New System.Drawing.Size(87, 27)
        Me.TxtObj1Tab2Zus2.TabIndex = 156
        Me.TxtObj1Tab2Zus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab2Zus3
        '
        Me.TxtObj1Tab2Zus3.AcceptsReturn = True
        Me.TxtObj1Tab2Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2Zus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2Zus3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2Zus3.Location = New System.Drawing.Point(390, 176)
        Me.TxtObj1Tab2Zus3.MaxLength = 0
        Me.TxtObj1Tab2Zus3.Name = "TxtObj1Tab2Zus3"
        Me.TxtObj1Tab2Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2Zus3.Size = New System.Drawing.Size(87, 27)
        Me.TxtObj1Tab2Zus3.TabIndex = 158
        Me.TxtObj1Tab2Zus3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab2Zus4
        '
        Me.TxtObj1Tab2Zus4.AcceptsReturn = True
        Me.TxtObj1Tab2Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2Zus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2Zus4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2Zus4.Location = New System.Drawing.Point(388, 208)
        Me.TxtObj1Tab2Zus4.MaxLength = 0
        Me.TxtObj1Tab2Zus4.Name = "TxtObj1Tab2Zus4"
        Me.TxtObj1Tab2Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2Zus4.Size = New System.Drawing.Size(93, 27)
        Me.TxtObj1Tab2Zus4.TabIndex = 160
        Me.TxtObj1Tab2Zus4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab2Zus5
        '
        Me.TxtObj1Tab2Zus5.AcceptsReturn = True
        Me.TxtObj1Tab2Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2Zus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2Zus5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2Zus5.Location = New System.Drawing.Point(388, 234)
        Me.TxtObj1Tab2Zus5.MaxLength = 0
        Me.TxtObj1Tab2Zus5.Name = "TxtObj1Tab2Zus5"
        Me.TxtObj1Tab2Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2Zus5.Size = New System.Drawing.Size(89, 27)
        Me.TxtObj1Tab2Zus5.TabIndex = 162
        Me.TxtObj1Tab2Zus5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab2Zus6
        '
        Me.TxtObj1Tab2Zus6.AcceptsReturn = True
        Me.TxtObj1Tab2Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2Zus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2Zus6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2Zus6.Location = New System.Drawing.Point(388, 262)
        Me.TxtObj1Tab2Zus6.MaxLength = 0
        Me.TxtObj1Tab2Zus6.Name = "TxtObj1Tab2Zus6"
        Me.TxtObj1Tab2Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2Zus6.Size = New System.Drawing.Size(87, 27)
        Me.TxtObj1Tab2Zus6.TabIndex = 164
        Me.TxtObj1Tab2Zus6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab2Zus7
        '
        Me.TxtObj1Tab2Zus7.AcceptsReturn = True
        Me.TxtObj1Tab2Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2Zus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2Zus7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2Zus7.Location = New System.Drawing.Point(388, 294)
        Me.TxtObj1Tab2Zus7.MaxLength = 0
        Me.TxtObj1Tab2Zus7.Name = "TxtObj1Tab2Zus7"
        Me.TxtObj1Tab2Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2Zus7.Size = New System.Drawing.Size(89, 27)
        Me.TxtObj1Tab2Zus7.TabIndex = 166
        Me.TxtObj1Tab2Zus7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb2Z15)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Z15BezHilfe)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1StpAnzHilfe)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1GarAnzHilfe)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1NFlHilfe)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1QMHilfe)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1EhtAnzHilfe)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1EhtAnz)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1QM)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1NFl)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1GarAnz)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1StpAnz)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ1)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ2)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ3)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ4)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ5)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ123)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ234)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1KBezZ345)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb1)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb2AbrSchl)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb2Z15Bez)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb2AbrObjSu)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb2)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1EhtAnz)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1QM)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1NFl)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1GarAnz)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1StpAnz)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ1)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ2)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ3)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ4)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ5)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ123)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ234)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1KBezZ345)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(871, 504)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Verteilerschlüssel  / Zählerbezeichnungen "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LblObj1Tab1Ueb2Z15
        '
        Me.LblObj1Tab1Ueb2Z15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb2Z15.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb2Z15.Location = New System.Drawing.Point(472, 78)
        Me.LblObj1Tab1Ueb2Z15.Name = "LblObj1Tab1Ueb2Z15"
        Me.LblObj1Tab1Ueb2Z15.Size = New System.Drawing.Size(111, 30)
        Me.LblObj1Tab1Ueb2Z15.TabIndex = 210
        Me.LblObj1Tab1Ueb2Z15.Text = "Zähler"
        Me.LblObj1Tab1Ueb2Z15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Z15BezHilfe
        '
        Me.LblObj1Tab1Z15BezHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab1Z15BezHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Z15BezHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Z15BezHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Z15BezHilfe.Location = New System.Drawing.Point(747, 84)
        Me.LblObj1Tab1Z15BezHilfe.Name = "LblObj1Tab1Z15BezHilfe"
        Me.LblObj1Tab1Z15BezHilfe.Size = New System.Drawing.Size(18, 19)
        Me.LblObj1Tab1Z15BezHilfe.TabIndex = 209
        Me.LblObj1Tab1Z15BezHilfe.Text = "?"
        Me.LblObj1Tab1Z15BezHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1StpAnzHilfe
        '
        Me.LblObj1Tab1StpAnzHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab1StpAnzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1StpAnzHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1StpAnzHilfe.Location = New System.Drawing.Point(318, 211)
        Me.LblObj1Tab1StpAnzHilfe.Name = "LblObj1Tab1StpAnzHilfe"
        Me.LblObj1Tab1StpAnzHilfe.Size = New System.Drawing.Size(27, 20)
        Me.LblObj1Tab1StpAnzHilfe.TabIndex = 208
        Me.LblObj1Tab1StpAnzHilfe.Text = "?"
        Me.LblObj1Tab1StpAnzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1GarAnzHilfe
        '
        Me.LblObj1Tab1GarAnzHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab1GarAnzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1GarAnzHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1GarAnzHilfe.Location = New System.Drawing.Point(318, 190)
        Me.LblObj1Tab1GarAnzHilfe.Name = "LblObj1Tab1GarAnzHilfe"
        Me.LblObj1Tab1GarAnzHilfe.Size = New System.Drawing.Size(27, 19)
        Me.LblObj1Tab1GarAnzHilfe.TabIndex = 207
        Me.LblObj1Tab1GarAnzHilfe.Text = "?"
        Me.LblObj1Tab1GarAnzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1NFlHilfe
        '
        Me.LblObj1Tab1NFlHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab1NFlHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1NFlHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1NFlHilfe.Location = New System.Drawing.Point(315, 164)
        Me.LblObj1Tab1NFlHilfe.Name = "LblObj1Tab1NFlHilfe"
        Me.LblObj1Tab1NFlHilfe.Size = New System.Drawing.Size(22, 18)
        Me.LblObj1Tab1NFlHilfe.TabIndex = 206
        Me.LblObj1Tab1NFlHilfe.Text = "?"
        Me.LblObj1Tab1NFlHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1QMHilfe
        '
        Me.LblObj1Tab1QMHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab1QMHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1QMHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1QMHilfe.Location = New System.Drawing.Point(316, 143)
        Me.LblObj1Tab1QMHilfe.Name = "LblObj1Tab1QMHilfe"
        Me.LblObj1Tab1QMHilfe.Size = New System.Drawing.Size(29, 19)
        Me.LblObj1Tab1QMHilfe.TabIndex = 205
        Me.LblObj1Tab1QMHilfe.Text = "?"
        Me.LblObj1Tab1QMHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1EhtAnzHilfe
        '
        Me.LblObj1Tab1EhtAnzHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblObj1Tab1EhtAnzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1EhtAnzHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1EhtAnzHilfe.Location = New System.Drawing.Point(320, 114)
        Me.LblObj1Tab1EhtAnzHilfe.Name = "LblObj1Tab1EhtAnzHilfe"
        Me.LblObj1Tab1EhtAnzHilfe.Size = New System.Drawing.Size(25, 23)
        Me.LblObj1Tab1EhtAnzHilfe.TabIndex = 204
        Me.LblObj1Tab1EhtAnzHilfe.Text = "?"
        Me.LblObj1Tab1EhtAnzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1EhtAnz
        '
        Me.LblObj1Tab1EhtAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1EhtAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1EhtAnz.Location = New System.Drawing.Point(18, 116)
        Me.LblObj1Tab1EhtAnz.Name = "LblObj1Tab1EhtAnz"
        Me.LblObj1Tab1EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1EhtAnz.Size = New System.Drawing.Size(185, 21)
        Me.LblObj1Tab1EhtAnz.TabIndex = 108
        Me.LblObj1Tab1EhtAnz.Text = "Wohnungsanzahl "
        Me.LblObj1Tab1EhtAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1QM
        '
        Me.LblObj1Tab1QM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1QM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1QM.Location = New System.Drawing.Point(18, 140)
        Me.LblObj1Tab1QM.Name = "LblObj1Tab1QM"
        Me.LblObj1Tab1QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1QM.Size = New System.Drawing.Size(185, 19)
        Me.LblObj1Tab1QM.TabIndex = 109
        Me.LblObj1Tab1QM.Text = "QM-Fläche "
        Me.LblObj1Tab1QM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1NFl
        '
        Me.LblObj1Tab1NFl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1NFl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1NFl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1NFl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1NFl.Location = New System.Drawing.Point(12, 164)
        Me.LblObj1Tab1NFl.Name = "LblObj1Tab1NFl"
        Me.LblObj1Tab1NFl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1NFl.Size = New System.Drawing.Size(191, 19)
        Me.LblObj1Tab1NFl.TabIndex = 114
        Me.LblObj1Tab1NFl.Text = "Nutzfläche "
        Me.LblObj1Tab1NFl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1GarAnz
        '
        Me.LblObj1Tab1GarAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1GarAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1GarAnz.Location = New System.Drawing.Point(16, 186)
        Me.LblObj1Tab1GarAnz.Name = "LblObj1Tab1GarAnz"
        Me.LblObj1Tab1GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1GarAnz.Size = New System.Drawing.Size(187, 23)
        Me.LblObj1Tab1GarAnz.TabIndex = 115
        Me.LblObj1Tab1GarAnz.Text = "Garagenanzahl "
        Me.LblObj1Tab1GarAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1StpAnz
        '
        Me.LblObj1Tab1StpAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1StpAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1StpAnz.Location = New System.Drawing.Point(18, 212)
        Me.LblObj1Tab1StpAnz.Name = "LblObj1Tab1StpAnz"
        Me.LblObj1Tab1StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1StpAnz.Size = New System.Drawing.Size(183, 19)
        Me.LblObj1Tab1StpAnz.TabIndex = 116
        Me.LblObj1Tab1StpAnz.Text = "Stellplätze Anzahl "
        Me.LblObj1Tab1StpAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ1
        '
        Me.LblObj1Tab1KBezZ1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ1.Location = New System.Drawing.Point(486, 118)
        Me.LblObj1Tab1KBezZ1.Name = "LblObj1Tab1KBezZ1"
        Me.LblObj1Tab1KBezZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ1.Size = New System.Drawing.Size(97, 19)
        Me.LblObj1Tab1KBezZ1.TabIndex = 141
        Me.LblObj1Tab1KBezZ1.Text = " Zähler 1 "
        Me.LblObj1Tab1KBezZ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ2
        '
        Me.LblObj1Tab1KBezZ2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ2.Location = New System.Drawing.Point(428, 145)
        Me.LblObj1Tab1KBezZ2.Name = "LblObj1Tab1KBezZ2"
        Me.LblObj1Tab1KBezZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ2.Size = New System.Drawing.Size(159, 17)
        Me.LblObj1Tab1KBezZ2.TabIndex = 142
        Me.LblObj1Tab1KBezZ2.Text = " Zähler 2 "
        Me.LblObj1Tab1KBezZ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ3
        '
        Me.LblObj1Tab1KBezZ3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ3.Location = New System.Drawing.Point(418, 170)
        Me.LblObj1Tab1KBezZ3.Name = "LblObj1Tab1KBezZ3"
        Me.LblObj1Tab1KBezZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ3.Size = New System.Drawing.Size(169, 17)
        Me.LblObj1Tab1KBezZ3.TabIndex = 143
        Me.LblObj1Tab1KBezZ3.Text = " Zähler 3 "
        Me.LblObj1Tab1KBezZ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ4
        '
        Me.LblObj1Tab1KBezZ4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ4.Location = New System.Drawing.Point(472, 190)
        Me.LblObj1Tab1KBezZ4.Name = "LblObj1Tab1KBezZ4"
        Me.LblObj1Tab1KBezZ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ4.Size = New System.Drawing.Size(115, 19)
        Me.LblObj1Tab1KBezZ4.TabIndex = 144
        Me.LblObj1Tab1KBezZ4.Text = " Zähler 4 "
        Me.LblObj1Tab1KBezZ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ5
        '
        Me.LblObj1Tab1KBezZ5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ5.Location = New System.Drawing.Point(454, 215)
        Me.LblObj1Tab1KBezZ5.Name = "LblObj1Tab1KBezZ5"
        Me.LblObj1Tab1KBezZ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ5.Size = New System.Drawing.Size(133, 17)
        Me.LblObj1Tab1KBezZ5.TabIndex = 145
        Me.LblObj1Tab1KBezZ5.Text = " Zähler 5 "
        Me.LblObj1Tab1KBezZ5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ123
        '
        Me.LblObj1Tab1KBezZ123.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ123.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ123.Location = New System.Drawing.Point(345, 239)
        Me.LblObj1Tab1KBezZ123.Name = "LblObj1Tab1KBezZ123"
        Me.LblObj1Tab1KBezZ123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ123.Size = New System.Drawing.Size(243, 22)
        Me.LblObj1Tab1KBezZ123.TabIndex = 168
        Me.LblObj1Tab1KBezZ123.Text = " Zähler 1 + Zähler 2 + Zähler 3 "
        Me.LblObj1Tab1KBezZ123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ234
        '
        Me.LblObj1Tab1KBezZ234.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ234.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ234.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ234.Location = New System.Drawing.Point(345, 267)
        Me.LblObj1Tab1KBezZ234.Name = "LblObj1Tab1KBezZ234"
        Me.LblObj1Tab1KBezZ234.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ234.Size = New System.Drawing.Size(243, 22)
        Me.LblObj1Tab1KBezZ234.TabIndex = 169
        Me.LblObj1Tab1KBezZ234.Text = " Zähler 2 + Zähler 3 + Zähler 4 "
        Me.LblObj1Tab1KBezZ234.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1KBezZ345
        '
        Me.LblObj1Tab1KBezZ345.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1KBezZ345.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1KBezZ345.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1KBezZ345.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab1KBezZ345.Location = New System.Drawing.Point(345, 296)
        Me.LblObj1Tab1KBezZ345.Name = "LblObj1Tab1KBezZ345"
        Me.LblObj1Tab1KBezZ345.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1KBezZ345.Size = New System.Drawing.Size(243, 22)
        Me.LblObj1Tab1KBezZ345.TabIndex = 170
        Me.LblObj1Tab1KBezZ345.Text = " Zähler 3 + Zähler 4 + Zähler 5 "
        Me.LblObj1Tab1KBezZ345.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1Ueb1
        '
        Me.LblObj1Tab1Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb1.Location = New System.Drawing.Point(18, 19)
        Me.LblObj1Tab1Ueb1.Name = "LblObj1Tab1Ueb1"
        Me.LblObj1Tab1Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb1.Size = New System.Drawing.Size(697, 23)
        Me.LblObj1Tab1Ueb1.TabIndex = 173
        Me.LblObj1Tab1Ueb1.Text = "LblObj1Tab1Ueb1"
        Me.LblObj1Tab1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Ueb2AbrSchl
        '
        Me.LblObj1Tab1Ueb2AbrSchl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb2AbrSchl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb2AbrSchl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb2AbrSchl.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb2AbrSchl.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb2AbrSchl.Location = New System.Drawing.Point(18, 87)
        Me.LblObj1Tab1Ueb2AbrSchl.Name = "LblObj1Tab1Ueb2AbrSchl"
        Me.LblObj1Tab1Ueb2AbrSchl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb2AbrSchl.Size = New System.Drawing.Size(187, 26)
        Me.LblObj1Tab1Ueb2AbrSchl.TabIndex = 195
        Me.LblObj1Tab1Ueb2AbrSchl.Text = "Verteilerschlüssel "
        Me.LblObj1Tab1Ueb2AbrSchl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab1Ueb2Z15Bez
        '
        Me.LblObj1Tab1Ueb2Z15Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb2Z15Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb2Z15Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb2Z15Bez.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb2Z15Bez.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb2Z15Bez.Location = New System.Drawing.Point(589, 78)
        Me.LblObj1Tab1Ueb2Z15Bez.Name = "LblObj1Tab1Ueb2Z15Bez"
        Me.LblObj1Tab1Ueb2Z15Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb2Z15Bez.Size = New System.Drawing.Size(152, 30)
        Me.LblObj1Tab1Ueb2Z15Bez.TabIndex = 196
        Me.LblObj1Tab1Ueb2Z15Bez.Text = "Zählerbezeichnung, z.B. Wasser   "
        Me.LblObj1Tab1Ueb2Z15Bez.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Ueb2AbrObjSu
        '
        Me.LblObj1Tab1Ueb2AbrObjSu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb2AbrObjSu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb2AbrObjSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb2AbrObjSu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb2AbrObjSu.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb2AbrObjSu.Location = New System.Drawing.Point(208, 87)
        Me.LblObj1Tab1Ueb2AbrObjSu.Name = "LblObj1Tab1Ueb2AbrObjSu"
        Me.LblObj1Tab1Ueb2AbrObjSu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb2AbrObjSu.Size = New System.Drawing.Size(137, 24)
        Me.LblObj1Tab1Ueb2AbrObjSu.TabIndex = 199
        Me.LblObj1Tab1Ueb2AbrObjSu.Text = "Haus-Summe"
        Me.LblObj1Tab1Ueb2AbrObjSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Ueb2
        '
        Me.LblObj1Tab1Ueb2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb2.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb2.Location = New System.Drawing.Point(18, 42)
        Me.LblObj1Tab1Ueb2.Name = "LblObj1Tab1Ueb2"
        Me.LblObj1Tab1Ueb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb2.Size = New System.Drawing.Size(699, 24)
        Me.LblObj1Tab1Ueb2.TabIndex = 203
        Me.LblObj1Tab1Ueb2.Text = "LblObj1Tab1Ueb2"
        Me.LblObj1Tab1Ueb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab1EhtAnz
        '
        Me.TxtObj1Tab1EhtAnz.AcceptsReturn = True
        Me.TxtObj1Tab1EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1EhtAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1EhtAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1EhtAnz.Location = New System.Drawing.Point(206, 114)
        Me.TxtObj1Tab1EhtAnz.MaxLength = 0
        Me.TxtObj1Tab1EhtAnz.Name = "TxtObj1Tab1EhtAnz"
        Me.TxtObj1Tab1EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1EhtAnz.Size = New System.Drawing.Size(107, 27)
        Me.TxtObj1Tab1EhtAnz.TabIndex = 110
        Me.TxtObj1Tab1EhtAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1QM
        '
        Me.TxtObj1Tab1QM.AcceptsReturn = True
        Me.TxtObj1Tab1QM.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1QM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1QM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1QM.Location = New System.Drawing.Point(206, 140)
        Me.TxtObj1Tab1QM.MaxLength = 0
        Me.TxtObj1Tab1QM.Name = "TxtObj1Tab1QM"
        Me.TxtObj1Tab1QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1QM.Size = New System.Drawing.Size(103, 27)
        Me.TxtObj1Tab1QM.TabIndex = 111
        Me.TxtObj1Tab1QM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1NFl
        '
        Me.TxtObj1Tab1NFl.AcceptsReturn = True
        Me.TxtObj1Tab1NFl.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1NFl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1NFl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1NFl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1NFl.Location = New System.Drawing.Point(206, 162)
        Me.TxtObj1Tab1NFl.MaxLength = 0
        Me.TxtObj1Tab1NFl.Name = "TxtObj1Tab1NFl"
        Me.TxtObj1Tab1NFl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1NFl.Size = New System.Drawing.Size(103, 27)
        Me.TxtObj1Tab1NFl.TabIndex = 112
        Me.TxtObj1Tab1NFl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1GarAnz
        '
        Me.TxtObj1Tab1GarAnz.AcceptsReturn = True
        Me.TxtObj1Tab1GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1GarAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1GarAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1GarAnz.Location = New System.Drawing.Point(206, 186)
        Me.TxtObj1Tab1GarAnz.MaxLength = 0
        Me.TxtObj1Tab1GarAnz.Name = "TxtObj1Tab1GarAnz"
        Me.TxtObj1Tab1GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1GarAnz.Size = New System.Drawing.Size(105, 27)
        Me.TxtObj1Tab1GarAnz.TabIndex = 113
        Me.TxtObj1Tab1GarAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1StpAnz
        '
        Me.TxtObj1Tab1StpAnz.AcceptsReturn = True
        Me.TxtObj1Tab1StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1StpAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1StpAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1StpAnz.Location = New System.Drawing.Point(204, 212)
        Me.TxtObj1Tab1StpAnz.MaxLength = 0
        Me.TxtObj1Tab1StpAnz.Name = "TxtObj1Tab1StpAnz"
        Me.TxtObj1Tab1StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1StpAnz.Size = New System.Drawing.Size(111, 27)
        Me.TxtObj1Tab1StpAnz.TabIndex = 117
        Me.TxtObj1Tab1StpAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1KBezZ1
        '
        Me.TxtObj1Tab1KBezZ1.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ1.Location = New System.Drawing.Point(589, 115)
        Me.TxtObj1Tab1KBezZ1.MaxLength = 8
        Me.TxtObj1Tab1KBezZ1.Name = "TxtObj1Tab1KBezZ1"
        Me.TxtObj1Tab1KBezZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ1.Size = New System.Drawing.Size(126, 27)
        Me.TxtObj1Tab1KBezZ1.TabIndex = 118
        '
        'TxtObj1Tab1KBezZ2
        '
        Me.TxtObj1Tab1KBezZ2.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ2.Location = New System.Drawing.Point(593, 140)
        Me.TxtObj1Tab1KBezZ2.MaxLength = 8
        Me.TxtObj1Tab1KBezZ2.Name = "TxtObj1Tab1KBezZ2"
        Me.TxtObj1Tab1KBezZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ2.Size = New System.Drawing.Size(122, 27)
        Me.TxtObj1Tab1KBezZ2.TabIndex = 119
        '
        'TxtObj1Tab1KBezZ3
        '
        Me.TxtObj1Tab1KBezZ3.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ3.Location = New System.Drawing.Point(589, 165)
        Me.TxtObj1Tab1KBezZ3.MaxLength = 8
        Me.TxtObj1Tab1KBezZ3.Name = "TxtObj1Tab1KBezZ3"
        Me.TxtObj1Tab1KBezZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ3.Size = New System.Drawing.Size(126, 27)
        Me.TxtObj1Tab1KBezZ3.TabIndex = 120
        '
        'TxtObj1Tab1KBezZ4
        '
        Me.TxtObj1Tab1KBezZ4.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ4.Location = New System.Drawing.Point(589, 188)
        Me.TxtObj1Tab1KBezZ4.MaxLength = 8
        Me.TxtObj1Tab1KBezZ4.Name = "TxtObj1Tab1KBezZ4"
        Me.TxtObj1Tab1KBezZ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ4.Size = New System.Drawing.Size(126, 27)
        Me.TxtObj1Tab1KBezZ4.TabIndex = 121
        '
        'TxtObj1Tab1KBezZ5
        '
        Me.TxtObj1Tab1KBezZ5.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ5.Location = New System.Drawing.Point(589, 212)
        Me.TxtObj1Tab1KBezZ5.MaxLength = 8
        Me.TxtObj1Tab1KBezZ5.Name = "TxtObj1Tab1KBezZ5"
        Me.TxtObj1Tab1KBezZ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ5.Size = New System.Drawing.Size(126, 27)
        Me.TxtObj1Tab1KBezZ5.TabIndex = 122
        '
        'TxtObj1Tab1KBezZ123
        '
        Me.TxtObj1Tab1KBezZ123.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ123.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ123.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ123.Location = New System.Drawing.Point(589, 239)
        Me.TxtObj1Tab1KBezZ123.MaxLength = 8
        Me.TxtObj1Tab1KBezZ123.Name = "TxtObj1Tab1KBezZ123"
        Me.TxtObj1Tab1KBezZ123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ123.Size = New System.Drawing.Size(126, 27)
        Me.TxtObj1Tab1KBezZ123.TabIndex = 123
        '
        'TxtObj1Tab1KBezZ234
        '
        Me.TxtObj1Tab1KBezZ234.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ234.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ234.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ234.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ234.Location = New System.Drawing.Point(589, 267)
        Me.TxtObj1Tab1KBezZ234.MaxLength = 8
        Me.TxtObj1Tab1KBezZ234.Name = "TxtObj1Tab1KBezZ234"
        Me.TxtObj1Tab1KBezZ234.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ234.Size = New System.Drawing.Size(128, 27)
        Me.TxtObj1Tab1KBezZ234.TabIndex = 124
        '
        'TxtObj1Tab1KBezZ345
        '
        Me.TxtObj1Tab1KBezZ345.AcceptsReturn = True
        Me.TxtObj1Tab1KBezZ345.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1KBezZ345.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1KBezZ345.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1KBezZ345.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1KBezZ345.Location = New System.Drawing.Point(589, 296)
        Me.TxtObj1Tab1KBezZ345.MaxLength = 8
        Me.TxtObj1Tab1KBezZ345.Name = "TxtObj1Tab1KBezZ345"
        Me.TxtObj1Tab1KBezZ345.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1KBezZ345.Size = New System.Drawing.Size(128, 27)
        Me.TxtObj1Tab1KBezZ345.TabIndex = 125
        '
        'TabPage0
        '
        Me.TabPage0.AutoScroll = True
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0BkBICHilfe)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0BkKtoInhHilfe)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0BkBIC)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0BkBIC)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0BkIBAN)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0BkIBAN)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0BkKtoInh)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0BkKtoInh)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0BkBez)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0BkBez)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0ObjNr2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenHandy2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenTele2)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Termi1Hilfe)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenHandy1)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenTele1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0UStIdNrHilfe)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenTele12)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenHilfe)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenOrt)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Ueb1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenHandy12)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Eigen1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Eigen1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Eigen2)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenPLZ)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Eigen2)
        Me.TabPage0.Controls.Add(Me.DTPObj1Tab0Termi3)
        Me.TabPage0.Controls.Add(Me.DTPObj1Tab0Termi2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenStr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenLand)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenStr)
        Me.TabPage0.Controls.Add(Me.DTPObj1Tab0Termi1)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenOrt)
        Me.TabPage0.Controls.Add(Me.DTPObj1Tab0lNKAbr)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenPLZ)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0lNKAbr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0lNKAbrHilfe)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenLand)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Bem1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Bem2)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Bem3)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Ort)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Ort)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0PLZ)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Str)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0PLZ)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Str)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0ObjNrHilfe)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0ObjNr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0ObjNr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0UStIdNr)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Bem1)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Bem2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Bem3)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0UStIdNr)
        Me.TabPage0.ForeColor = System.Drawing.Color.Black
        Me.TabPage0.Location = New System.Drawing.Point(4, 31)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(871, 504)
        Me.TabPage0.TabIndex = 0
        Me.TabPage0.Text = "Allgemein "
        '
        'LblObj1Tab0BkBICHilfe
        '
        Me.LblObj1Tab0BkBICHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0BkBICHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0BkBICHilfe.Location = New System.Drawing.Point(712, 340)
        Me.LblObj1Tab0BkBICHilfe.Name = "LblObj1Tab0BkBICHilfe"
        Me.LblObj1Tab0BkBICHilfe.Size = New System.Drawing.Size(51, 17)
        Me.LblObj1Tab0BkBICHilfe.TabIndex = 289
        Me.LblObj1Tab0BkBICHilfe.Text = "?"
        Me.LblObj1Tab0BkBICHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0BkKtoInhHilfe
        '
        Me.LblObj1Tab0BkKtoInhHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0BkKtoInhHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0BkKtoInhHilfe.Location = New System.Drawing.Point(712, 311)
        Me.LblObj1Tab0BkKtoInhHilfe.Name = "LblObj1Tab0BkKtoInhHilfe"
        Me.LblObj1Tab0BkKtoInhHilfe.Size = New System.Drawing.Size(51, 17)
        Me.LblObj1Tab0BkKtoInhHilfe.TabIndex = 288
        Me.LblObj1Tab0BkKtoInhHilfe.Text = "?"
        Me.LblObj1Tab0BkKtoInhHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab0BkBIC
        '
        Me.TxtObj1Tab0BkBIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0BkBIC.Location = New System.Drawing.Point(575, 341)
        Me.TxtObj1Tab0BkBIC.MaxLength = 15
        Me.TxtObj1Tab0BkBIC.Name = "TxtObj1Tab0BkBIC"
        Me.TxtObj1Tab0BkBIC.Size = New System.Drawing.Size(130, 27)
        Me.TxtObj1Tab0BkBIC.TabIndex = 30
        '
        'LblObj1Tab0BkBIC
        '
        Me.LblObj1Tab0BkBIC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0BkBIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0BkBIC.Location = New System.Drawing.Point(384, 346)
        Me.LblObj1Tab0BkBIC.Name = "LblObj1Tab0BkBIC"
        Me.LblObj1Tab0BkBIC.Size = New System.Drawing.Size(155, 23)
        Me.LblObj1Tab0BkBIC.TabIndex = 287
        Me.LblObj1Tab0BkBIC.Text = "BIC "
        Me.LblObj1Tab0BkBIC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0BkIBAN
        '
        Me.TxtObj1Tab0BkIBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0BkIBAN.Location = New System.Drawing.Point(189, 346)
        Me.TxtObj1Tab0BkIBAN.MaxLength = 30
        Me.TxtObj1Tab0BkIBAN.Name = "TxtObj1Tab0BkIBAN"
        Me.TxtObj1Tab0BkIBAN.Size = New System.Drawing.Size(172, 27)
        Me.TxtObj1Tab0BkIBAN.TabIndex = 29
        '
        'LblObj1Tab0BkIBAN
        '
        Me.LblObj1Tab0BkIBAN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0BkIBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0BkIBAN.Location = New System.Drawing.Point(20, 344)
        Me.LblObj1Tab0BkIBAN.Name = "LblObj1Tab0BkIBAN"
        Me.LblObj1Tab0BkIBAN.Size = New System.Drawing.Size(155, 25)
        Me.LblObj1Tab0BkIBAN.TabIndex = 284
        Me.LblObj1Tab0BkIBAN.Text = "IBAN "
        Me.LblObj1Tab0BkIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0BkKtoInh
        '
        Me.TxtObj1Tab0BkKtoInh.AcceptsReturn = True
        Me.TxtObj1Tab0BkKtoInh.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0BkKtoInh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0BkKtoInh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0BkKtoInh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0BkKtoInh.Location = New System.Drawing.Point(575, 309)
        Me.TxtObj1Tab0BkKtoInh.MaxLength = 27
        Me.TxtObj1Tab0BkKtoInh.Name = "TxtObj1Tab0BkKtoInh"
        Me.TxtObj1Tab0BkKtoInh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0BkKtoInh.Size = New System.Drawing.Size(131, 27)
        Me.TxtObj1Tab0BkKtoInh.TabIndex = 28
        '
        'LblObj1Tab0BkKtoInh
        '
        Me.LblObj1Tab0BkKtoInh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0BkKtoInh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0BkKtoInh.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0BkKtoInh.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0BkKtoInh.Location = New System.Drawing.Point(384, 315)
        Me.LblObj1Tab0BkKtoInh.Name = "LblObj1Tab0BkKtoInh"
        Me.LblObj1Tab0BkKtoInh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0BkKtoInh.Size = New System.Drawing.Size(153, 20)
        Me.LblObj1Tab0BkKtoInh.TabIndex = 190
        Me.LblObj1Tab0BkKtoInh.Text = "Bank Kontoinhaber "
        Me.LblObj1Tab0BkKtoInh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0BkBez
        '
        Me.TxtObj1Tab0BkBez.BackColor = System.Drawing.Color.White
        Me.TxtObj1Tab0BkBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0BkBez.Location = New System.Drawing.Point(190, 314)
        Me.TxtObj1Tab0BkBez.MaxLength = 30
        Me.TxtObj1Tab0BkBez.Name = "TxtObj1Tab0BkBez"
        Me.TxtObj1Tab0BkBez.Size = New System.Drawing.Size(171, 27)
        Me.TxtObj1Tab0BkBez.TabIndex = 27
        '
        'LblObj1Tab0BkBez
        '
        Me.LblObj1Tab0BkBez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0BkBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0BkBez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0BkBez.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0BkBez.Location = New System.Drawing.Point(20, 310)
        Me.LblObj1Tab0BkBez.Name = "LblObj1Tab0BkBez"
        Me.LblObj1Tab0BkBez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0BkBez.Size = New System.Drawing.Size(155, 30)
        Me.LblObj1Tab0BkBez.TabIndex = 188
        Me.LblObj1Tab0BkBez.Text = "Bankbezeichnung"
        Me.LblObj1Tab0BkBez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0ObjNr2
        '
        Me.LblObj1Tab0ObjNr2.BackColor = System.Drawing.SystemColors.Control
        Me.LblObj1Tab0ObjNr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0ObjNr2.Location = New System.Drawing.Point(235, 21)
        Me.LblObj1Tab0ObjNr2.Name = "LblObj1Tab0ObjNr2"
        Me.LblObj1Tab0ObjNr2.Size = New System.Drawing.Size(92, 19)
        Me.LblObj1Tab0ObjNr2.TabIndex = 187
        Me.LblObj1Tab0ObjNr2.Text = "Nr. 1 - 999"
        Me.LblObj1Tab0ObjNr2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab0EigenHandy2
        '
        Me.TxtObj1Tab0EigenHandy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenHandy2.Location = New System.Drawing.Point(520, 217)
        Me.TxtObj1Tab0EigenHandy2.MaxLength = 25
        Me.TxtObj1Tab0EigenHandy2.Name = "TxtObj1Tab0EigenHandy2"
        Me.TxtObj1Tab0EigenHandy2.Size = New System.Drawing.Size(223, 27)
        Me.TxtObj1Tab0EigenHandy2.TabIndex = 23
        '
        'TxtObj1Tab0EigenTele2
        '
        Me.TxtObj1Tab0EigenTele2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenTele2.Location = New System.Drawing.Point(520, 189)
        Me.TxtObj1Tab0EigenTele2.MaxLength = 25
        Me.TxtObj1Tab0EigenTele2.Name = "TxtObj1Tab0EigenTele2"
        Me.TxtObj1Tab0EigenTele2.Size = New System.Drawing.Size(223, 27)
        Me.TxtObj1Tab0EigenTele2.TabIndex = 21
        '
        'LblObj1Tab0Termi1Hilfe
        '
        Me.LblObj1Tab0Termi1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0Termi1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Termi1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0Termi1Hilfe.Location = New System.Drawing.Point(765, 379)
        Me.LblObj1Tab0Termi1Hilfe.Name = "LblObj1Tab0Termi1Hilfe"
        Me.LblObj1Tab0Termi1Hilfe.Size = New System.Drawing.Size(30, 23)
        Me.LblObj1Tab0Termi1Hilfe.TabIndex = 181
        Me.LblObj1Tab0Termi1Hilfe.Text = "?"
        Me.LblObj1Tab0Termi1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab0EigenHandy1
        '
        Me.TxtObj1Tab0EigenHandy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenHandy1.Location = New System.Drawing.Point(280, 212)
        Me.TxtObj1Tab0EigenHandy1.MaxLength = 25
        Me.TxtObj1Tab0EigenHandy1.Name = "TxtObj1Tab0EigenHandy1"
        Me.TxtObj1Tab0EigenHandy1.Size = New System.Drawing.Size(196, 27)
        Me.TxtObj1Tab0EigenHandy1.TabIndex = 22
        '
        'TxtObj1Tab0EigenTele1
        '
        Me.TxtObj1Tab0EigenTele1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenTele1.Location = New System.Drawing.Point(280, 189)
        Me.TxtObj1Tab0EigenTele1.MaxLength = 25
        Me.TxtObj1Tab0EigenTele1.Name = "TxtObj1Tab0EigenTele1"
        Me.TxtObj1Tab0EigenTele1.Size = New System.Drawing.Size(196, 27)
        Me.TxtObj1Tab0EigenTele1.TabIndex = 20
        '
        'LblObj1Tab0UStIdNrHilfe
        '
        Me.LblObj1Tab0UStIdNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0UStIdNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0UStIdNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0UStIdNrHilfe.Location = New System.Drawing.Point(431, 273)
        Me.LblObj1Tab0UStIdNrHilfe.Name = "LblObj1Tab0UStIdNrHilfe"
        Me.LblObj1Tab0UStIdNrHilfe.Size = New System.Drawing.Size(39, 19)
        Me.LblObj1Tab0UStIdNrHilfe.TabIndex = 180
        Me.LblObj1Tab0UStIdNrHilfe.Text = "?"
        Me.LblObj1Tab0UStIdNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0EigenTele12
        '
        Me.LblObj1Tab0EigenTele12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenTele12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenTele12.Location = New System.Drawing.Point(4, 189)
        Me.LblObj1Tab0EigenTele12.Name = "LblObj1Tab0EigenTele12"
        Me.LblObj1Tab0EigenTele12.Size = New System.Drawing.Size(196, 19)
        Me.LblObj1Tab0EigenTele12.TabIndex = 185
        Me.LblObj1Tab0EigenTele12.Text = "Hauseigentümer Telefon "
        Me.LblObj1Tab0EigenTele12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0EigenHilfe
        '
        Me.LblObj1Tab0EigenHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblObj1Tab0EigenHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0EigenHilfe.Location = New System.Drawing.Point(636, 91)
        Me.LblObj1Tab0EigenHilfe.Name = "LblObj1Tab0EigenHilfe"
        Me.LblObj1Tab0EigenHilfe.Size = New System.Drawing.Size(20, 28)
        Me.LblObj1Tab0EigenHilfe.TabIndex = 179
        Me.LblObj1Tab0EigenHilfe.Text = "?"
        Me.LblObj1Tab0EigenHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0EigenOrt
        '
        Me.LblObj1Tab0EigenOrt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenOrt.Location = New System.Drawing.Point(439, 164)
        Me.LblObj1Tab0EigenOrt.Name = "LblObj1Tab0EigenOrt"
        Me.LblObj1Tab0EigenOrt.Size = New System.Drawing.Size(48, 19)
        Me.LblObj1Tab0EigenOrt.TabIndex = 177
        Me.LblObj1Tab0EigenOrt.Text = "Ort"
        Me.LblObj1Tab0EigenOrt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Ueb1
        '
        Me.LblObj1Tab0Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0Ueb1.Location = New System.Drawing.Point(4, 0)
        Me.LblObj1Tab0Ueb1.Name = "LblObj1Tab0Ueb1"
        Me.LblObj1Tab0Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Ueb1.Size = New System.Drawing.Size(723, 19)
        Me.LblObj1Tab0Ueb1.TabIndex = 171
        Me.LblObj1Tab0Ueb1.Text = "LblObj1Tab0Ueb1"
        Me.LblObj1Tab0Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0EigenHandy12
        '
        Me.LblObj1Tab0EigenHandy12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenHandy12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenHandy12.Location = New System.Drawing.Point(7, 218)
        Me.LblObj1Tab0EigenHandy12.Name = "LblObj1Tab0EigenHandy12"
        Me.LblObj1Tab0EigenHandy12.Size = New System.Drawing.Size(193, 20)
        Me.LblObj1Tab0EigenHandy12.TabIndex = 186
        Me.LblObj1Tab0EigenHandy12.Text = "Hauseigentümer Handy "
        Me.LblObj1Tab0EigenHandy12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0Eigen1
        '
        Me.TxtObj1Tab0Eigen1.AcceptsReturn = True
        Me.TxtObj1Tab0Eigen1.BackColor = System.Drawing.Color.White
        Me.TxtObj1Tab0Eigen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Eigen1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Eigen1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Eigen1.Location = New System.Drawing.Point(206, 91)
        Me.TxtObj1Tab0Eigen1.MaxLength = 30
        Me.TxtObj1Tab0Eigen1.Name = "TxtObj1Tab0Eigen1"
        Me.TxtObj1Tab0Eigen1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Eigen1.Size = New System.Drawing.Size(395, 27)
        Me.TxtObj1Tab0Eigen1.TabIndex = 9
        '
        'LblObj1Tab0Eigen1
        '
        Me.LblObj1Tab0Eigen1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Eigen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Eigen1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Eigen1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0Eigen1.Location = New System.Drawing.Point(15, 91)
        Me.LblObj1Tab0Eigen1.Name = "LblObj1Tab0Eigen1"
        Me.LblObj1Tab0Eigen1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Eigen1.Size = New System.Drawing.Size(183, 22)
        Me.LblObj1Tab0Eigen1.TabIndex = 178
        Me.LblObj1Tab0Eigen1.Text = "Hauseigentümer Name "
        Me.LblObj1Tab0Eigen1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Eigen2
        '
        Me.LblObj1Tab0Eigen2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Eigen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Eigen2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Eigen2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0Eigen2.Location = New System.Drawing.Point(15, 113)
        Me.LblObj1Tab0Eigen2.Name = "LblObj1Tab0Eigen2"
        Me.LblObj1Tab0Eigen2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Eigen2.Size = New System.Drawing.Size(185, 21)
        Me.LblObj1Tab0Eigen2.TabIndex = 13
        Me.LblObj1Tab0Eigen2.Text = "Hauseigentümer Name "
        Me.LblObj1Tab0Eigen2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0EigenPLZ
        '
        Me.LblObj1Tab0EigenPLZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenPLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenPLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0EigenPLZ.Location = New System.Drawing.Point(306, 163)
        Me.LblObj1Tab0EigenPLZ.Name = "LblObj1Tab0EigenPLZ"
        Me.LblObj1Tab0EigenPLZ.Size = New System.Drawing.Size(41, 19)
        Me.LblObj1Tab0EigenPLZ.TabIndex = 176
        Me.LblObj1Tab0EigenPLZ.Text = "PLZ"
        Me.LblObj1Tab0EigenPLZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0Eigen2
        '
        Me.TxtObj1Tab0Eigen2.AcceptsReturn = True
        Me.TxtObj1Tab0Eigen2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Eigen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Eigen2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Eigen2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Eigen2.Location = New System.Drawing.Point(209, 113)
        Me.TxtObj1Tab0Eigen2.MaxLength = 30
        Me.TxtObj1Tab0Eigen2.Name = "TxtObj1Tab0Eigen2"
        Me.TxtObj1Tab0Eigen2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Eigen2.Size = New System.Drawing.Size(392, 27)
        Me.TxtObj1Tab0Eigen2.TabIndex = 10
        '
        'DTPObj1Tab0Termi3
        '
        Me.DTPObj1Tab0Termi3.Checked = False
        Me.DTPObj1Tab0Termi3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab0Termi3.Location = New System.Drawing.Point(603, 411)
        Me.DTPObj1Tab0Termi3.Name = "DTPObj1Tab0Termi3"
        Me.DTPObj1Tab0Termi3.ShowCheckBox = True
        Me.DTPObj1Tab0Termi3.Size = New System.Drawing.Size(156, 27)
        Me.DTPObj1Tab0Termi3.TabIndex = 34
        '
        'DTPObj1Tab0Termi2
        '
        Me.DTPObj1Tab0Termi2.Checked = False
        Me.DTPObj1Tab0Termi2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab0Termi2.Location = New System.Drawing.Point(602, 439)
        Me.DTPObj1Tab0Termi2.Name = "DTPObj1Tab0Termi2"
        Me.DTPObj1Tab0Termi2.ShowCheckBox = True
        Me.DTPObj1Tab0Termi2.Size = New System.Drawing.Size(157, 27)
        Me.DTPObj1Tab0Termi2.TabIndex = 36
        '
        'TxtObj1Tab0EigenStr
        '
        Me.TxtObj1Tab0EigenStr.AcceptsReturn = True
        Me.TxtObj1Tab0EigenStr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenStr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenStr.Location = New System.Drawing.Point(218, 137)
        Me.TxtObj1Tab0EigenStr.MaxLength = 30
        Me.TxtObj1Tab0EigenStr.Name = "TxtObj1Tab0EigenStr"
        Me.TxtObj1Tab0EigenStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenStr.Size = New System.Drawing.Size(395, 27)
        Me.TxtObj1Tab0EigenStr.TabIndex = 11
        '
        'LblObj1Tab0EigenLand
        '
        Me.LblObj1Tab0EigenLand.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenLand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenLand.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0EigenLand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0EigenLand.Location = New System.Drawing.Point(3, 163)
        Me.LblObj1Tab0EigenLand.Name = "LblObj1Tab0EigenLand"
        Me.LblObj1Tab0EigenLand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0EigenLand.Size = New System.Drawing.Size(197, 20)
        Me.LblObj1Tab0EigenLand.TabIndex = 16
        Me.LblObj1Tab0EigenLand.Text = "Hauseigentümer Land "
        Me.LblObj1Tab0EigenLand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0EigenStr
        '
        Me.LblObj1Tab0EigenStr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenStr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0EigenStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0EigenStr.Location = New System.Drawing.Point(9, 140)
        Me.LblObj1Tab0EigenStr.Name = "LblObj1Tab0EigenStr"
        Me.LblObj1Tab0EigenStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0EigenStr.Size = New System.Drawing.Size(201, 23)
        Me.LblObj1Tab0EigenStr.TabIndex = 167
        Me.LblObj1Tab0EigenStr.Text = "Hauseigentümer Straße "
        Me.LblObj1Tab0EigenStr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPObj1Tab0Termi1
        '
        Me.DTPObj1Tab0Termi1.Checked = False
        Me.DTPObj1Tab0Termi1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab0Termi1.Location = New System.Drawing.Point(607, 379)
        Me.DTPObj1Tab0Termi1.Name = "DTPObj1Tab0Termi1"
        Me.DTPObj1Tab0Termi1.ShowCheckBox = True
        Me.DTPObj1Tab0Termi1.Size = New System.Drawing.Size(152, 27)
        Me.DTPObj1Tab0Termi1.TabIndex = 32
        '
        'TxtObj1Tab0EigenOrt
        '
        Me.TxtObj1Tab0EigenOrt.AcceptsReturn = True
        Me.TxtObj1Tab0EigenOrt.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenOrt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenOrt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenOrt.Location = New System.Drawing.Point(493, 164)
        Me.TxtObj1Tab0EigenOrt.MaxLength = 30
        Me.TxtObj1Tab0EigenOrt.Name = "TxtObj1Tab0EigenOrt"
        Me.TxtObj1Tab0EigenOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenOrt.Size = New System.Drawing.Size(262, 27)
        Me.TxtObj1Tab0EigenOrt.TabIndex = 19
        '
        'DTPObj1Tab0lNKAbr
        '
        Me.DTPObj1Tab0lNKAbr.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab0lNKAbr.Location = New System.Drawing.Point(198, 240)
        Me.DTPObj1Tab0lNKAbr.Name = "DTPObj1Tab0lNKAbr"
        Me.DTPObj1Tab0lNKAbr.ShowCheckBox = True
        Me.DTPObj1Tab0lNKAbr.Size = New System.Drawing.Size(149, 27)
        Me.DTPObj1Tab0lNKAbr.TabIndex = 24
        '
        'TxtObj1Tab0EigenPLZ
        '
        Me.TxtObj1Tab0EigenPLZ.AcceptsReturn = True
        Me.TxtObj1Tab0EigenPLZ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenPLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenPLZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenPLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenPLZ.Location = New System.Drawing.Point(364, 161)
        Me.TxtObj1Tab0EigenPLZ.MaxLength = 0
        Me.TxtObj1Tab0EigenPLZ.Name = "TxtObj1Tab0EigenPLZ"
        Me.TxtObj1Tab0EigenPLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenPLZ.Size = New System.Drawing.Size(61, 27)
        Me.TxtObj1Tab0EigenPLZ.TabIndex = 18
        '
        'LblObj1Tab0lNKAbr
        '
        Me.LblObj1Tab0lNKAbr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0lNKAbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0lNKAbr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0lNKAbr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0lNKAbr.Location = New System.Drawing.Point(4, 246)
        Me.LblObj1Tab0lNKAbr.Name = "LblObj1Tab0lNKAbr"
        Me.LblObj1Tab0lNKAbr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0lNKAbr.Size = New System.Drawing.Size(188, 19)
        Me.LblObj1Tab0lNKAbr.TabIndex = 35
        Me.LblObj1Tab0lNKAbr.Text = "letzte NK-Abrechnung bis zum " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblObj1Tab0lNKAbr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0lNKAbrHilfe
        '
        Me.LblObj1Tab0lNKAbrHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0lNKAbrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0lNKAbrHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0lNKAbrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0lNKAbrHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0lNKAbrHilfe.Location = New System.Drawing.Point(384, 244)
        Me.LblObj1Tab0lNKAbrHilfe.Name = "LblObj1Tab0lNKAbrHilfe"
        Me.LblObj1Tab0lNKAbrHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0lNKAbrHilfe.Size = New System.Drawing.Size(23, 21)
        Me.LblObj1Tab0lNKAbrHilfe.TabIndex = 136
        Me.LblObj1Tab0lNKAbrHilfe.Text = "?"
        Me.LblObj1Tab0lNKAbrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab0EigenLand
        '
        Me.TxtObj1Tab0EigenLand.AcceptsReturn = True
        Me.TxtObj1Tab0EigenLand.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenLand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenLand.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenLand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenLand.Location = New System.Drawing.Point(207, 162)
        Me.TxtObj1Tab0EigenLand.MaxLength = 3
        Me.TxtObj1Tab0EigenLand.Name = "TxtObj1Tab0EigenLand"
        Me.TxtObj1Tab0EigenLand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenLand.Size = New System.Drawing.Size(53, 27)
        Me.TxtObj1Tab0EigenLand.TabIndex = 17
        '
        'LblObj1Tab0Bem1
        '
        Me.LblObj1Tab0Bem1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Bem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Bem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Bem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0Bem1.Location = New System.Drawing.Point(11, 381)
        Me.LblObj1Tab0Bem1.Name = "LblObj1Tab0Bem1"
        Me.LblObj1Tab0Bem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Bem1.Size = New System.Drawing.Size(177, 26)
        Me.LblObj1Tab0Bem1.TabIndex = 40
        Me.LblObj1Tab0Bem1.Text = "Bemerkung / Termin "
        Me.LblObj1Tab0Bem1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Bem2
        '
        Me.LblObj1Tab0Bem2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Bem2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Bem2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Bem2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0Bem2.Location = New System.Drawing.Point(7, 418)
        Me.LblObj1Tab0Bem2.Name = "LblObj1Tab0Bem2"
        Me.LblObj1Tab0Bem2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Bem2.Size = New System.Drawing.Size(185, 19)
        Me.LblObj1Tab0Bem2.TabIndex = 41
        Me.LblObj1Tab0Bem2.Text = "Bemerkung / Termin "
        Me.LblObj1Tab0Bem2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Bem3
        '
        Me.LblObj1Tab0Bem3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Bem3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Bem3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Bem3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0Bem3.Location = New System.Drawing.Point(9, 444)
        Me.LblObj1Tab0Bem3.Name = "LblObj1Tab0Bem3"
        Me.LblObj1Tab0Bem3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Bem3.Size = New System.Drawing.Size(185, 20)
        Me.LblObj1Tab0Bem3.TabIndex = 42
        Me.LblObj1Tab0Bem3.Text = "Bemerkung / Termin "
        Me.LblObj1Tab0Bem3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Ort
        '
        Me.LblObj1Tab0Ort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Ort.Location = New System.Drawing.Point(234, 65)
        Me.LblObj1Tab0Ort.Name = "LblObj1Tab0Ort"
        Me.LblObj1Tab0Ort.Size = New System.Drawing.Size(40, 17)
        Me.LblObj1Tab0Ort.TabIndex = 178
        Me.LblObj1Tab0Ort.Text = "Ort "
        Me.LblObj1Tab0Ort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0Ort
        '
        Me.TxtObj1Tab0Ort.AcceptsReturn = True
        Me.TxtObj1Tab0Ort.BackColor = System.Drawing.Color.White
        Me.TxtObj1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Ort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Ort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Ort.Location = New System.Drawing.Point(280, 62)
        Me.TxtObj1Tab0Ort.MaxLength = 30
        Me.TxtObj1Tab0Ort.Name = "TxtObj1Tab0Ort"
        Me.TxtObj1Tab0Ort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Ort.Size = New System.Drawing.Size(357, 27)
        Me.TxtObj1Tab0Ort.TabIndex = 5
        '
        'LblObj1Tab0PLZ
        '
        Me.LblObj1Tab0PLZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0PLZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0PLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0PLZ.Location = New System.Drawing.Point(20, 65)
        Me.LblObj1Tab0PLZ.Name = "LblObj1Tab0PLZ"
        Me.LblObj1Tab0PLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0PLZ.Size = New System.Drawing.Size(150, 19)
        Me.LblObj1Tab0PLZ.TabIndex = 8
        Me.LblObj1Tab0PLZ.Text = "Haus PLZ "
        Me.LblObj1Tab0PLZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0Str
        '
        Me.TxtObj1Tab0Str.AcceptsReturn = True
        Me.TxtObj1Tab0Str.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Str.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Str.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Str.Location = New System.Drawing.Point(172, 42)
        Me.TxtObj1Tab0Str.MaxLength = 30
        Me.TxtObj1Tab0Str.Name = "TxtObj1Tab0Str"
        Me.TxtObj1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Str.Size = New System.Drawing.Size(352, 27)
        Me.TxtObj1Tab0Str.TabIndex = 3
        '
        'TxtObj1Tab0PLZ
        '
        Me.TxtObj1Tab0PLZ.AcceptsReturn = True
        Me.TxtObj1Tab0PLZ.BackColor = System.Drawing.Color.White
        Me.TxtObj1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0PLZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0PLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0PLZ.Location = New System.Drawing.Point(172, 65)
        Me.TxtObj1Tab0PLZ.MaxLength = 0
        Me.TxtObj1Tab0PLZ.Name = "TxtObj1Tab0PLZ"
        Me.TxtObj1Tab0PLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0PLZ.Size = New System.Drawing.Size(57, 27)
        Me.TxtObj1Tab0PLZ.TabIndex = 4
        '
        'LblObj1Tab0Str
        '
        Me.LblObj1Tab0Str.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Str.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Str.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0Str.Location = New System.Drawing.Point(11, 38)
        Me.LblObj1Tab0Str.Name = "LblObj1Tab0Str"
        Me.LblObj1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Str.Size = New System.Drawing.Size(151, 27)
        Me.LblObj1Tab0Str.TabIndex = 6
        Me.LblObj1Tab0Str.Text = "Haus Straße "
        Me.LblObj1Tab0Str.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0ObjNrHilfe
        '
        Me.LblObj1Tab0ObjNrHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblObj1Tab0ObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0ObjNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0ObjNrHilfe.Location = New System.Drawing.Point(333, 19)
        Me.LblObj1Tab0ObjNrHilfe.Name = "LblObj1Tab0ObjNrHilfe"
        Me.LblObj1Tab0ObjNrHilfe.Size = New System.Drawing.Size(28, 20)
        Me.LblObj1Tab0ObjNrHilfe.TabIndex = 175
        Me.LblObj1Tab0ObjNrHilfe.Text = "?"
        Me.LblObj1Tab0ObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab0ObjNr
        '
        Me.TxtObj1Tab0ObjNr.AcceptsReturn = True
        Me.TxtObj1Tab0ObjNr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0ObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0ObjNr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0ObjNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0ObjNr.Location = New System.Drawing.Point(172, 19)
        Me.TxtObj1Tab0ObjNr.MaxLength = 0
        Me.TxtObj1Tab0ObjNr.Name = "TxtObj1Tab0ObjNr"
        Me.TxtObj1Tab0ObjNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0ObjNr.Size = New System.Drawing.Size(57, 27)
        Me.TxtObj1Tab0ObjNr.TabIndex = 2
        Me.TxtObj1Tab0ObjNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObj1Tab0ObjNr
        '
        Me.LblObj1Tab0ObjNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0ObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0ObjNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0ObjNr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObj1Tab0ObjNr.Location = New System.Drawing.Point(15, 19)
        Me.LblObj1Tab0ObjNr.Name = "LblObj1Tab0ObjNr"
        Me.LblObj1Tab0ObjNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0ObjNr.Size = New System.Drawing.Size(149, 19)
        Me.LblObj1Tab0ObjNr.TabIndex = 183
        Me.LblObj1Tab0ObjNr.Text = "Haus-Nr.  "
        Me.LblObj1Tab0ObjNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0UStIdNr
        '
        Me.LblObj1Tab0UStIdNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0UStIdNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0UStIdNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0UStIdNr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObj1Tab0UStIdNr.Location = New System.Drawing.Point(4, 272)
        Me.LblObj1Tab0UStIdNr.Name = "LblObj1Tab0UStIdNr"
        Me.LblObj1Tab0UStIdNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0UStIdNr.Size = New System.Drawing.Size(256, 20)
        Me.LblObj1Tab0UStIdNr.TabIndex = 39
        Me.LblObj1Tab0UStIdNr.Text = "Umsatzsteuer-IdNr. für gew. Vermieter "
        Me.LblObj1Tab0UStIdNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0Bem1
        '
        Me.TxtObj1Tab0Bem1.AcceptsReturn = True
        Me.TxtObj1Tab0Bem1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Bem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Bem1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Bem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Bem1.Location = New System.Drawing.Point(207, 379)
        Me.TxtObj1Tab0Bem1.MaxLength = 51
        Me.TxtObj1Tab0Bem1.Name = "TxtObj1Tab0Bem1"
        Me.TxtObj1Tab0Bem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Bem1.Size = New System.Drawing.Size(387, 27)
        Me.TxtObj1Tab0Bem1.TabIndex = 31
        '
        'TxtObj1Tab0Bem2
        '
        Me.TxtObj1Tab0Bem2.AcceptsReturn = True
        Me.TxtObj1Tab0Bem2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Bem2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Bem2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Bem2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Bem2.Location = New System.Drawing.Point(207, 411)
        Me.TxtObj1Tab0Bem2.MaxLength = 51
        Me.TxtObj1Tab0Bem2.Name = "TxtObj1Tab0Bem2"
        Me.TxtObj1Tab0Bem2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Bem2.Size = New System.Drawing.Size(390, 27)
        Me.TxtObj1Tab0Bem2.TabIndex = 33
        '
        'TxtObj1Tab0Bem3
        '
        Me.TxtObj1Tab0Bem3.AcceptsReturn = True
        Me.TxtObj1Tab0Bem3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Bem3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Bem3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Bem3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Bem3.Location = New System.Drawing.Point(213, 443)
        Me.TxtObj1Tab0Bem3.MaxLength = 51
        Me.TxtObj1Tab0Bem3.Name = "TxtObj1Tab0Bem3"
        Me.TxtObj1Tab0Bem3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Bem3.Size = New System.Drawing.Size(384, 27)
        Me.TxtObj1Tab0Bem3.TabIndex = 35
        '
        'TxtObj1Tab0UStIdNr
        '
        Me.TxtObj1Tab0UStIdNr.AcceptsReturn = True
        Me.TxtObj1Tab0UStIdNr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0UStIdNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0UStIdNr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0UStIdNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0UStIdNr.Location = New System.Drawing.Point(266, 272)
        Me.TxtObj1Tab0UStIdNr.MaxLength = 16
        Me.TxtObj1Tab0UStIdNr.Name = "TxtObj1Tab0UStIdNr"
        Me.TxtObj1Tab0UStIdNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0UStIdNr.Size = New System.Drawing.Size(159, 27)
        Me.TxtObj1Tab0UStIdNr.TabIndex = 26
        '
        'TabControl
        '
        Me.TabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl.Controls.Add(Me.TabPage0)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.ItemSize = New System.Drawing.Size(42, 27)
        Me.TabControl.Location = New System.Drawing.Point(16, 109)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 2
        Me.TabControl.Size = New System.Drawing.Size(879, 539)
        Me.TabControl.TabIndex = 1
        '
        'LblObj1SpEnde
        '
        Me.LblObj1SpEnde.BackColor = System.Drawing.Color.White
        Me.LblObj1SpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1SpEnde.Location = New System.Drawing.Point(492, 662)
        Me.LblObj1SpEnde.Name = "LblObj1SpEnde"
        Me.LblObj1SpEnde.Size = New System.Drawing.Size(184, 23)
        Me.LblObj1SpEnde.TabIndex = 2
        Me.LblObj1SpEnde.Text = "gespeichert, "
        Me.LblObj1SpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonObj1Abbruch
        '
        Me.ButtonObj1Abbruch.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Abbruch.Location = New System.Drawing.Point(238, 657)
        Me.ButtonObj1Abbruch.Name = "ButtonObj1Abbruch"
        Me.ButtonObj1Abbruch.Size = New System.Drawing.Size(100, 23)
        Me.ButtonObj1Abbruch.TabIndex = 187
        Me.ButtonObj1Abbruch.Text = "&Abbruch"
        Me.ButtonObj1Abbruch.UseVisualStyleBackColor = False
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BackColor = System.Drawing.Color.White
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(20, 59)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(843, 39)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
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
        'LblListViewObjNrHilfe
        '
        Me.LblListViewObjNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewObjNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewObjNrHilfe.Location = New System.Drawing.Point(882, 75)
        Me.LblListViewObjNrHilfe.Name = "LblListViewObjNrHilfe"
        Me.LblListViewObjNrHilfe.Size = New System.Drawing.Size(39, 23)
        Me.LblListViewObjNrHilfe.TabIndex = 188
        Me.LblListViewObjNrHilfe.Text = "?"
        Me.LblListViewObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PObj1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(933, 699)
        Me.Controls.Add(Me.LblListViewObjNrHilfe)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ButtonObj1Abbruch)
        Me.Controls.Add(Me.LblObj1SpEnde)
        Me.Controls.Add(Me.ButtonObj1Sp)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(115, 61)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PObj1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PObj1 Objekt Stamm"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
