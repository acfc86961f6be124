Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PAbr4))
        Me.GroupAbr4LohnanteileJN = New System.Windows.Forms.GroupBox
        Me.LblAbr4FraLohnanteileJNHilfe = New System.Windows.Forms.Label
        Me.RadioAbr4LohnanteileN = New System.Windows.Forms.RadioButton
        Me.RadioAbr4LohnanteileJ = New System.Windows.Forms.RadioButton
        Me.GroupAbr4IhreZaehlerJN = New System.Windows.Forms.GroupBox
        Me.LblAbr4FraIhreZaehlerJNHilfe = New System.Windows.Forms.Label
        Me.RadioAbr4IhreZaehlerN = New System.Windows.Forms.RadioButton
        Me.RadioAbr4IhreZaehlerJ = New System.Windows.Forms.RadioButton
        Me.ButtonAbr4Zurueck = New System.Windows.Forms.Button
        Me.GroupAbr4IhrAnsprechDruJN = New System.Windows.Forms.GroupBox
        Me.LblAbr4IhrAnsprechDruJNHilfe = New System.Windows.Forms.Label
        Me.RadioAbr4IhrAnsprechDruN = New System.Windows.Forms.RadioButton
        Me.RadioAbr4IhrAnsprechDruJ = New System.Windows.Forms.RadioButton
        Me.TxtAbr4IhrAnsprechZ3 = New System.Windows.Forms.TextBox
        Me.TxtAbr4IhrAnsprechZ2 = New System.Windows.Forms.TextBox
        Me.TxtAbr4IhrAnsprechZ1 = New System.Windows.Forms.TextBox
        Me.GroupAbr4NeueVorausJN = New System.Windows.Forms.GroupBox
        Me.LblAbr4FraNeueVorausJNHilfe = New System.Windows.Forms.Label
        Me.RadioAbr4NeueVorausN = New System.Windows.Forms.RadioButton
        Me.RadioAbr4NeueVorausJ = New System.Windows.Forms.RadioButton
        Me.GroupAbr4IhreEinzJN = New System.Windows.Forms.GroupBox
        Me.LblAbr4FraIhreEinzJNHilfe = New System.Windows.Forms.Label
        Me.RadioAbr4IhreEinzN = New System.Windows.Forms.RadioButton
        Me.RadioAbr4IhreEinzJ = New System.Windows.Forms.RadioButton
        Me.TxtAbr4Z4 = New System.Windows.Forms.TextBox
        Me.TxtAbr4Z3 = New System.Windows.Forms.TextBox
        Me.TxtAbr4Z2 = New System.Windows.Forms.TextBox
        Me.TxtAbr4Z1 = New System.Windows.Forms.TextBox
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuAbr4ZusAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr4ZusKontrolleSummen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusKontrolleWoh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusListeAbrErgebnisse = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusPersTage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZaehl15 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr4ZusZ1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZ2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZ3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZ4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZ5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZ123 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZ234 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusZ345 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4ZusNeueVoraus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr4DruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4DruStartAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckvorschauAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.DruckenAbr1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.DruckenAbrA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbr4DruStartZus = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckvorschauZus = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.DruckenZus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr4Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocumentZus = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDocumentAbr = New System.Drawing.Printing.PrintDocument
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.ListViewNKAbr = New System.Windows.Forms.ListView
        Me.ListViewIhreEinz = New System.Windows.Forms.ListView
        Me.ListViewLohnanteileAnstellungen = New System.Windows.Forms.ListView
        Me.ListViewLohnanteileDienstleistungen = New System.Windows.Forms.ListView
        Me.ListViewLohnanteileHandwerker = New System.Windows.Forms.ListView
        Me.LblListViewLohnanteileAnstellungen = New System.Windows.Forms.Label
        Me.LblListViewLohnanteileDienstleistungen = New System.Windows.Forms.Label
        Me.LblListViewLohnanteileHandwerker = New System.Windows.Forms.Label
        Me.ButtonListViewZusEnde = New System.Windows.Forms.Button
        Me.LblListViewZus = New System.Windows.Forms.Label
        Me.ListViewZus = New System.Windows.Forms.ListView
        Me.LblAbr4TxtZ1Hilfe = New System.Windows.Forms.Label
        Me.PanelAbr4Anzeige = New System.Windows.Forms.Panel
        Me.LblListViewNKAbr = New System.Windows.Forms.Label
        Me.LblListViewIhreEinz = New System.Windows.Forms.Label
        Me.GroupAbr4RechNrJN = New System.Windows.Forms.GroupBox
        Me.TxtAbr4RechNr = New System.Windows.Forms.TextBox
        Me.LblAbr4RechNr = New System.Windows.Forms.Label
        Me.LblAbr4RechNrJNHilfe = New System.Windows.Forms.Label
        Me.RadioAbr4RechNrN = New System.Windows.Forms.RadioButton
        Me.RadioAbr4RechNrJ = New System.Windows.Forms.RadioButton
        Me.LblAbr4Oben1 = New System.Windows.Forms.Label
        Me.GroupAbr4LohnanteileJN.SuspendLayout()
        Me.GroupAbr4IhreZaehlerJN.SuspendLayout()
        Me.GroupAbr4IhrAnsprechDruJN.SuspendLayout()
        Me.GroupAbr4NeueVorausJN.SuspendLayout()
        Me.GroupAbr4IhreEinzJN.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.PanelAbr4Anzeige.SuspendLayout()
        Me.GroupAbr4RechNrJN.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupAbr4LohnanteileJN
        '
        Me.GroupAbr4LohnanteileJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4LohnanteileJN.Controls.Add(Me.LblAbr4FraLohnanteileJNHilfe)
        Me.GroupAbr4LohnanteileJN.Controls.Add(Me.RadioAbr4LohnanteileN)
        Me.GroupAbr4LohnanteileJN.Controls.Add(Me.RadioAbr4LohnanteileJ)
        Me.GroupAbr4LohnanteileJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4LohnanteileJN.Location = New System.Drawing.Point(524, 374)
        Me.GroupAbr4LohnanteileJN.Name = "GroupAbr4LohnanteileJN"
        Me.GroupAbr4LohnanteileJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4LohnanteileJN.Size = New System.Drawing.Size(197, 52)
        Me.GroupAbr4LohnanteileJN.TabIndex = 31
        Me.GroupAbr4LohnanteileJN.TabStop = False
        Me.GroupAbr4LohnanteileJN.Text = "Liste Lohnanteile"
        '
        'LblAbr4FraLohnanteileJNHilfe
        '
        Me.LblAbr4FraLohnanteileJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4FraLohnanteileJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr4FraLohnanteileJNHilfe.Location = New System.Drawing.Point(161, 18)
        Me.LblAbr4FraLohnanteileJNHilfe.Name = "LblAbr4FraLohnanteileJNHilfe"
        Me.LblAbr4FraLohnanteileJNHilfe.Size = New System.Drawing.Size(28, 21)
        Me.LblAbr4FraLohnanteileJNHilfe.TabIndex = 21
        Me.LblAbr4FraLohnanteileJNHilfe.Text = "?"
        Me.LblAbr4FraLohnanteileJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4LohnanteileN
        '
        Me.RadioAbr4LohnanteileN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4LohnanteileN.Checked = True
        Me.RadioAbr4LohnanteileN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4LohnanteileN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4LohnanteileN.Location = New System.Drawing.Point(88, 18)
        Me.RadioAbr4LohnanteileN.Name = "RadioAbr4LohnanteileN"
        Me.RadioAbr4LohnanteileN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4LohnanteileN.Size = New System.Drawing.Size(69, 24)
        Me.RadioAbr4LohnanteileN.TabIndex = 2
        Me.RadioAbr4LohnanteileN.TabStop = True
        Me.RadioAbr4LohnanteileN.Text = "Nein"
        Me.RadioAbr4LohnanteileN.UseVisualStyleBackColor = False
        '
        'RadioAbr4LohnanteileJ
        '
        Me.RadioAbr4LohnanteileJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4LohnanteileJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4LohnanteileJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4LohnanteileJ.Location = New System.Drawing.Point(8, 18)
        Me.RadioAbr4LohnanteileJ.Name = "RadioAbr4LohnanteileJ"
        Me.RadioAbr4LohnanteileJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4LohnanteileJ.Size = New System.Drawing.Size(45, 24)
        Me.RadioAbr4LohnanteileJ.TabIndex = 1
        Me.RadioAbr4LohnanteileJ.TabStop = True
        Me.RadioAbr4LohnanteileJ.Text = "Ja"
        Me.RadioAbr4LohnanteileJ.UseVisualStyleBackColor = False
        '
        'GroupAbr4IhreZaehlerJN
        '
        Me.GroupAbr4IhreZaehlerJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4IhreZaehlerJN.Controls.Add(Me.LblAbr4FraIhreZaehlerJNHilfe)
        Me.GroupAbr4IhreZaehlerJN.Controls.Add(Me.RadioAbr4IhreZaehlerN)
        Me.GroupAbr4IhreZaehlerJN.Controls.Add(Me.RadioAbr4IhreZaehlerJ)
        Me.GroupAbr4IhreZaehlerJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4IhreZaehlerJN.Location = New System.Drawing.Point(516, 274)
        Me.GroupAbr4IhreZaehlerJN.Name = "GroupAbr4IhreZaehlerJN"
        Me.GroupAbr4IhreZaehlerJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4IhreZaehlerJN.Size = New System.Drawing.Size(197, 41)
        Me.GroupAbr4IhreZaehlerJN.TabIndex = 29
        Me.GroupAbr4IhreZaehlerJN.TabStop = False
        Me.GroupAbr4IhreZaehlerJN.Text = "Zeilen Zählerstände"
        '
        'LblAbr4FraIhreZaehlerJNHilfe
        '
        Me.LblAbr4FraIhreZaehlerJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4FraIhreZaehlerJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr4FraIhreZaehlerJNHilfe.Location = New System.Drawing.Point(165, 15)
        Me.LblAbr4FraIhreZaehlerJNHilfe.Name = "LblAbr4FraIhreZaehlerJNHilfe"
        Me.LblAbr4FraIhreZaehlerJNHilfe.Size = New System.Drawing.Size(25, 20)
        Me.LblAbr4FraIhreZaehlerJNHilfe.TabIndex = 19
        Me.LblAbr4FraIhreZaehlerJNHilfe.Text = "?"
        Me.LblAbr4FraIhreZaehlerJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4IhreZaehlerN
        '
        Me.RadioAbr4IhreZaehlerN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhreZaehlerN.Checked = True
        Me.RadioAbr4IhreZaehlerN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhreZaehlerN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhreZaehlerN.Location = New System.Drawing.Point(100, 15)
        Me.RadioAbr4IhreZaehlerN.Name = "RadioAbr4IhreZaehlerN"
        Me.RadioAbr4IhreZaehlerN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhreZaehlerN.Size = New System.Drawing.Size(79, 26)
        Me.RadioAbr4IhreZaehlerN.TabIndex = 2
        Me.RadioAbr4IhreZaehlerN.TabStop = True
        Me.RadioAbr4IhreZaehlerN.Text = "Nein"
        Me.RadioAbr4IhreZaehlerN.UseVisualStyleBackColor = False
        '
        'RadioAbr4IhreZaehlerJ
        '
        Me.RadioAbr4IhreZaehlerJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhreZaehlerJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhreZaehlerJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhreZaehlerJ.Location = New System.Drawing.Point(6, 16)
        Me.RadioAbr4IhreZaehlerJ.Name = "RadioAbr4IhreZaehlerJ"
        Me.RadioAbr4IhreZaehlerJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhreZaehlerJ.Size = New System.Drawing.Size(57, 19)
        Me.RadioAbr4IhreZaehlerJ.TabIndex = 1
        Me.RadioAbr4IhreZaehlerJ.TabStop = True
        Me.RadioAbr4IhreZaehlerJ.Text = "Ja"
        Me.RadioAbr4IhreZaehlerJ.UseVisualStyleBackColor = False
        '
        'ButtonAbr4Zurueck
        '
        Me.ButtonAbr4Zurueck.BackColor = System.Drawing.Color.White
        Me.ButtonAbr4Zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonAbr4Zurueck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonAbr4Zurueck.Location = New System.Drawing.Point(785, 556)
        Me.ButtonAbr4Zurueck.Name = "ButtonAbr4Zurueck"
        Me.ButtonAbr4Zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonAbr4Zurueck.Size = New System.Drawing.Size(101, 23)
        Me.ButtonAbr4Zurueck.TabIndex = 33
        Me.ButtonAbr4Zurueck.Text = " &zurück "
        Me.ButtonAbr4Zurueck.UseVisualStyleBackColor = False
        '
        'GroupAbr4IhrAnsprechDruJN
        '
        Me.GroupAbr4IhrAnsprechDruJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.LblAbr4IhrAnsprechDruJNHilfe)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.RadioAbr4IhrAnsprechDruN)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.RadioAbr4IhrAnsprechDruJ)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.TxtAbr4IhrAnsprechZ3)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.TxtAbr4IhrAnsprechZ2)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.TxtAbr4IhrAnsprechZ1)
        Me.GroupAbr4IhrAnsprechDruJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4IhrAnsprechDruJN.Location = New System.Drawing.Point(502, 78)
        Me.GroupAbr4IhrAnsprechDruJN.Name = "GroupAbr4IhrAnsprechDruJN"
        Me.GroupAbr4IhrAnsprechDruJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4IhrAnsprechDruJN.Size = New System.Drawing.Size(217, 136)
        Me.GroupAbr4IhrAnsprechDruJN.TabIndex = 26
        Me.GroupAbr4IhrAnsprechDruJN.TabStop = False
        Me.GroupAbr4IhrAnsprechDruJN.Text = "Ihr Ansprechpartner "
        '
        'LblAbr4IhrAnsprechDruJNHilfe
        '
        Me.LblAbr4IhrAnsprechDruJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4IhrAnsprechDruJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr4IhrAnsprechDruJNHilfe.Location = New System.Drawing.Point(165, 21)
        Me.LblAbr4IhrAnsprechDruJNHilfe.Name = "LblAbr4IhrAnsprechDruJNHilfe"
        Me.LblAbr4IhrAnsprechDruJNHilfe.Size = New System.Drawing.Size(46, 22)
        Me.LblAbr4IhrAnsprechDruJNHilfe.TabIndex = 7
        Me.LblAbr4IhrAnsprechDruJNHilfe.Text = "?"
        Me.LblAbr4IhrAnsprechDruJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4IhrAnsprechDruN
        '
        Me.RadioAbr4IhrAnsprechDruN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhrAnsprechDruN.Checked = True
        Me.RadioAbr4IhrAnsprechDruN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhrAnsprechDruN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhrAnsprechDruN.Location = New System.Drawing.Point(95, 18)
        Me.RadioAbr4IhrAnsprechDruN.Name = "RadioAbr4IhrAnsprechDruN"
        Me.RadioAbr4IhrAnsprechDruN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhrAnsprechDruN.Size = New System.Drawing.Size(67, 25)
        Me.RadioAbr4IhrAnsprechDruN.TabIndex = 3
        Me.RadioAbr4IhrAnsprechDruN.TabStop = True
        Me.RadioAbr4IhrAnsprechDruN.Text = "Nein"
        Me.RadioAbr4IhrAnsprechDruN.UseVisualStyleBackColor = False
        '
        'RadioAbr4IhrAnsprechDruJ
        '
        Me.RadioAbr4IhrAnsprechDruJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhrAnsprechDruJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhrAnsprechDruJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhrAnsprechDruJ.Location = New System.Drawing.Point(13, 18)
        Me.RadioAbr4IhrAnsprechDruJ.Name = "RadioAbr4IhrAnsprechDruJ"
        Me.RadioAbr4IhrAnsprechDruJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhrAnsprechDruJ.Size = New System.Drawing.Size(48, 25)
        Me.RadioAbr4IhrAnsprechDruJ.TabIndex = 2
        Me.RadioAbr4IhrAnsprechDruJ.TabStop = True
        Me.RadioAbr4IhrAnsprechDruJ.Text = "Ja"
        Me.RadioAbr4IhrAnsprechDruJ.UseVisualStyleBackColor = False
        '
        'TxtAbr4IhrAnsprechZ3
        '
        Me.TxtAbr4IhrAnsprechZ3.AcceptsReturn = True
        Me.TxtAbr4IhrAnsprechZ3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4IhrAnsprechZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4IhrAnsprechZ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4IhrAnsprechZ3.Enabled = False
        Me.TxtAbr4IhrAnsprechZ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4IhrAnsprechZ3.Location = New System.Drawing.Point(13, 105)
        Me.TxtAbr4IhrAnsprechZ3.MaxLength = 30
        Me.TxtAbr4IhrAnsprechZ3.Name = "TxtAbr4IhrAnsprechZ3"
        Me.TxtAbr4IhrAnsprechZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4IhrAnsprechZ3.Size = New System.Drawing.Size(155, 25)
        Me.TxtAbr4IhrAnsprechZ3.TabIndex = 6
        '
        'TxtAbr4IhrAnsprechZ2
        '
        Me.TxtAbr4IhrAnsprechZ2.AcceptsReturn = True
        Me.TxtAbr4IhrAnsprechZ2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4IhrAnsprechZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4IhrAnsprechZ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4IhrAnsprechZ2.Enabled = False
        Me.TxtAbr4IhrAnsprechZ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4IhrAnsprechZ2.Location = New System.Drawing.Point(13, 80)
        Me.TxtAbr4IhrAnsprechZ2.MaxLength = 30
        Me.TxtAbr4IhrAnsprechZ2.Name = "TxtAbr4IhrAnsprechZ2"
        Me.TxtAbr4IhrAnsprechZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4IhrAnsprechZ2.Size = New System.Drawing.Size(155, 25)
        Me.TxtAbr4IhrAnsprechZ2.TabIndex = 5
        '
        'TxtAbr4IhrAnsprechZ1
        '
        Me.TxtAbr4IhrAnsprechZ1.AcceptsReturn = True
        Me.TxtAbr4IhrAnsprechZ1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4IhrAnsprechZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4IhrAnsprechZ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4IhrAnsprechZ1.Enabled = False
        Me.TxtAbr4IhrAnsprechZ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4IhrAnsprechZ1.Location = New System.Drawing.Point(13, 49)
        Me.TxtAbr4IhrAnsprechZ1.MaxLength = 30
        Me.TxtAbr4IhrAnsprechZ1.Name = "TxtAbr4IhrAnsprechZ1"
        Me.TxtAbr4IhrAnsprechZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4IhrAnsprechZ1.Size = New System.Drawing.Size(156, 25)
        Me.TxtAbr4IhrAnsprechZ1.TabIndex = 4
        '
        'GroupAbr4NeueVorausJN
        '
        Me.GroupAbr4NeueVorausJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4NeueVorausJN.Controls.Add(Me.LblAbr4FraNeueVorausJNHilfe)
        Me.GroupAbr4NeueVorausJN.Controls.Add(Me.RadioAbr4NeueVorausN)
        Me.GroupAbr4NeueVorausJN.Controls.Add(Me.RadioAbr4NeueVorausJ)
        Me.GroupAbr4NeueVorausJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4NeueVorausJN.Location = New System.Drawing.Point(518, 232)
        Me.GroupAbr4NeueVorausJN.Name = "GroupAbr4NeueVorausJN"
        Me.GroupAbr4NeueVorausJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4NeueVorausJN.Size = New System.Drawing.Size(199, 39)
        Me.GroupAbr4NeueVorausJN.TabIndex = 28
        Me.GroupAbr4NeueVorausJN.TabStop = False
        Me.GroupAbr4NeueVorausJN.Text = "Zeile Vorauszahlung"
        '
        'LblAbr4FraNeueVorausJNHilfe
        '
        Me.LblAbr4FraNeueVorausJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4FraNeueVorausJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr4FraNeueVorausJNHilfe.Location = New System.Drawing.Point(167, 14)
        Me.LblAbr4FraNeueVorausJNHilfe.Name = "LblAbr4FraNeueVorausJNHilfe"
        Me.LblAbr4FraNeueVorausJNHilfe.Size = New System.Drawing.Size(26, 22)
        Me.LblAbr4FraNeueVorausJNHilfe.TabIndex = 17
        Me.LblAbr4FraNeueVorausJNHilfe.Text = "?"
        Me.LblAbr4FraNeueVorausJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4NeueVorausN
        '
        Me.RadioAbr4NeueVorausN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4NeueVorausN.Checked = True
        Me.RadioAbr4NeueVorausN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4NeueVorausN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4NeueVorausN.Location = New System.Drawing.Point(82, 18)
        Me.RadioAbr4NeueVorausN.Name = "RadioAbr4NeueVorausN"
        Me.RadioAbr4NeueVorausN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4NeueVorausN.Size = New System.Drawing.Size(64, 18)
        Me.RadioAbr4NeueVorausN.TabIndex = 1
        Me.RadioAbr4NeueVorausN.TabStop = True
        Me.RadioAbr4NeueVorausN.Text = "Nein"
        Me.RadioAbr4NeueVorausN.UseVisualStyleBackColor = False
        '
        'RadioAbr4NeueVorausJ
        '
        Me.RadioAbr4NeueVorausJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4NeueVorausJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4NeueVorausJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4NeueVorausJ.Location = New System.Drawing.Point(14, 16)
        Me.RadioAbr4NeueVorausJ.Name = "RadioAbr4NeueVorausJ"
        Me.RadioAbr4NeueVorausJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4NeueVorausJ.Size = New System.Drawing.Size(51, 23)
        Me.RadioAbr4NeueVorausJ.TabIndex = 0
        Me.RadioAbr4NeueVorausJ.TabStop = True
        Me.RadioAbr4NeueVorausJ.Text = "Ja"
        Me.RadioAbr4NeueVorausJ.UseVisualStyleBackColor = False
        '
        'GroupAbr4IhreEinzJN
        '
        Me.GroupAbr4IhreEinzJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4IhreEinzJN.Controls.Add(Me.LblAbr4FraIhreEinzJNHilfe)
        Me.GroupAbr4IhreEinzJN.Controls.Add(Me.RadioAbr4IhreEinzN)
        Me.GroupAbr4IhreEinzJN.Controls.Add(Me.RadioAbr4IhreEinzJ)
        Me.GroupAbr4IhreEinzJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4IhreEinzJN.Location = New System.Drawing.Point(516, 321)
        Me.GroupAbr4IhreEinzJN.Name = "GroupAbr4IhreEinzJN"
        Me.GroupAbr4IhreEinzJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4IhreEinzJN.Size = New System.Drawing.Size(197, 47)
        Me.GroupAbr4IhreEinzJN.TabIndex = 30
        Me.GroupAbr4IhreEinzJN.TabStop = False
        Me.GroupAbr4IhreEinzJN.Text = "Liste  Einzahlungen"
        '
        'LblAbr4FraIhreEinzJNHilfe
        '
        Me.LblAbr4FraIhreEinzJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4FraIhreEinzJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr4FraIhreEinzJNHilfe.Location = New System.Drawing.Point(170, 18)
        Me.LblAbr4FraIhreEinzJNHilfe.Name = "LblAbr4FraIhreEinzJNHilfe"
        Me.LblAbr4FraIhreEinzJNHilfe.Size = New System.Drawing.Size(20, 21)
        Me.LblAbr4FraIhreEinzJNHilfe.TabIndex = 15
        Me.LblAbr4FraIhreEinzJNHilfe.Text = "?"
        Me.LblAbr4FraIhreEinzJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4IhreEinzN
        '
        Me.RadioAbr4IhreEinzN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhreEinzN.Checked = True
        Me.RadioAbr4IhreEinzN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhreEinzN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhreEinzN.Location = New System.Drawing.Point(88, 19)
        Me.RadioAbr4IhreEinzN.Name = "RadioAbr4IhreEinzN"
        Me.RadioAbr4IhreEinzN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhreEinzN.Size = New System.Drawing.Size(65, 22)
        Me.RadioAbr4IhreEinzN.TabIndex = 2
        Me.RadioAbr4IhreEinzN.TabStop = True
        Me.RadioAbr4IhreEinzN.Text = "Nein"
        Me.RadioAbr4IhreEinzN.UseVisualStyleBackColor = False
        '
        'RadioAbr4IhreEinzJ
        '
        Me.RadioAbr4IhreEinzJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhreEinzJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhreEinzJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhreEinzJ.Location = New System.Drawing.Point(8, 18)
        Me.RadioAbr4IhreEinzJ.Name = "RadioAbr4IhreEinzJ"
        Me.RadioAbr4IhreEinzJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhreEinzJ.Size = New System.Drawing.Size(67, 23)
        Me.RadioAbr4IhreEinzJ.TabIndex = 1
        Me.RadioAbr4IhreEinzJ.Text = "Ja"
        Me.RadioAbr4IhreEinzJ.UseVisualStyleBackColor = False
        '
        'TxtAbr4Z4
        '
        Me.TxtAbr4Z4.AcceptsReturn = True
        Me.TxtAbr4Z4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z4.Location = New System.Drawing.Point(8, 556)
        Me.TxtAbr4Z4.MaxLength = 70
        Me.TxtAbr4Z4.Name = "TxtAbr4Z4"
        Me.TxtAbr4Z4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z4.Size = New System.Drawing.Size(473, 23)
        Me.TxtAbr4Z4.TabIndex = 25
        '
        'TxtAbr4Z3
        '
        Me.TxtAbr4Z3.AcceptsReturn = True
        Me.TxtAbr4Z3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z3.Location = New System.Drawing.Point(8, 527)
        Me.TxtAbr4Z3.MaxLength = 70
        Me.TxtAbr4Z3.Name = "TxtAbr4Z3"
        Me.TxtAbr4Z3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z3.Size = New System.Drawing.Size(473, 23)
        Me.TxtAbr4Z3.TabIndex = 24
        '
        'TxtAbr4Z2
        '
        Me.TxtAbr4Z2.AcceptsReturn = True
        Me.TxtAbr4Z2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z2.Location = New System.Drawing.Point(8, 498)
        Me.TxtAbr4Z2.MaxLength = 70
        Me.TxtAbr4Z2.Name = "TxtAbr4Z2"
        Me.TxtAbr4Z2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z2.Size = New System.Drawing.Size(473, 23)
        Me.TxtAbr4Z2.TabIndex = 23
        '
        'TxtAbr4Z1
        '
        Me.TxtAbr4Z1.AcceptsReturn = True
        Me.TxtAbr4Z1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z1.Location = New System.Drawing.Point(7, 469)
        Me.TxtAbr4Z1.MaxLength = 70
        Me.TxtAbr4Z1.Name = "TxtAbr4Z1"
        Me.TxtAbr4Z1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z1.Size = New System.Drawing.Size(485, 23)
        Me.TxtAbr4Z1.TabIndex = 22
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr4ZusAnz, Me.MnuAbr4DruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnsicht, Me.MnuAbr4Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 3)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(886, 25)
        Me.MenuStrip2.TabIndex = 42
        '
        'MnuAbr4ZusAnz
        '
        Me.MnuAbr4ZusAnz.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr4ZusKontrolleSummen, Me.ToolStripSeparator15, Me.MnuAbr4ZusKontrolleWoh, Me.ToolStripSeparator14, Me.MnuAbr4ZusListeAbrErgebnisse, Me.ToolStripSeparator13, Me.MnuAbr4ZusPersTage, Me.ToolStripSeparator7, Me.MnuAbr4ZusZaehl15, Me.ToolStripSeparator3, Me.MnuAbr4ZusNeueVoraus})
        Me.MnuAbr4ZusAnz.Name = "MnuAbr4ZusAnz"
        Me.MnuAbr4ZusAnz.Size = New System.Drawing.Size(220, 21)
        Me.MnuAbr4ZusAnz.Text = "Zusatzauswertungen anzeigen"
        '
        'MnuAbr4ZusKontrolleSummen
        '
        Me.MnuAbr4ZusKontrolleSummen.Name = "MnuAbr4ZusKontrolleSummen"
        Me.MnuAbr4ZusKontrolleSummen.Size = New System.Drawing.Size(357, 26)
        Me.MnuAbr4ZusKontrolleSummen.Text = "Kontrolle der Aufteilungen, nur Summen"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(354, 6)
        '
        'MnuAbr4ZusKontrolleWoh
        '
        Me.MnuAbr4ZusKontrolleWoh.Name = "MnuAbr4ZusKontrolleWoh"
        Me.MnuAbr4ZusKontrolleWoh.Size = New System.Drawing.Size(357, 26)
        Me.MnuAbr4ZusKontrolleWoh.Text = "Kontrolle der Aufteilungen für alle Mieter"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(354, 6)
        '
        'MnuAbr4ZusListeAbrErgebnisse
        '
        Me.MnuAbr4ZusListeAbrErgebnisse.Name = "MnuAbr4ZusListeAbrErgebnisse"
        Me.MnuAbr4ZusListeAbrErgebnisse.Size = New System.Drawing.Size(357, 26)
        Me.MnuAbr4ZusListeAbrErgebnisse.Text = "Liste der Abrechnungsergebnisse"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(354, 6)
        '
        'MnuAbr4ZusPersTage
        '
        Me.MnuAbr4ZusPersTage.Name = "MnuAbr4ZusPersTage"
        Me.MnuAbr4ZusPersTage.Size = New System.Drawing.Size(357, 26)
        Me.MnuAbr4ZusPersTage.Text = "Liste der Personentage"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(354, 6)
        '
        'MnuAbr4ZusZaehl15
        '
        Me.MnuAbr4ZusZaehl15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr4ZusZ1, Me.ToolStripSeparator22, Me.MnuAbr4ZusZ2, Me.ToolStripSeparator21, Me.MnuAbr4ZusZ3, Me.ToolStripSeparator20, Me.MnuAbr4ZusZ4, Me.ToolStripSeparator19, Me.MnuAbr4ZusZ5, Me.ToolStripSeparator18, Me.MnuAbr4ZusZ123, Me.ToolStripSeparator17, Me.MnuAbr4ZusZ234, Me.ToolStripSeparator16, Me.MnuAbr4ZusZ345})
        Me.MnuAbr4ZusZaehl15.Name = "MnuAbr4ZusZaehl15"
        Me.MnuAbr4ZusZaehl15.Size = New System.Drawing.Size(357, 26)
        Me.MnuAbr4ZusZaehl15.Text = "Liste der Zählerstände"
        '
        'MnuAbr4ZusZ1
        '
        Me.MnuAbr4ZusZ1.Name = "MnuAbr4ZusZ1"
        Me.MnuAbr4ZusZ1.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ1.Text = "Zähler 1"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ2
        '
        Me.MnuAbr4ZusZ2.Name = "MnuAbr4ZusZ2"
        Me.MnuAbr4ZusZ2.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ2.Text = "Zähler 2"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ3
        '
        Me.MnuAbr4ZusZ3.Name = "MnuAbr4ZusZ3"
        Me.MnuAbr4ZusZ3.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ3.Text = "Zähler 3"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ4
        '
        Me.MnuAbr4ZusZ4.Name = "MnuAbr4ZusZ4"
        Me.MnuAbr4ZusZ4.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ4.Text = "Zähler 4"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ5
        '
        Me.MnuAbr4ZusZ5.Name = "MnuAbr4ZusZ5"
        Me.MnuAbr4ZusZ5.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ5.Text = "Zähler 5"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ123
        '
        Me.MnuAbr4ZusZ123.Name = "MnuAbr4ZusZ123"
        Me.MnuAbr4ZusZ123.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ123.Text = "Zähler 1+2+3"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ234
        '
        Me.MnuAbr4ZusZ234.Name = "MnuAbr4ZusZ234"
        Me.MnuAbr4ZusZ234.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ234.Text = "Zähler 2+3+4"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ345
        '
        Me.MnuAbr4ZusZ345.Name = "MnuAbr4ZusZ345"
        Me.MnuAbr4ZusZ345.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ345.Text = "Zähler 3+4+5"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(354, 6)
        '
        'MnuAbr4ZusNeueVoraus
        '
        Me.MnuAbr4ZusNeueVoraus.Name = "MnuAbr4ZusNeueVoraus"
        Me.MnuAbr4ZusNeueVoraus.Size = New System.Drawing.Size(357, 26)
        Me.MnuAbr4ZusNeueVoraus.Text = "Liste der neuen Vorauszahlungen"
        '
        'MnuAbr4DruStart
        '
        Me.MnuAbr4DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator4, Me.Druckerschrift, Me.ToolStripSeparator10, Me.MnuAbr4DruStartAbr, Me.ToolStripSeparator9, Me.MnuAbr4DruStartZus})
        Me.MnuAbr4DruStart.Name = "MnuAbr4DruStart"
        Me.MnuAbr4DruStart.Size = New System.Drawing.Size(73, 21)
        Me.MnuAbr4DruStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(219, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(219, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(216, 6)
        '
        'MnuAbr4DruStartAbr
        '
        Me.MnuAbr4DruStartAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauAbr, Me.ToolStripSeparator11, Me.DruckenAbr1, Me.ToolStripSeparator12, Me.DruckenAbrA})
        Me.MnuAbr4DruStartAbr.Name = "MnuAbr4DruStartAbr"
        Me.MnuAbr4DruStartAbr.Size = New System.Drawing.Size(219, 26)
        Me.MnuAbr4DruStartAbr.Text = "Abrechnungen"
        '
        'DruckvorschauAbr
        '
        Me.DruckvorschauAbr.Name = "DruckvorschauAbr"
        Me.DruckvorschauAbr.Size = New System.Drawing.Size(389, 26)
        Me.DruckvorschauAbr.Text = "Druckvorschau für die angezeigte Abrechnung"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(386, 6)
        '
        'DruckenAbr1
        '
        Me.DruckenAbr1.Name = "DruckenAbr1"
        Me.DruckenAbr1.Size = New System.Drawing.Size(389, 26)
        Me.DruckenAbr1.Text = "angezeigte Abrechnung drucken "
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(386, 6)
        '
        'DruckenAbrA
        '
        Me.DruckenAbrA.Name = "DruckenAbrA"
        Me.DruckenAbrA.Size = New System.Drawing.Size(389, 26)
        Me.DruckenAbrA.Text = "alle Abrechnungen drucken"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(216, 6)
        '
        'MnuAbr4DruStartZus
        '
        Me.MnuAbr4DruStartZus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauZus, Me.ToolStripSeparator8, Me.DruckenZus})
        Me.MnuAbr4DruStartZus.Name = "MnuAbr4DruStartZus"
        Me.MnuAbr4DruStartZus.Size = New System.Drawing.Size(219, 26)
        Me.MnuAbr4DruStartZus.Text = "Zusatzauswertungen"
        '
        'DruckvorschauZus
        '
        Me.DruckvorschauZus.Name = "DruckvorschauZus"
        Me.DruckvorschauZus.Size = New System.Drawing.Size(180, 26)
        Me.DruckvorschauZus.Text = "Druckvorschau"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'DruckenZus
        '
        Me.DruckenZus.Name = "DruckenZus"
        Me.DruckenZus.Size = New System.Drawing.Size(180, 26)
        Me.DruckenZus.Text = "drucken"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2})
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 21)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(63, 6)
        '
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(217, 21)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Mieter anzeigen"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator1, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator5, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 21)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MnuAbr4Ende
        '
        Me.MnuAbr4Ende.Name = "MnuAbr4Ende"
        Me.MnuAbr4Ende.Size = New System.Drawing.Size(54, 21)
        Me.MnuAbr4Ende.Text = "Ende"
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
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(8, 64)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(473, 76)
        Me.ListViewEhtNr.TabIndex = 0
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewNKAbr
        '
        Me.ListViewNKAbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewNKAbr.FullRowSelect = True
        Me.ListViewNKAbr.GridLines = True
        Me.ListViewNKAbr.HideSelection = False
        Me.ListViewNKAbr.Location = New System.Drawing.Point(9, 35)
        Me.ListViewNKAbr.MultiSelect = False
        Me.ListViewNKAbr.Name = "ListViewNKAbr"
        Me.ListViewNKAbr.Size = New System.Drawing.Size(449, 26)
        Me.ListViewNKAbr.TabIndex = 114
        Me.ListViewNKAbr.UseCompatibleStateImageBehavior = False
        Me.ListViewNKAbr.View = System.Windows.Forms.View.Details
        '
        'ListViewIhreEinz
        '
        Me.ListViewIhreEinz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewIhreEinz.FullRowSelect = True
        Me.ListViewIhreEinz.GridLines = True
        Me.ListViewIhreEinz.HideSelection = False
        Me.ListViewIhreEinz.Location = New System.Drawing.Point(9, 90)
        Me.ListViewIhreEinz.MultiSelect = False
        Me.ListViewIhreEinz.Name = "ListViewIhreEinz"
        Me.ListViewIhreEinz.Size = New System.Drawing.Size(449, 23)
        Me.ListViewIhreEinz.TabIndex = 116
        Me.ListViewIhreEinz.UseCompatibleStateImageBehavior = False
        Me.ListViewIhreEinz.View = System.Windows.Forms.View.Details
        '
        'ListViewLohnanteileAnstellungen
        '
        Me.ListViewLohnanteileAnstellungen.BackColor = System.Drawing.Color.White
        Me.ListViewLohnanteileAnstellungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewLohnanteileAnstellungen.ForeColor = System.Drawing.Color.Black
        Me.ListViewLohnanteileAnstellungen.FullRowSelect = True
        Me.ListViewLohnanteileAnstellungen.GridLines = True
        Me.ListViewLohnanteileAnstellungen.HideSelection = False
        Me.ListViewLohnanteileAnstellungen.Location = New System.Drawing.Point(9, 152)
        Me.ListViewLohnanteileAnstellungen.MultiSelect = False
        Me.ListViewLohnanteileAnstellungen.Name = "ListViewLohnanteileAnstellungen"
        Me.ListViewLohnanteileAnstellungen.Size = New System.Drawing.Size(449, 20)
        Me.ListViewLohnanteileAnstellungen.TabIndex = 120
        Me.ListViewLohnanteileAnstellungen.UseCompatibleStateImageBehavior = False
        Me.ListViewLohnanteileAnstellungen.View = System.Windows.Forms.View.Details
        '
        'ListViewLohnanteileDienstleistungen
        '
        Me.ListViewLohnanteileDienstleistungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewLohnanteileDienstleistungen.FullRowSelect = True
        Me.ListViewLohnanteileDienstleistungen.GridLines = True
        Me.ListViewLohnanteileDienstleistungen.HideSelection = False
        Me.ListViewLohnanteileDienstleistungen.Location = New System.Drawing.Point(9, 205)
        Me.ListViewLohnanteileDienstleistungen.MultiSelect = False
        Me.ListViewLohnanteileDienstleistungen.Name = "ListViewLohnanteileDienstleistungen"
        Me.ListViewLohnanteileDienstleistungen.Size = New System.Drawing.Size(449, 26)
        Me.ListViewLohnanteileDienstleistungen.TabIndex = 122
        Me.ListViewLohnanteileDienstleistungen.UseCompatibleStateImageBehavior = False
        Me.ListViewLohnanteileDienstleistungen.View = System.Windows.Forms.View.Details
        '
        'ListViewLohnanteileHandwerker
        '
        Me.ListViewLohnanteileHandwerker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewLohnanteileHandwerker.FullRowSelect = True
        Me.ListViewLohnanteileHandwerker.GridLines = True
        Me.ListViewLohnanteileHandwerker.HideSelection = False
        Me.ListViewLohnanteileHandwerker.Location = New System.Drawing.Point(9, 267)
        Me.ListViewLohnanteileHandwerker.MultiSelect = False
        Me.ListViewLohnanteileHandwerker.Name = "ListViewLohnanteileHandwerker"
        Me.ListViewLohnanteileHandwerker.Size = New System.Drawing.Size(449, 34)
        Me.ListViewLohnanteileHandwerker.TabIndex = 123
        Me.ListViewLohnanteileHandwerker.UseCompatibleStateImageBehavior = False
        Me.ListViewLohnanteileHandwerker.View = System.Windows.Forms.View.Details
        '
        'LblListViewLohnanteileAnstellungen
        '
        Me.LblListViewLohnanteileAnstellungen.BackColor = System.Drawing.Color.White
        Me.LblListViewLohnanteileAnstellungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewLohnanteileAnstellungen.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewLohnanteileAnstellungen.Location = New System.Drawing.Point(9, 116)
        Me.LblListViewLohnanteileAnstellungen.Name = "LblListViewLohnanteileAnstellungen"
        Me.LblListViewLohnanteileAnstellungen.Size = New System.Drawing.Size(449, 23)
        Me.LblListViewLohnanteileAnstellungen.TabIndex = 124
        Me.LblListViewLohnanteileAnstellungen.Text = "LblListViewLohnanteileAnstellungen"
        Me.LblListViewLohnanteileAnstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewLohnanteileDienstleistungen
        '
        Me.LblListViewLohnanteileDienstleistungen.BackColor = System.Drawing.Color.White
        Me.LblListViewLohnanteileDienstleistungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewLohnanteileDienstleistungen.Location = New System.Drawing.Point(9, 175)
        Me.LblListViewLohnanteileDienstleistungen.Name = "LblListViewLohnanteileDienstleistungen"
        Me.LblListViewLohnanteileDienstleistungen.Size = New System.Drawing.Size(449, 27)
        Me.LblListViewLohnanteileDienstleistungen.TabIndex = 125
        Me.LblListViewLohnanteileDienstleistungen.Text = "LblListViewLohnanteileDienstleistungen"
        Me.LblListViewLohnanteileDienstleistungen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewLohnanteileHandwerker
        '
        Me.LblListViewLohnanteileHandwerker.BackColor = System.Drawing.Color.White
        Me.LblListViewLohnanteileHandwerker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewLohnanteileHandwerker.Location = New System.Drawing.Point(9, 246)
        Me.LblListViewLohnanteileHandwerker.Name = "LblListViewLohnanteileHandwerker"
        Me.LblListViewLohnanteileHandwerker.Size = New System.Drawing.Size(449, 18)
        Me.LblListViewLohnanteileHandwerker.TabIndex = 126
        Me.LblListViewLohnanteileHandwerker.Text = "LblListViewLohnanteileHandwerker"
        Me.LblListViewLohnanteileHandwerker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonListViewZusEnde
        '
        Me.ButtonListViewZusEnde.BackColor = System.Drawing.Color.White
        Me.ButtonListViewZusEnde.ForeColor = System.Drawing.Color.Black
        Me.ButtonListViewZusEnde.Location = New System.Drawing.Point(746, 102)
        Me.ButtonListViewZusEnde.Name = "ButtonListViewZusEnde"
        Me.ButtonListViewZusEnde.Size = New System.Drawing.Size(120, 23)
        Me.ButtonListViewZusEnde.TabIndex = 127
        Me.ButtonListViewZusEnde.Text = "schließen"
        Me.ButtonListViewZusEnde.UseVisualStyleBackColor = False
        '
        'LblListViewZus
        '
        Me.LblListViewZus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblListViewZus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewZus.Location = New System.Drawing.Point(746, 81)
        Me.LblListViewZus.Name = "LblListViewZus"
        Me.LblListViewZus.Size = New System.Drawing.Size(140, 18)
        Me.LblListViewZus.TabIndex = 133
        Me.LblListViewZus.Text = "LblListViewZus"
        Me.LblListViewZus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewZus
        '
        Me.ListViewZus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewZus.FullRowSelect = True
        Me.ListViewZus.GridLines = True
        Me.ListViewZus.HideSelection = False
        Me.ListViewZus.Location = New System.Drawing.Point(746, 131)
        Me.ListViewZus.Name = "ListViewZus"
        Me.ListViewZus.Size = New System.Drawing.Size(121, 25)
        Me.ListViewZus.TabIndex = 135
        Me.ListViewZus.UseCompatibleStateImageBehavior = False
        Me.ListViewZus.View = System.Windows.Forms.View.Details
        '
        'LblAbr4TxtZ1Hilfe
        '
        Me.LblAbr4TxtZ1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblAbr4TxtZ1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4TxtZ1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr4TxtZ1Hilfe.Location = New System.Drawing.Point(461, 469)
        Me.LblAbr4TxtZ1Hilfe.Name = "LblAbr4TxtZ1Hilfe"
        Me.LblAbr4TxtZ1Hilfe.Size = New System.Drawing.Size(20, 21)
        Me.LblAbr4TxtZ1Hilfe.TabIndex = 136
        Me.LblAbr4TxtZ1Hilfe.Text = "?"
        Me.LblAbr4TxtZ1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelAbr4Anzeige
        '
        Me.PanelAbr4Anzeige.AutoScroll = True
        Me.PanelAbr4Anzeige.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelAbr4Anzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewNKAbr)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewIhreEinz)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewNKAbr)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewIhreEinz)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewLohnanteileAnstellungen)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewLohnanteileAnstellungen)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewLohnanteileDienstleistungen)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewLohnanteileDienstleistungen)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewLohnanteileHandwerker)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewLohnanteileHandwerker)
        Me.PanelAbr4Anzeige.Location = New System.Drawing.Point(12, 157)
        Me.PanelAbr4Anzeige.Name = "PanelAbr4Anzeige"
        Me.PanelAbr4Anzeige.Size = New System.Drawing.Size(480, 306)
        Me.PanelAbr4Anzeige.TabIndex = 137
        '
        'LblListViewNKAbr
        '
        Me.LblListViewNKAbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewNKAbr.Location = New System.Drawing.Point(9, 5)
        Me.LblListViewNKAbr.Name = "LblListViewNKAbr"
        Me.LblListViewNKAbr.Size = New System.Drawing.Size(449, 16)
        Me.LblListViewNKAbr.TabIndex = 128
        Me.LblListViewNKAbr.Text = "LblListViewNKAbr"
        Me.LblListViewNKAbr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewIhreEinz
        '
        Me.LblListViewIhreEinz.BackColor = System.Drawing.Color.White
        Me.LblListViewIhreEinz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewIhreEinz.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewIhreEinz.Location = New System.Drawing.Point(9, 69)
        Me.LblListViewIhreEinz.Name = "LblListViewIhreEinz"
        Me.LblListViewIhreEinz.Size = New System.Drawing.Size(442, 18)
        Me.LblListViewIhreEinz.TabIndex = 127
        Me.LblListViewIhreEinz.Text = "Ihre Einzahlungen"
        Me.LblListViewIhreEinz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupAbr4RechNrJN
        '
        Me.GroupAbr4RechNrJN.BackColor = System.Drawing.Color.White
        Me.GroupAbr4RechNrJN.Controls.Add(Me.TxtAbr4RechNr)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.LblAbr4RechNr)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.LblAbr4RechNrJNHilfe)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.RadioAbr4RechNrN)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.RadioAbr4RechNrJ)
        Me.GroupAbr4RechNrJN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupAbr4RechNrJN.Location = New System.Drawing.Point(531, 432)
        Me.GroupAbr4RechNrJN.Name = "GroupAbr4RechNrJN"
        Me.GroupAbr4RechNrJN.Size = New System.Drawing.Size(175, 100)
        Me.GroupAbr4RechNrJN.TabIndex = 32
        Me.GroupAbr4RechNrJN.TabStop = False
        Me.GroupAbr4RechNrJN.Text = "Rechnungs-Nr."
        '
        'TxtAbr4RechNr
        '
        Me.TxtAbr4RechNr.AcceptsReturn = True
        Me.TxtAbr4RechNr.BackColor = System.Drawing.Color.White
        Me.TxtAbr4RechNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4RechNr.Location = New System.Drawing.Point(14, 63)
        Me.TxtAbr4RechNr.Name = "TxtAbr4RechNr"
        Me.TxtAbr4RechNr.Size = New System.Drawing.Size(141, 25)
        Me.TxtAbr4RechNr.TabIndex = 2
        '
        'LblAbr4RechNr
        '
        Me.LblAbr4RechNr.Location = New System.Drawing.Point(12, 39)
        Me.LblAbr4RechNr.Name = "LblAbr4RechNr"
        Me.LblAbr4RechNr.Size = New System.Drawing.Size(163, 20)
        Me.LblAbr4RechNr.TabIndex = 3
        Me.LblAbr4RechNr.Text = "lfd. Rechnungs-Nr. ab"
        Me.LblAbr4RechNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr4RechNrJNHilfe
        '
        Me.LblAbr4RechNrJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4RechNrJNHilfe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr4RechNrJNHilfe.Location = New System.Drawing.Point(137, 16)
        Me.LblAbr4RechNrJNHilfe.Name = "LblAbr4RechNrJNHilfe"
        Me.LblAbr4RechNrJNHilfe.Size = New System.Drawing.Size(32, 18)
        Me.LblAbr4RechNrJNHilfe.TabIndex = 2
        Me.LblAbr4RechNrJNHilfe.Text = "?"
        Me.LblAbr4RechNrJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4RechNrN
        '
        Me.RadioAbr4RechNrN.Checked = True
        Me.RadioAbr4RechNrN.Location = New System.Drawing.Point(66, 18)
        Me.RadioAbr4RechNrN.Name = "RadioAbr4RechNrN"
        Me.RadioAbr4RechNrN.Size = New System.Drawing.Size(65, 21)
        Me.RadioAbr4RechNrN.TabIndex = 1
        Me.RadioAbr4RechNrN.TabStop = True
        Me.RadioAbr4RechNrN.Text = "Nein"
        Me.RadioAbr4RechNrN.UseVisualStyleBackColor = True
        '
        'RadioAbr4RechNrJ
        '
        Me.RadioAbr4RechNrJ.Location = New System.Drawing.Point(6, 18)
        Me.RadioAbr4RechNrJ.Name = "RadioAbr4RechNrJ"
        Me.RadioAbr4RechNrJ.Size = New System.Drawing.Size(54, 21)
        Me.RadioAbr4RechNrJ.TabIndex = 0
        Me.RadioAbr4RechNrJ.Text = "Ja"
        Me.RadioAbr4RechNrJ.UseVisualStyleBackColor = True
        '
        'LblAbr4Oben1
        '
        Me.LblAbr4Oben1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr4Oben1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4Oben1.Location = New System.Drawing.Point(22, 38)
        Me.LblAbr4Oben1.Name = "LblAbr4Oben1"
        Me.LblAbr4Oben1.Size = New System.Drawing.Size(448, 23)
        Me.LblAbr4Oben1.TabIndex = 138
        Me.LblAbr4Oben1.Text = "LblAbr4Oben1"
        Me.LblAbr4Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PAbr4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(918, 591)
        Me.Controls.Add(Me.LblAbr4Oben1)
        Me.Controls.Add(Me.GroupAbr4RechNrJN)
        Me.Controls.Add(Me.PanelAbr4Anzeige)
        Me.Controls.Add(Me.LblAbr4TxtZ1Hilfe)
        Me.Controls.Add(Me.ListViewZus)
        Me.Controls.Add(Me.LblListViewZus)
        Me.Controls.Add(Me.ButtonListViewZusEnde)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.GroupAbr4LohnanteileJN)
        Me.Controls.Add(Me.GroupAbr4IhreZaehlerJN)
        Me.Controls.Add(Me.ButtonAbr4Zurueck)
        Me.Controls.Add(Me.GroupAbr4IhrAnsprechDruJN)
        Me.Controls.Add(Me.GroupAbr4NeueVorausJN)
        Me.Controls.Add(Me.GroupAbr4IhreEinzJN)
        Me.Controls.Add(Me.TxtAbr4Z4)
        Me.Controls.Add(Me.TxtAbr4Z3)
        Me.Controls.Add(Me.TxtAbr4Z2)
        Me.Controls.Add(Me.TxtAbr4Z1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(169, 138)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.MinimizeBox = False
        Me.Name = "H5PAbr4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAbr4   Abrechnung"
        Me.GroupAbr4LohnanteileJN.ResumeLayout(False)
        Me.GroupAbr4IhreZaehlerJN.ResumeLayout(False)
        Me.GroupAbr4IhrAnsprechDruJN.ResumeLayout(False)
        Me.GroupAbr4IhrAnsprechDruJN.PerformLayout()
        Me.GroupAbr4NeueVorausJN.ResumeLayout(False)
        Me.GroupAbr4IhreEinzJN.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.PanelAbr4Anzeige.ResumeLayout(False)
        Me.GroupAbr4RechNrJN.ResumeLayout(False)
        Me.GroupAbr4RechNrJN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
