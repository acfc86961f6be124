Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PEht1))
        '
        'LblEht1Tab4ObjSuZus3
        '
        Me.LblEht1Tab4ObjSuZus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4ObjSuZus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4ObjSuZus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab4ObjSuZus3.Location = New System.Drawing.Point(323, 178)
        Me.LblEht1Tab4ObjSuZus3.Name = "LblEht1Tab4ObjSuZus3"
        Me.LblEht1Tab4ObjSuZus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4ObjSuZus3.Size = New System.Drawing.Size(141, 19)
        Me.LblEht1Tab4ObjSuZus3.TabIndex = 305
        Me.LblEht1Tab4ObjSuZus3.Text = "ObjSuZus3"
        Me.LblEht1Tab4ObjSuZus3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4ObjSuZus2
        '
        Me.LblEht1Tab4ObjSuZus2.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab4ObjSuZus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4ObjSuZus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4ObjSuZus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab4ObjSuZus2.Location = New System.Drawing.Point(326, 143)
        Me.LblEht1Tab4ObjSuZus2.Name = "LblEht1Tab4ObjSuZus2"
        Me.LblEht1Tab4ObjSuZus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4ObjSuZus2.Size = New System.Drawing.Size(137, 17)
        Me.LblEht1Tab4ObjSuZus2.TabIndex = 304
        Me.LblEht1Tab4ObjSuZus2.Text = "ObjSuZus2"
        Me.LblEht1Tab4ObjSuZus2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4ObjSuZus1
        '
        Me.LblEht1Tab4ObjSuZus1.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab4ObjSuZus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4ObjSuZus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4ObjSuZus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab4ObjSuZus1.Location = New System.Drawing.Point(326, 115)
        Me.LblEht1Tab4ObjSuZus1.Name = "LblEht1Tab4ObjSuZus1"
        Me.LblEht1Tab4ObjSuZus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4ObjSuZus1.Size = New System.Drawing.Size(135, 19)
        Me.LblEht1Tab4ObjSuZus1.TabIndex = 303
        Me.LblEht1Tab4ObjSuZus1.Text = "ObjSuZus1"
        Me.LblEht1Tab4ObjSuZus1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus7
        '
        Me.LblEht1Tab4Zus7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus7.Location = New System.Drawing.Point(40, 308)
        Me.LblEht1Tab4Zus7.Name = "LblEht1Tab4Zus7"
        Me.LblEht1Tab4Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus7.Size = New System.Drawing.Size(111, 19)
        Me.LblEht1Tab4Zus7.TabIndex = 295
        Me.LblEht1Tab4Zus7.Text = "Zusatz 7"
        Me.LblEht1Tab4Zus7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus6
        '
        Me.LblEht1Tab4Zus6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus6.Location = New System.Drawing.Point(35, 276)
        Me.LblEht1Tab4Zus6.Name = "LblEht1Tab4Zus6"
        Me.LblEht1Tab4Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus6.Size = New System.Drawing.Size(121, 21)
        Me.LblEht1Tab4Zus6.TabIndex = 294
        Me.LblEht1Tab4Zus6.Text = "Zusatz 6"
        Me.LblEht1Tab4Zus6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus5
        '
        Me.LblEht1Tab4Zus5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus5.Location = New System.Drawing.Point(32, 248)
        Me.LblEht1Tab4Zus5.Name = "LblEht1Tab4Zus5"
        Me.LblEht1Tab4Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus5.Size = New System.Drawing.Size(121, 23)
        Me.LblEht1Tab4Zus5.TabIndex = 293
        Me.LblEht1Tab4Zus5.Text = "Zusatz 5"
        Me.LblEht1Tab4Zus5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus4
        '
        Me.LblEht1Tab4Zus4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus4.Location = New System.Drawing.Point(32, 214)
        Me.LblEht1Tab4Zus4.Name = "LblEht1Tab4Zus4"
        Me.LblEht1Tab4Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus4.Size = New System.Drawing.Size(123, 19)
        Me.LblEht1Tab4Zus4.TabIndex = 292
        Me.LblEht1Tab4Zus4.Text = "Zusatz 4"
        Me.LblEht1Tab4Zus4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus3
        '
        Me.LblEht1Tab4Zus3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus3.Location = New System.Drawing.Point(32, 178)
        Me.LblEht1Tab4Zus3.Name = "LblEht1Tab4Zus3"
        Me.LblEht1Tab4Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus3.Size = New System.Drawing.Size(123, 21)
        Me.LblEht1Tab4Zus3.TabIndex = 291
        Me.LblEht1Tab4Zus3.Text = "Zusatz 3"
        Me.LblEht1Tab4Zus3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus2
        '
        Me.LblEht1Tab4Zus2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus2.Location = New System.Drawing.Point(40, 142)
        Me.LblEht1Tab4Zus2.Name = "LblEht1Tab4Zus2"
        Me.LblEht1Tab4Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus2.Size = New System.Drawing.Size(117, 21)
        Me.LblEht1Tab4Zus2.TabIndex = 290
        Me.LblEht1Tab4Zus2.Text = "Zusatz 2"
        Me.LblEht1Tab4Zus2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus1
        '
        Me.LblEht1Tab4Zus1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus1.Location = New System.Drawing.Point(40, 116)
        Me.LblEht1Tab4Zus1.Name = "LblEht1Tab4Zus1"
        Me.LblEht1Tab4Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus1.Size = New System.Drawing.Size(115, 19)
        Me.LblEht1Tab4Zus1.TabIndex = 289
        Me.LblEht1Tab4Zus1.Text = "Zusatz 1"
        Me.LblEht1Tab4Zus1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Ueb2ObjSu
        '
        Me.LblEht1Tab4Ueb2ObjSu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Ueb2ObjSu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2ObjSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Ueb2ObjSu.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2ObjSu.Location = New System.Drawing.Point(326, 83)
        Me.LblEht1Tab4Ueb2ObjSu.Name = "LblEht1Tab4Ueb2ObjSu"
        Me.LblEht1Tab4Ueb2ObjSu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Ueb2ObjSu.Size = New System.Drawing.Size(192, 21)
        Me.LblEht1Tab4Ueb2ObjSu.TabIndex = 288
        Me.LblEht1Tab4Ueb2ObjSu.Text = "LblEht1Tab4Ueb2ObjSu"
        Me.LblEht1Tab4Ueb2ObjSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab4Ueb2Eht
        '
        Me.LblEht1Tab4Ueb2Eht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Ueb2Eht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2Eht.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Ueb2Eht.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2Eht.Location = New System.Drawing.Point(168, 82)
        Me.LblEht1Tab4Ueb2Eht.Name = "LblEht1Tab4Ueb2Eht"
        Me.LblEht1Tab4Ueb2Eht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Ueb2Eht.Size = New System.Drawing.Size(117, 21)
        Me.LblEht1Tab4Ueb2Eht.TabIndex = 287
        Me.LblEht1Tab4Ueb2Eht.Text = "LblEht1Tab4Ueb2Eht"
        Me.LblEht1Tab4Ueb2Eht.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab4Ueb1
        '
        Me.LblEht1Tab4Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb1.Location = New System.Drawing.Point(26, 33)
        Me.LblEht1Tab4Ueb1.Name = "LblEht1Tab4Ueb1"
        Me.LblEht1Tab4Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Ueb1.Size = New System.Drawing.Size(641, 17)
        Me.LblEht1Tab4Ueb1.TabIndex = 286
        Me.LblEht1Tab4Ueb1.Text = "LblEht1Tab4Ueb1"
        Me.LblEht1Tab4Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'LblEht1SpEnde
        '
        Me.LblEht1SpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1SpEnde.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1SpEnde.Location = New System.Drawing.Point(492, 623)
        Me.LblEht1SpEnde.Name = "LblEht1SpEnde"
        Me.LblEht1SpEnde.Size = New System.Drawing.Size(155, 29)
        Me.LblEht1SpEnde.TabIndex = 288
        Me.LblEht1SpEnde.Text = "speichern Ende"
        Me.LblEht1SpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonEht1Abbruch
        '
        Me.ButtonEht1Abbruch.BackColor = System.Drawing.Color.White
        Me.ButtonEht1Abbruch.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEht1Abbruch.Location = New System.Drawing.Point(244, 622)
        Me.ButtonEht1Abbruch.Name = "ButtonEht1Abbruch"
        Me.ButtonEht1Abbruch.Size = New System.Drawing.Size(114, 23)
        Me.ButtonEht1Abbruch.TabIndex = 289
        Me.ButtonEht1Abbruch.Text = "&Abbruch"
        Me.ButtonEht1Abbruch.UseVisualStyleBackColor = False
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(470, 59)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.ShowItemToolTips = True
        Me.ListViewEhtNr.Size = New System.Drawing.Size(315, 25)
        Me.ListViewEhtNr.TabIndex = 1
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(16, 57)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(373, 26)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'LblListViewObjNrHilfe
        '
        Me.LblListViewObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewObjNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewObjNrHilfe.Location = New System.Drawing.Point(395, 57)
        Me.LblListViewObjNrHilfe.Name = "LblListViewObjNrHilfe"
        Me.LblListViewObjNrHilfe.Size = New System.Drawing.Size(39, 25)
        Me.LblListViewObjNrHilfe.TabIndex = 290
        Me.LblListViewObjNrHilfe.Text = "?"
        Me.LblListViewObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewEhtNrHilfe
        '
        Me.LblListViewEhtNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewEhtNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewEhtNrHilfe.Location = New System.Drawing.Point(791, 58)
        Me.LblListViewEhtNrHilfe.Name = "LblListViewEhtNrHilfe"
        Me.LblListViewEhtNrHilfe.Size = New System.Drawing.Size(39, 25)
        Me.LblListViewEhtNrHilfe.TabIndex = 291
        Me.LblListViewEhtNrHilfe.Text = "?"
        Me.LblListViewEhtNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MnuEht1Erf
        '
        Me.MnuEht1Erf.Name = "MnuEht1Erf"
        Me.MnuEht1Erf.Size = New System.Drawing.Size(122, 24)
        Me.MnuEht1Erf.Text = "Mieter erfassen"
        '
        'MnuEht1Loe
        '
        Me.MnuEht1Loe.Name = "MnuEht1Loe"
        Me.MnuEht1Loe.Size = New System.Drawing.Size(122, 24)
        Me.MnuEht1Loe.Text = "Mieter  löschen"
        '
        'MnuEht1DruStart
        '
        Me.MnuEht1DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator5, Me.DruckerSchrift, Me.ToolStripSeparator6, Me.Druckvorschau, Me.ToolStripSeparator40, Me.Drucken})
        Me.MnuEht1DruStart.Name = "MnuEht1DruStart"
        Me.MnuEht1DruStart.Size = New System.Drawing.Size(120, 24)
        Me.MnuEht1DruStart.Text = "Mieter drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(183, 6)
        '
        'DruckerSchrift
        '
        Me.DruckerSchrift.Name = "DruckerSchrift"
        Me.DruckerSchrift.Size = New System.Drawing.Size(186, 26)
        Me.DruckerSchrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(183, 6)
        '
        'Drucken
        '
        Me.Drucken.Name = "Drucken"
        Me.Drucken.ShowShortcutKeys = False
        Me.Drucken.Size = New System.Drawing.Size(186, 26)
        Me.Drucken.Text = "drucken"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 24)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuEht1Ende
        '
        Me.MnuEht1Ende.Name = "MnuEht1Ende"
        Me.MnuEht1Ende.Size = New System.Drawing.Size(54, 24)
        Me.MnuEht1Ende.Text = "Ende"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEht1Erf, Me.MnuEht1Loe, Me.MnuEht1DruStart, Me.MnuAnzEhtSuAbr, Me.MnuAnzStObj, Me.MnuEht1Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(949, 28)
        Me.MenuStrip2.TabIndex = 286
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(285, 24)
        Me.MnuAnzEhtSuAbr.Text = "Summen der Verteilerschlüssel anzeigen"
        '
        'H5PEht1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(971, 652)
        Me.Controls.Add(Me.LblListViewEhtNrHilfe)
        Me.Controls.Add(Me.LblListViewObjNrHilfe)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ButtonEht1Abbruch)
        Me.Controls.Add(Me.LblEht1SpEnde)
        Me.Controls.Add(Me.ButtonEht1Sp)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(145, 143)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PEht1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PEht1  Stammdaten Mieter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        Me.PanelEht1Tab0LeerJN.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.PanelEht1Tab1GewerbeMwStJN.ResumeLayout(False)
        Me.PanelEht1Tab1LastAbrJN.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
