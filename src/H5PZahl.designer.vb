Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

    'WICHTIG: Der folgende Prozeduraufruf ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuZahlLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuZahlEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtZahlArbeit4 = New System.Windows.Forms.TextBox()
        Me.TxtZahlArbeit3 = New System.Windows.Forms.TextBox()
        Me.TxtZahlArbeit2 = New System.Windows.Forms.TextBox()
        Me.ButtonZahlSp = New System.Windows.Forms.Button()
        Me.TxtZahlText3 = New System.Windows.Forms.TextBox()
        Me.TxtZahlMwStBetr = New System.Windows.Forms.TextBox()
        Me.TxtZahlLNK = New System.Windows.Forms.TextBox()
        Me.TxtZahlVStBetr = New System.Windows.Forms.TextBox()
        Me.TxtZahlVStProz = New System.Windows.Forms.TextBox()
        Me.TxtZahlAusgabeBetr = New System.Windows.Forms.TextBox()
        Me.TxtZahlText2 = New System.Windows.Forms.TextBox()
        Me.TxtZahlText1 = New System.Windows.Forms.TextBox()
        Me.LblZahlArbeit4 = New System.Windows.Forms.Label()
        Me.LblZahlArbeit3 = New System.Windows.Forms.Label()
        Me.LblZahlArbeit2 = New System.Windows.Forms.Label()
        Me.LblZahlArbeit24 = New System.Windows.Forms.Label()
        Me.LblZahlHinweis = New System.Windows.Forms.Label()
        Me.LblZahlUeb1 = New System.Windows.Forms.Label()
        Me.LblZahlMwStBetr = New System.Windows.Forms.Label()
        Me.LblZahlDatumHilfe = New System.Windows.Forms.Label()
        Me.LblZahlLNK = New System.Windows.Forms.Label()
        Me.LblZahlVStBetr = New System.Windows.Forms.Label()
        Me.LblAusgabeBetr = New System.Windows.Forms.Label()
        Me.LblZahlTexte = New System.Windows.Forms.Label()
        Me.LblZahlDatum = New System.Windows.Forms.Label()
        Me.DTPZahlDatum = New System.Windows.Forms.DateTimePicker()
        Me.LblAusgabeBetrHilfe = New System.Windows.Forms.Label()
        Me.LblZahlVStProzHilfe = New System.Windows.Forms.Label()
        Me.LblZahlVStBetrHilfe = New System.Windows.Forms.Label()
        Me.LblZahlArbeit24Hilfe = New System.Windows.Forms.Label()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblZahlSpEnde = New System.Windows.Forms.Label()
        Me.ListViewZahlAlt = New System.Windows.Forms.ListView()
        Me.LblListViewZahlAltHilfe = New System.Windows.Forms.Label()
        Me.ListViewBuTexte = New System.Windows.Forms.ListView()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.DTPZahlAbMo = New System.Windows.Forms.DateTimePicker()
        Me.LblZahlAbMo = New System.Windows.Forms.Label()
        Me.LblZahlAbMoHilfe = New System.Windows.Forms.Label()
        Me.LblZahlVStProz = New System.Windows.Forms.Label()
        Me.LblZahlLKMiete = New System.Windows.Forms.Label()
        Me.TxtZahlLKMiete = New System.Windows.Forms.TextBox()
        Me.LblZahlLKMieteHilfe = New System.Windows.Forms.Label()
        Me.LblZahlLGSMiete = New System.Windows.Forms.Label()
        Me.TxtZahlLGSMiete = New System.Windows.Forms.TextBox()
        Me.ButtonZahlVKtoNr = New System.Windows.Forms.Button()
        Me.ButtonZahlObjNr = New System.Windows.Forms.Button()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ButtonListViewEhtNr = New System.Windows.Forms.Button()
        Me.LblZahlSumme = New System.Windows.Forms.Label()
        Me.LblZahlSummeBetr = New System.Windows.Forms.Label()
        Me.ListViewVKto1 = New System.Windows.Forms.ListView()
        Me.LblZahlVNK = New System.Windows.Forms.Label()
        Me.TxtZahlVNK = New System.Windows.Forms.TextBox()
        Me.LblZahlVNKHilfe = New System.Windows.Forms.Label()
        Me.ButtonZahlAbbruch = New System.Windows.Forms.Button()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowDrop = True
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuZahlLoe, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzObjAu, Me.MnuZahlEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(12, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(1052, 29)
        Me.MenuStrip2.TabIndex = 161
        '
        'MnuZahlLoe
        '
        Me.MnuZahlLoe.Name = "MnuZahlLoe"
        Me.MnuZahlLoe.Size = New System.Drawing.Size(237, 25)
        Me.MnuZahlLoe.Text = "markierte letzte Zahlung löschen"
        Me.MnuZahlLoe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 25)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        Me.MnuAnzStObj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(217, 25)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Mieter anzeigen"
        '
        'MnuAnzObjAu
        '
        Me.MnuAnzObjAu.Name = "MnuAnzObjAu"
        Me.MnuAnzObjAu.Size = New System.Drawing.Size(181, 25)
        Me.MnuAnzObjAu.Text = "Ausgabekonto anzeigen"
        '
        'MnuZahlEnde
        '
        Me.MnuZahlEnde.Name = "MnuZahlEnde"
        Me.MnuZahlEnde.Size = New System.Drawing.Size(54, 25)
        Me.MnuZahlEnde.Text = "Ende"
        Me.MnuZahlEnde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtZahlArbeit4
        '
        Me.TxtZahlArbeit4.AcceptsReturn = True
        Me.TxtZahlArbeit4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlArbeit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlArbeit4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlArbeit4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlArbeit4.Location = New System.Drawing.Point(597, 329)
        Me.TxtZahlArbeit4.MaxLength = 21
        Me.TxtZahlArbeit4.Name = "TxtZahlArbeit4"
        Me.TxtZahlArbeit4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlArbeit4.Size = New System.Drawing.Size(105, 27)
        Me.TxtZahlArbeit4.TabIndex = 17
        Me.TxtZahlArbeit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlArbeit3
        '
        Me.TxtZahlArbeit3.AcceptsReturn = True
        Me.TxtZahlArbeit3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlArbeit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlArbeit3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlArbeit3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlArbeit3.Location = New System.Drawing.Point(440, 326)
        Me.TxtZahlArbeit3.MaxLength = 21
        Me.TxtZahlArbeit3.Name = "TxtZahlArbeit3"
        Me.TxtZahlArbeit3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlArbeit3.Size = New System.Drawing.Size(130, 27)
        Me.TxtZahlArbeit3.TabIndex = 16
        Me.TxtZahlArbeit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlArbeit2
        '
        Me.TxtZahlArbeit2.AcceptsReturn = True
        Me.TxtZahlArbeit2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlArbeit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlArbeit2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlArbeit2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlArbeit2.Location = New System.Drawing.Point(308, 326)
        Me.TxtZahlArbeit2.MaxLength = 21
        Me.TxtZahlArbeit2.Name = "TxtZahlArbeit2"
        Me.TxtZahlArbeit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlArbeit2.Size = New System.Drawing.Size(111, 27)
        Me.TxtZahlArbeit2.TabIndex = 15
        Me.TxtZahlArbeit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonZahlSp
        '
        Me.ButtonZahlSp.BackColor = System.Drawing.Color.White
        Me.ButtonZahlSp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonZahlSp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonZahlSp.Location = New System.Drawing.Point(125, 505)
        Me.ButtonZahlSp.Name = "ButtonZahlSp"
        Me.ButtonZahlSp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonZahlSp.Size = New System.Drawing.Size(100, 31)
        Me.ButtonZahlSp.TabIndex = 27
        Me.ButtonZahlSp.Text = "speichern"
        Me.ButtonZahlSp.UseVisualStyleBackColor = False
        '
        'TxtZahlText3
        '
        Me.TxtZahlText3.AcceptsReturn = True
        Me.TxtZahlText3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlText3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlText3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZahlText3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlText3.Location = New System.Drawing.Point(431, 148)
        Me.TxtZahlText3.MaxLength = 15
        Me.TxtZahlText3.Name = "TxtZahlText3"
        Me.TxtZahlText3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlText3.Size = New System.Drawing.Size(105, 23)
        Me.TxtZahlText3.TabIndex = 5
        '
        'TxtZahlMwStBetr
        '
        Me.TxtZahlMwStBetr.AcceptsReturn = True
        Me.TxtZahlMwStBetr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlMwStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlMwStBetr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlMwStBetr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlMwStBetr.Location = New System.Drawing.Point(123, 482)
        Me.TxtZahlMwStBetr.MaxLength = 21
        Me.TxtZahlMwStBetr.Name = "TxtZahlMwStBetr"
        Me.TxtZahlMwStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlMwStBetr.Size = New System.Drawing.Size(108, 27)
        Me.TxtZahlMwStBetr.TabIndex = 25
        Me.TxtZahlMwStBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlLNK
        '
        Me.TxtZahlLNK.AcceptsReturn = True
        Me.TxtZahlLNK.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlLNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlLNK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlLNK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlLNK.Location = New System.Drawing.Point(123, 428)
        Me.TxtZahlLNK.MaxLength = 21
        Me.TxtZahlLNK.Name = "TxtZahlLNK"
        Me.TxtZahlLNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlLNK.Size = New System.Drawing.Size(108, 27)
        Me.TxtZahlLNK.TabIndex = 23
        Me.TxtZahlLNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlVStBetr
        '
        Me.TxtZahlVStBetr.AcceptsReturn = True
        Me.TxtZahlVStBetr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlVStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlVStBetr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlVStBetr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlVStBetr.Location = New System.Drawing.Point(135, 326)
        Me.TxtZahlVStBetr.MaxLength = 0
        Me.TxtZahlVStBetr.Name = "TxtZahlVStBetr"
        Me.TxtZahlVStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlVStBetr.Size = New System.Drawing.Size(102, 27)
        Me.TxtZahlVStBetr.TabIndex = 14
        Me.TxtZahlVStBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlVStProz
        '
        Me.TxtZahlVStProz.AcceptsReturn = True
        Me.TxtZahlVStProz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlVStProz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlVStProz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlVStProz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlVStProz.Location = New System.Drawing.Point(138, 293)
        Me.TxtZahlVStProz.MaxLength = 0
        Me.TxtZahlVStProz.Name = "TxtZahlVStProz"
        Me.TxtZahlVStProz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlVStProz.Size = New System.Drawing.Size(102, 27)
        Me.TxtZahlVStProz.TabIndex = 13
        Me.TxtZahlVStProz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlAusgabeBetr
        '
        Me.TxtZahlAusgabeBetr.AcceptsReturn = True
        Me.TxtZahlAusgabeBetr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlAusgabeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlAusgabeBetr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlAusgabeBetr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlAusgabeBetr.Location = New System.Drawing.Point(138, 266)
        Me.TxtZahlAusgabeBetr.MaxLength = 0
        Me.TxtZahlAusgabeBetr.Name = "TxtZahlAusgabeBetr"
        Me.TxtZahlAusgabeBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlAusgabeBetr.Size = New System.Drawing.Size(102, 27)
        Me.TxtZahlAusgabeBetr.TabIndex = 12
        Me.TxtZahlAusgabeBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlText2
        '
        Me.TxtZahlText2.AcceptsReturn = True
        Me.TxtZahlText2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlText2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlText2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlText2.Location = New System.Drawing.Point(293, 147)
        Me.TxtZahlText2.MaxLength = 15
        Me.TxtZahlText2.Name = "TxtZahlText2"
        Me.TxtZahlText2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlText2.Size = New System.Drawing.Size(132, 27)
        Me.TxtZahlText2.TabIndex = 4
        '
        'TxtZahlText1
        '
        Me.TxtZahlText1.AcceptsReturn = True
        Me.TxtZahlText1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlText1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlText1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlText1.Location = New System.Drawing.Point(157, 147)
        Me.TxtZahlText1.MaxLength = 15
        Me.TxtZahlText1.Name = "TxtZahlText1"
        Me.TxtZahlText1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlText1.Size = New System.Drawing.Size(132, 27)
        Me.TxtZahlText1.TabIndex = 3
        '
        'LblZahlArbeit4
        '
        Me.LblZahlArbeit4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit4.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit4.Location = New System.Drawing.Point(597, 301)
        Me.LblZahlArbeit4.Name = "LblZahlArbeit4"
        Me.LblZahlArbeit4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit4.Size = New System.Drawing.Size(105, 25)
        Me.LblZahlArbeit4.TabIndex = 159
        Me.LblZahlArbeit4.Text = "Handwerker EUR"
        Me.LblZahlArbeit4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit3
        '
        Me.LblZahlArbeit3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit3.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit3.Location = New System.Drawing.Point(440, 301)
        Me.LblZahlArbeit3.Name = "LblZahlArbeit3"
        Me.LblZahlArbeit3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit3.Size = New System.Drawing.Size(130, 22)
        Me.LblZahlArbeit3.TabIndex = 158
        Me.LblZahlArbeit3.Text = "Dienstleistung EUR"
        Me.LblZahlArbeit3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit2
        '
        Me.LblZahlArbeit2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit2.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit2.Location = New System.Drawing.Point(308, 301)
        Me.LblZahlArbeit2.Name = "LblZahlArbeit2"
        Me.LblZahlArbeit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit2.Size = New System.Drawing.Size(111, 22)
        Me.LblZahlArbeit2.TabIndex = 157
        Me.LblZahlArbeit2.Text = "Anstellung EUR"
        Me.LblZahlArbeit2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit24
        '
        Me.LblZahlArbeit24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit24.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit24.Location = New System.Drawing.Point(308, 279)
        Me.LblZahlArbeit24.Name = "LblZahlArbeit24"
        Me.LblZahlArbeit24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit24.Size = New System.Drawing.Size(554, 22)
        Me.LblZahlArbeit24.TabIndex = 155
        Me.LblZahlArbeit24.Text = "Haushaltsnahe Beschäftigungen und Dienstleistungen nach §35a EStG"
        Me.LblZahlArbeit24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlHinweis
        '
        Me.LblZahlHinweis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlHinweis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlHinweis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlHinweis.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlHinweis.ForeColor = System.Drawing.Color.Black
        Me.LblZahlHinweis.Location = New System.Drawing.Point(6, 244)
        Me.LblZahlHinweis.Name = "LblZahlHinweis"
        Me.LblZahlHinweis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlHinweis.Size = New System.Drawing.Size(740, 22)
        Me.LblZahlHinweis.TabIndex = 154
        Me.LblZahlHinweis.Text = "LblZahlHinweis"
        Me.LblZahlHinweis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlUeb1
        '
        Me.LblZahlUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlUeb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblZahlUeb1.Location = New System.Drawing.Point(3, 58)
        Me.LblZahlUeb1.Name = "LblZahlUeb1"
        Me.LblZahlUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlUeb1.Size = New System.Drawing.Size(649, 21)
        Me.LblZahlUeb1.TabIndex = 153
        Me.LblZahlUeb1.Text = "LblZahlUeb1"
        Me.LblZahlUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlMwStBetr
        '
        Me.LblZahlMwStBetr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlMwStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMwStBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlMwStBetr.ForeColor = System.Drawing.Color.Black
        Me.LblZahlMwStBetr.Location = New System.Drawing.Point(12, 487)
        Me.LblZahlMwStBetr.Name = "LblZahlMwStBetr"
        Me.LblZahlMwStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlMwStBetr.Size = New System.Drawing.Size(107, 22)
        Me.LblZahlMwStBetr.TabIndex = 148
        Me.LblZahlMwStBetr.Text = "MwSt. "
        Me.LblZahlMwStBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlDatumHilfe
        '
        Me.LblZahlDatumHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlDatumHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlDatumHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlDatumHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlDatumHilfe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblZahlDatumHilfe.Location = New System.Drawing.Point(293, 106)
        Me.LblZahlDatumHilfe.Name = "LblZahlDatumHilfe"
        Me.LblZahlDatumHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlDatumHilfe.Size = New System.Drawing.Size(18, 27)
        Me.LblZahlDatumHilfe.TabIndex = 144
        Me.LblZahlDatumHilfe.Text = "?"
        Me.LblZahlDatumHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlLNK
        '
        Me.LblZahlLNK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlLNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlLNK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlLNK.ForeColor = System.Drawing.Color.Black
        Me.LblZahlLNK.Location = New System.Drawing.Point(11, 431)
        Me.LblZahlLNK.Name = "LblZahlLNK"
        Me.LblZahlLNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlLNK.Size = New System.Drawing.Size(106, 22)
        Me.LblZahlLNK.TabIndex = 140
        Me.LblZahlLNK.Text = "Nebenk. "
        Me.LblZahlLNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlVStBetr
        '
        Me.LblZahlVStBetr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlVStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlVStBetr.ForeColor = System.Drawing.Color.Black
        Me.LblZahlVStBetr.Location = New System.Drawing.Point(15, 329)
        Me.LblZahlVStBetr.Name = "LblZahlVStBetr"
        Me.LblZahlVStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlVStBetr.Size = New System.Drawing.Size(114, 22)
        Me.LblZahlVStBetr.TabIndex = 137
        Me.LblZahlVStBetr.Text = "Vorsteuer EUR "
        Me.LblZahlVStBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAusgabeBetr
        '
        Me.LblAusgabeBetr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAusgabeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAusgabeBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAusgabeBetr.ForeColor = System.Drawing.Color.Black
        Me.LblAusgabeBetr.Location = New System.Drawing.Point(0, 266)
        Me.LblAusgabeBetr.Name = "LblAusgabeBetr"
        Me.LblAusgabeBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAusgabeBetr.Size = New System.Drawing.Size(132, 21)
        Me.LblAusgabeBetr.TabIndex = 135
        Me.LblAusgabeBetr.Text = "Ausgabe Betrag "
        Me.LblAusgabeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlTexte
        '
        Me.LblZahlTexte.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlTexte.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlTexte.ForeColor = System.Drawing.Color.Black
        Me.LblZahlTexte.Location = New System.Drawing.Point(3, 147)
        Me.LblZahlTexte.Name = "LblZahlTexte"
        Me.LblZahlTexte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlTexte.Size = New System.Drawing.Size(146, 24)
        Me.LblZahlTexte.TabIndex = 133
        Me.LblZahlTexte.Text = "Buchungstext eingeben "
        Me.LblZahlTexte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlDatum
        '
        Me.LblZahlDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlDatum.ForeColor = System.Drawing.Color.Black
        Me.LblZahlDatum.Location = New System.Drawing.Point(6, 111)
        Me.LblZahlDatum.Name = "LblZahlDatum"
        Me.LblZahlDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlDatum.Size = New System.Drawing.Size(129, 22)
        Me.LblZahlDatum.TabIndex = 131
        Me.LblZahlDatum.Text = "Buchungsdatum "
        Me.LblZahlDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPZahlDatum
        '
        Me.DTPZahlDatum.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTPZahlDatum.Location = New System.Drawing.Point(155, 108)
        Me.DTPZahlDatum.Name = "DTPZahlDatum"
        Me.DTPZahlDatum.ShowCheckBox = True
        Me.DTPZahlDatum.Size = New System.Drawing.Size(132, 27)
        Me.DTPZahlDatum.TabIndex = 1
        '
        'LblAusgabeBetrHilfe
        '
        Me.LblAusgabeBetrHilfe.BackColor = System.Drawing.Color.White
        Me.LblAusgabeBetrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAusgabeBetrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAusgabeBetrHilfe.Location = New System.Drawing.Point(246, 266)
        Me.LblAusgabeBetrHilfe.Name = "LblAusgabeBetrHilfe"
        Me.LblAusgabeBetrHilfe.Size = New System.Drawing.Size(24, 21)
        Me.LblAusgabeBetrHilfe.TabIndex = 167
        Me.LblAusgabeBetrHilfe.Text = "?"
        Me.LblAusgabeBetrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlVStProzHilfe
        '
        Me.LblZahlVStProzHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlVStProzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStProzHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlVStProzHilfe.Location = New System.Drawing.Point(243, 292)
        Me.LblZahlVStProzHilfe.Name = "LblZahlVStProzHilfe"
        Me.LblZahlVStProzHilfe.Size = New System.Drawing.Size(30, 23)
        Me.LblZahlVStProzHilfe.TabIndex = 168
        Me.LblZahlVStProzHilfe.Text = "?"
        Me.LblZahlVStProzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlVStBetrHilfe
        '
        Me.LblZahlVStBetrHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlVStBetrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStBetrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlVStBetrHilfe.Location = New System.Drawing.Point(243, 326)
        Me.LblZahlVStBetrHilfe.Name = "LblZahlVStBetrHilfe"
        Me.LblZahlVStBetrHilfe.Size = New System.Drawing.Size(30, 24)
        Me.LblZahlVStBetrHilfe.TabIndex = 171
        Me.LblZahlVStBetrHilfe.Text = "?"
        Me.LblZahlVStBetrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit24Hilfe
        '
        Me.LblZahlArbeit24Hilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlArbeit24Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit24Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlArbeit24Hilfe.Location = New System.Drawing.Point(868, 279)
        Me.LblZahlArbeit24Hilfe.Name = "LblZahlArbeit24Hilfe"
        Me.LblZahlArbeit24Hilfe.Size = New System.Drawing.Size(18, 22)
        Me.LblZahlArbeit24Hilfe.TabIndex = 179
        Me.LblZahlArbeit24Hilfe.Text = "?"
        Me.LblZahlArbeit24Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator6, Me.MnuStEht, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator4, Me.MnuStAnz, Me.ToolStripSeparator3, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 22)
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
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
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 22)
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator5, Me.MnuJourHaus, Me.ToolStripSeparator20, Me.MnuAusEinz, Me.ToolStripSeparator26, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 22)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuJourAlle
        '
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourAlle.Text = "MnuJourAlle"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(181, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourHaus.Text = "MnuJourHaus"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(181, 6)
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
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator31, Me.MnuAbrAbr})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 22)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(173, 6)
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
        Me.MnuSich.Size = New System.Drawing.Size(77, 22)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(148, 26)
        Me.MnuSichSich1.Text = "MnuSich1"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(145, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(148, 26)
        Me.MnuSichSich2.Text = "MnuSich2"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowDrop = True
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(12, 4)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(735, 26)
        Me.MenuStrip1.TabIndex = 164
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 22)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(327, 6)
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
        'LblZahlSpEnde
        '
        Me.LblZahlSpEnde.BackColor = System.Drawing.Color.White
        Me.LblZahlSpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlSpEnde.Location = New System.Drawing.Point(15, 539)
        Me.LblZahlSpEnde.Name = "LblZahlSpEnde"
        Me.LblZahlSpEnde.Size = New System.Drawing.Size(197, 20)
        Me.LblZahlSpEnde.TabIndex = 28
        Me.LblZahlSpEnde.Text = "sp Ende"
        Me.LblZahlSpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewZahlAlt
        '
        Me.ListViewZahlAlt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewZahlAlt.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewZahlAlt.FullRowSelect = True
        Me.ListViewZahlAlt.GridLines = True
        Me.ListViewZahlAlt.HideSelection = False
        Me.ListViewZahlAlt.Location = New System.Drawing.Point(12, 82)
        Me.ListViewZahlAlt.MultiSelect = False
        Me.ListViewZahlAlt.Name = "ListViewZahlAlt"
        Me.ListViewZahlAlt.Size = New System.Drawing.Size(640, 26)
        Me.ListViewZahlAlt.TabIndex = 140
        Me.ListViewZahlAlt.UseCompatibleStateImageBehavior = False
        Me.ListViewZahlAlt.View = System.Windows.Forms.View.Details
        '
        'LblListViewZahlAltHilfe
        '
        Me.LblListViewZahlAltHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewZahlAltHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewZahlAltHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewZahlAltHilfe.Location = New System.Drawing.Point(662, 82)
        Me.LblListViewZahlAltHilfe.Name = "LblListViewZahlAltHilfe"
        Me.LblListViewZahlAltHilfe.Size = New System.Drawing.Size(27, 26)
        Me.LblListViewZahlAltHilfe.TabIndex = 112
        Me.LblListViewZahlAltHilfe.Text = "?"
        Me.LblListViewZahlAltHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewBuTexte
        '
        Me.ListViewBuTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewBuTexte.FullRowSelect = True
        Me.ListViewBuTexte.GridLines = True
        Me.ListViewBuTexte.HideSelection = False
        Me.ListViewBuTexte.Location = New System.Drawing.Point(542, 147)
        Me.ListViewBuTexte.MultiSelect = False
        Me.ListViewBuTexte.Name = "ListViewBuTexte"
        Me.ListViewBuTexte.Size = New System.Drawing.Size(147, 24)
        Me.ListViewBuTexte.TabIndex = 6
        Me.ListViewBuTexte.UseCompatibleStateImageBehavior = False
        Me.ListViewBuTexte.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BackColor = System.Drawing.Color.White
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.ForeColor = System.Drawing.Color.Black
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(440, 372)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(394, 43)
        Me.ListViewEhtNr.TabIndex = 20
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'DTPZahlAbMo
        '
        Me.DTPZahlAbMo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPZahlAbMo.Location = New System.Drawing.Point(506, 115)
        Me.DTPZahlAbMo.Name = "DTPZahlAbMo"
        Me.DTPZahlAbMo.ShowCheckBox = True
        Me.DTPZahlAbMo.Size = New System.Drawing.Size(139, 27)
        Me.DTPZahlAbMo.TabIndex = 2
        '
        'LblZahlAbMo
        '
        Me.LblZahlAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlAbMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlAbMo.Location = New System.Drawing.Point(327, 116)
        Me.LblZahlAbMo.Name = "LblZahlAbMo"
        Me.LblZahlAbMo.Size = New System.Drawing.Size(170, 22)
        Me.LblZahlAbMo.TabIndex = 191
        Me.LblZahlAbMo.Text = "Abrechnungsmonat "
        Me.LblZahlAbMo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlAbMoHilfe
        '
        Me.LblZahlAbMoHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlAbMoHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblZahlAbMoHilfe.Location = New System.Drawing.Point(651, 116)
        Me.LblZahlAbMoHilfe.Name = "LblZahlAbMoHilfe"
        Me.LblZahlAbMoHilfe.Size = New System.Drawing.Size(38, 23)
        Me.LblZahlAbMoHilfe.TabIndex = 192
        Me.LblZahlAbMoHilfe.Text = "?"
        Me.LblZahlAbMoHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlVStProz
        '
        Me.LblZahlVStProz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlVStProz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStProz.Location = New System.Drawing.Point(8, 292)
        Me.LblZahlVStProz.Name = "LblZahlVStProz"
        Me.LblZahlVStProz.Size = New System.Drawing.Size(124, 21)
        Me.LblZahlVStProz.TabIndex = 193
        Me.LblZahlVStProz.Text = "Vorsteuer % "
        Me.LblZahlVStProz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlLKMiete
        '
        Me.LblZahlLKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlLKMiete.Location = New System.Drawing.Point(23, 364)
        Me.LblZahlLKMiete.Name = "LblZahlLKMiete"
        Me.LblZahlLKMiete.Size = New System.Drawing.Size(106, 26)
        Me.LblZahlLKMiete.TabIndex = 196
        Me.LblZahlLKMiete.Text = "K-Miete"
        Me.LblZahlLKMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtZahlLKMiete
        '
        Me.TxtZahlLKMiete.AcceptsReturn = True
        Me.TxtZahlLKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlLKMiete.Location = New System.Drawing.Point(135, 366)
        Me.TxtZahlLKMiete.Name = "TxtZahlLKMiete"
        Me.TxtZahlLKMiete.Size = New System.Drawing.Size(100, 27)
        Me.TxtZahlLKMiete.TabIndex = 21
        Me.TxtZahlLKMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblZahlLKMieteHilfe
        '
        Me.LblZahlLKMieteHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlLKMieteHilfe.Location = New System.Drawing.Point(244, 372)
        Me.LblZahlLKMieteHilfe.Name = "LblZahlLKMieteHilfe"
        Me.LblZahlLKMieteHilfe.Size = New System.Drawing.Size(29, 22)
        Me.LblZahlLKMieteHilfe.TabIndex = 198
        Me.LblZahlLKMieteHilfe.Text = "?"
        Me.LblZahlLKMieteHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlLGSMiete
        '
        Me.LblZahlLGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlLGSMiete.Location = New System.Drawing.Point(25, 397)
        Me.LblZahlLGSMiete.Name = "LblZahlLGSMiete"
        Me.LblZahlLGSMiete.Size = New System.Drawing.Size(106, 27)
        Me.LblZahlLGSMiete.TabIndex = 199
        Me.LblZahlLGSMiete.Text = "Garage/Stp"
        Me.LblZahlLGSMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtZahlLGSMiete
        '
        Me.TxtZahlLGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlLGSMiete.Location = New System.Drawing.Point(137, 399)
        Me.TxtZahlLGSMiete.Name = "TxtZahlLGSMiete"
        Me.TxtZahlLGSMiete.Size = New System.Drawing.Size(100, 27)
        Me.TxtZahlLGSMiete.TabIndex = 22
        Me.TxtZahlLGSMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonZahlVKtoNr
        '
        Me.ButtonZahlVKtoNr.BackColor = System.Drawing.Color.White
        Me.ButtonZahlVKtoNr.ForeColor = System.Drawing.Color.Black
        Me.ButtonZahlVKtoNr.Location = New System.Drawing.Point(8, 216)
        Me.ButtonZahlVKtoNr.Name = "ButtonZahlVKtoNr"
        Me.ButtonZahlVKtoNr.Size = New System.Drawing.Size(141, 25)
        Me.ButtonZahlVKtoNr.TabIndex = 201
        Me.ButtonZahlVKtoNr.Text = "Konto wählen "
        Me.ButtonZahlVKtoNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonZahlVKtoNr.UseVisualStyleBackColor = False
        '
        'ButtonZahlObjNr
        '
        Me.ButtonZahlObjNr.ForeColor = System.Drawing.Color.Black
        Me.ButtonZahlObjNr.Location = New System.Drawing.Point(11, 180)
        Me.ButtonZahlObjNr.Name = "ButtonZahlObjNr"
        Me.ButtonZahlObjNr.Size = New System.Drawing.Size(138, 23)
        Me.ButtonZahlObjNr.TabIndex = 202
        Me.ButtonZahlObjNr.Text = "Haus wählen "
        Me.ButtonZahlObjNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonZahlObjNr.UseVisualStyleBackColor = True
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BackColor = System.Drawing.Color.White
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(155, 180)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(534, 27)
        Me.ListViewObjNr.TabIndex = 8
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ButtonListViewEhtNr
        '
        Me.ButtonListViewEhtNr.AutoSize = True
        Me.ButtonListViewEhtNr.ForeColor = System.Drawing.Color.Black
        Me.ButtonListViewEhtNr.Location = New System.Drawing.Point(308, 372)
        Me.ButtonListViewEhtNr.Name = "ButtonListViewEhtNr"
        Me.ButtonListViewEhtNr.Size = New System.Drawing.Size(119, 29)
        Me.ButtonListViewEhtNr.TabIndex = 203
        Me.ButtonListViewEhtNr.Text = "Mieter wählen"
        Me.ButtonListViewEhtNr.UseVisualStyleBackColor = True
        '
        'LblZahlSumme
        '
        Me.LblZahlSumme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlSumme.Location = New System.Drawing.Point(11, 458)
        Me.LblZahlSumme.Name = "LblZahlSumme"
        Me.LblZahlSumme.Size = New System.Drawing.Size(108, 23)
        Me.LblZahlSumme.TabIndex = 364
        Me.LblZahlSumme.Text = "Summe EUR  "
        Me.LblZahlSumme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlSummeBetr
        '
        Me.LblZahlSummeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlSummeBetr.Location = New System.Drawing.Point(125, 458)
        Me.LblZahlSummeBetr.Name = "LblZahlSummeBetr"
        Me.LblZahlSummeBetr.Size = New System.Drawing.Size(100, 23)
        Me.LblZahlSummeBetr.TabIndex = 365
        Me.LblZahlSummeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListViewVKto1
        '
        Me.ListViewVKto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKto1.FullRowSelect = True
        Me.ListViewVKto1.GridLines = True
        Me.ListViewVKto1.HideSelection = False
        Me.ListViewVKto1.Location = New System.Drawing.Point(157, 213)
        Me.ListViewVKto1.MultiSelect = False
        Me.ListViewVKto1.Name = "ListViewVKto1"
        Me.ListViewVKto1.Size = New System.Drawing.Size(532, 28)
        Me.ListViewVKto1.TabIndex = 9
        Me.ListViewVKto1.UseCompatibleStateImageBehavior = False
        Me.ListViewVKto1.View = System.Windows.Forms.View.Details
        '
        'LblZahlVNK
        '
        Me.LblZahlVNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVNK.Location = New System.Drawing.Point(280, 437)
        Me.LblZahlVNK.Name = "LblZahlVNK"
        Me.LblZahlVNK.Size = New System.Drawing.Size(99, 18)
        Me.LblZahlVNK.TabIndex = 367
        Me.LblZahlVNK.Text = "Vortrag NK"
        Me.LblZahlVNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtZahlVNK
        '
        Me.TxtZahlVNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlVNK.Location = New System.Drawing.Point(397, 437)
        Me.TxtZahlVNK.Name = "TxtZahlVNK"
        Me.TxtZahlVNK.Size = New System.Drawing.Size(100, 27)
        Me.TxtZahlVNK.TabIndex = 24
        Me.TxtZahlVNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblZahlVNKHilfe
        '
        Me.LblZahlVNKHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVNKHilfe.Location = New System.Drawing.Point(504, 437)
        Me.LblZahlVNKHilfe.Name = "LblZahlVNKHilfe"
        Me.LblZahlVNKHilfe.Size = New System.Drawing.Size(32, 18)
        Me.LblZahlVNKHilfe.TabIndex = 368
        Me.LblZahlVNKHilfe.Text = "?"
        Me.LblZahlVNKHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonZahlAbbruch
        '
        Me.ButtonZahlAbbruch.Location = New System.Drawing.Point(8, 509)
        Me.ButtonZahlAbbruch.Name = "ButtonZahlAbbruch"
        Me.ButtonZahlAbbruch.Size = New System.Drawing.Size(109, 23)
        Me.ButtonZahlAbbruch.TabIndex = 369
        Me.ButtonZahlAbbruch.Text = "Abbruch"
        Me.ButtonZahlAbbruch.UseVisualStyleBackColor = True
        '
        'H5PZahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1037, 559)
        Me.Controls.Add(Me.ButtonZahlAbbruch)
        Me.Controls.Add(Me.LblZahlVNKHilfe)
        Me.Controls.Add(Me.TxtZahlVNK)
        Me.Controls.Add(Me.LblZahlVNK)
        Me.Controls.Add(Me.ListViewVKto1)
        Me.Controls.Add(Me.LblZahlSummeBetr)
        Me.Controls.Add(Me.LblZahlSumme)
        Me.Controls.Add(Me.ButtonListViewEhtNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ButtonZahlObjNr)
        Me.Controls.Add(Me.ButtonZahlVKtoNr)
        Me.Controls.Add(Me.TxtZahlLGSMiete)
        Me.Controls.Add(Me.LblZahlLGSMiete)
        Me.Controls.Add(Me.LblZahlLKMieteHilfe)
        Me.Controls.Add(Me.TxtZahlLKMiete)
        Me.Controls.Add(Me.LblZahlLKMiete)
        Me.Controls.Add(Me.LblZahlVStProz)
        Me.Controls.Add(Me.LblZahlAbMoHilfe)
        Me.Controls.Add(Me.LblZahlAbMo)
        Me.Controls.Add(Me.DTPZahlAbMo)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewBuTexte)
        Me.Controls.Add(Me.LblListViewZahlAltHilfe)
        Me.Controls.Add(Me.ListViewZahlAlt)
        Me.Controls.Add(Me.LblZahlSpEnde)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LblZahlArbeit24Hilfe)
        Me.Controls.Add(Me.LblZahlVStBetrHilfe)
        Me.Controls.Add(Me.LblZahlVStProzHilfe)
        Me.Controls.Add(Me.LblAusgabeBetrHilfe)
        Me.Controls.Add(Me.DTPZahlDatum)
        Me.Controls.Add(Me.TxtZahlArbeit4)
        Me.Controls.Add(Me.TxtZahlArbeit3)
        Me.Controls.Add(Me.TxtZahlArbeit2)
        Me.Controls.Add(Me.ButtonZahlSp)
        Me.Controls.Add(Me.TxtZahlText3)
        Me.Controls.Add(Me.TxtZahlMwStBetr)
        Me.Controls.Add(Me.TxtZahlLNK)
        Me.Controls.Add(Me.TxtZahlVStBetr)
        Me.Controls.Add(Me.TxtZahlVStProz)
        Me.Controls.Add(Me.TxtZahlAusgabeBetr)
        Me.Controls.Add(Me.TxtZahlText2)
        Me.Controls.Add(Me.TxtZahlText1)
        Me.Controls.Add(Me.LblZahlArbeit4)
        Me.Controls.Add(Me.LblZahlArbeit3)
        Me.Controls.Add(Me.LblZahlArbeit2)
        Me.Controls.Add(Me.LblZahlArbeit24)
        Me.Controls.Add(Me.LblZahlHinweis)
        Me.Controls.Add(Me.LblZahlUeb1)
        Me.Controls.Add(Me.LblZahlMwStBetr)
        Me.Controls.Add(Me.LblZahlDatumHilfe)
        Me.Controls.Add(Me.LblZahlLNK)
        Me.Controls.Add(Me.LblZahlVStBetr)
        Me.Controls.Add(Me.LblAusgabeBetr)
        Me.Controls.Add(Me.LblZahlTexte)
        Me.Controls.Add(Me.LblZahlDatum)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(157, 151)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PZahl"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PZahl  Zahlungen buchen"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
