Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.LblEht1Tab0Name2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Name2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Name2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Name2.Location = New System.Drawing.Point(21, 155)
        Me.LblEht1Tab0Name2.Name = "LblEht1Tab0Name2"
        Me.LblEht1Tab0Name2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Name2.Size = New System.Drawing.Size(121, 19)
        Me.LblEht1Tab0Name2.TabIndex = 128
        Me.LblEht1Tab0Name2.Text = "Name 2. Zeile "
        Me.LblEht1Tab0Name2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Str
        '
        Me.LblEht1Tab0Str.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Str.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Str.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Str.Location = New System.Drawing.Point(8, 180)
        Me.LblEht1Tab0Str.Name = "LblEht1Tab0Str"
        Me.LblEht1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Str.Size = New System.Drawing.Size(135, 19)
        Me.LblEht1Tab0Str.TabIndex = 129
        Me.LblEht1Tab0Str.Text = "Straße "
        Me.LblEht1Tab0Str.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Land
        '
        Me.LblEht1Tab0Land.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Land.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Land.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Land.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Land.Location = New System.Drawing.Point(0, 206)
        Me.LblEht1Tab0Land.Name = "LblEht1Tab0Land"
        Me.LblEht1Tab0Land.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Land.Size = New System.Drawing.Size(154, 17)
        Me.LblEht1Tab0Land.TabIndex = 130
        Me.LblEht1Tab0Land.Text = "Länderkennzeichen "
        Me.LblEht1Tab0Land.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Anrede1
        '
        Me.LblEht1Tab0Anrede1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Anrede1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Anrede1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Anrede1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Anrede1.Location = New System.Drawing.Point(15, 231)
        Me.LblEht1Tab0Anrede1.Name = "LblEht1Tab0Anrede1"
        Me.LblEht1Tab0Anrede1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Anrede1.Size = New System.Drawing.Size(128, 19)
        Me.LblEht1Tab0Anrede1.TabIndex = 131
        Me.LblEht1Tab0Anrede1.Text = "Anrede im Brief "
        Me.LblEht1Tab0Anrede1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Anrede2
        '
        Me.LblEht1Tab0Anrede2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Anrede2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Anrede2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Anrede2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Anrede2.Location = New System.Drawing.Point(25, 251)
        Me.LblEht1Tab0Anrede2.Name = "LblEht1Tab0Anrede2"
        Me.LblEht1Tab0Anrede2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Anrede2.Size = New System.Drawing.Size(122, 21)
        Me.LblEht1Tab0Anrede2.TabIndex = 132
        Me.LblEht1Tab0Anrede2.Text = "Anrede 2. Zeile "
        Me.LblEht1Tab0Anrede2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Tele12
        '
        Me.LblEht1Tab0Tele12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Tele12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Tele12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Tele12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Tele12.Location = New System.Drawing.Point(5, 275)
        Me.LblEht1Tab0Tele12.Name = "LblEht1Tab0Tele12"
        Me.LblEht1Tab0Tele12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Tele12.Size = New System.Drawing.Size(143, 19)
        Me.LblEht1Tab0Tele12.TabIndex = 133
        Me.LblEht1Tab0Tele12.Text = "Telefon 1 / Telefon 2 "
        Me.LblEht1Tab0Tele12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Handy12
        '
        Me.LblEht1Tab0Handy12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Handy12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Handy12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Handy12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Handy12.Location = New System.Drawing.Point(18, 299)
        Me.LblEht1Tab0Handy12.Name = "LblEht1Tab0Handy12"
        Me.LblEht1Tab0Handy12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Handy12.Size = New System.Drawing.Size(130, 18)
        Me.LblEht1Tab0Handy12.TabIndex = 134
        Me.LblEht1Tab0Handy12.Text = "Handy 1 / Handy 2"
        Me.LblEht1Tab0Handy12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Code
        '
        Me.LblEht1Tab0Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Code.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Code.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Code.Location = New System.Drawing.Point(15, 372)
        Me.LblEht1Tab0Code.Name = "LblEht1Tab0Code"
        Me.LblEht1Tab0Code.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Code.Size = New System.Drawing.Size(131, 17)
        Me.LblEht1Tab0Code.TabIndex = 135
        Me.LblEht1Tab0Code.Text = "Alpha-Code "
        Me.LblEht1Tab0Code.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0VBeg
        '
        Me.LblEht1Tab0VBeg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0VBeg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VBeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0VBeg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0VBeg.Location = New System.Drawing.Point(28, 389)
        Me.LblEht1Tab0VBeg.Name = "LblEht1Tab0VBeg"
        Me.LblEht1Tab0VBeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0VBeg.Size = New System.Drawing.Size(119, 19)
        Me.LblEht1Tab0VBeg.TabIndex = 136
        Me.LblEht1Tab0VBeg.Text = "Beginn am "
        Me.LblEht1Tab0VBeg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0VEnd
        '
        Me.LblEht1Tab0VEnd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0VEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VEnd.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0VEnd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0VEnd.Location = New System.Drawing.Point(352, 391)
        Me.LblEht1Tab0VEnd.Name = "LblEht1Tab0VEnd"
        Me.LblEht1Tab0VEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0VEnd.Size = New System.Drawing.Size(97, 17)
        Me.LblEht1Tab0VEnd.TabIndex = 137
        Me.LblEht1Tab0VEnd.Text = " Ende bis "
        Me.LblEht1Tab0VEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Bem1
        '
        Me.LblEht1Tab0Bem1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Bem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Bem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Bem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Bem1.Location = New System.Drawing.Point(13, 416)
        Me.LblEht1Tab0Bem1.Name = "LblEht1Tab0Bem1"
        Me.LblEht1Tab0Bem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Bem1.Size = New System.Drawing.Size(137, 19)
        Me.LblEht1Tab0Bem1.TabIndex = 141
        Me.LblEht1Tab0Bem1.Text = "Bemerkung / Termin "
        Me.LblEht1Tab0Bem1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Bem2
        '
        Me.LblEht1Tab0Bem2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Bem2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Bem2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Bem2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Bem2.Location = New System.Drawing.Point(8, 441)
        Me.LblEht1Tab0Bem2.Name = "LblEht1Tab0Bem2"
        Me.LblEht1Tab0Bem2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Bem2.Size = New System.Drawing.Size(141, 21)
        Me.LblEht1Tab0Bem2.TabIndex = 142
        Me.LblEht1Tab0Bem2.Text = "Bemerkung / Termin "
        Me.LblEht1Tab0Bem2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0LeerJN
        '
        Me.LblEht1Tab0LeerJN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0LeerJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0LeerJN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0LeerJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0LeerJN.Location = New System.Drawing.Point(488, 80)
        Me.LblEht1Tab0LeerJN.Name = "LblEht1Tab0LeerJN"
        Me.LblEht1Tab0LeerJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0LeerJN.Size = New System.Drawing.Size(91, 26)
        Me.LblEht1Tab0LeerJN.TabIndex = 143
        Me.LblEht1Tab0LeerJN.Text = "Leerstand "
        Me.LblEht1Tab0LeerJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Lage
        '
        Me.LblEht1Tab0Lage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Lage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Lage.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Lage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Lage.Location = New System.Drawing.Point(28, 78)
        Me.LblEht1Tab0Lage.Name = "LblEht1Tab0Lage"
        Me.LblEht1Tab0Lage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Lage.Size = New System.Drawing.Size(121, 17)
        Me.LblEht1Tab0Lage.TabIndex = 144
        Me.LblEht1Tab0Lage.Text = "Lage im Haus "
        Me.LblEht1Tab0Lage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtArt
        '
        Me.LblEht1Tab0EhtArt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtArt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtArt.Location = New System.Drawing.Point(255, 79)
        Me.LblEht1Tab0EhtArt.Name = "LblEht1Tab0EhtArt"
        Me.LblEht1Tab0EhtArt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtArt.Size = New System.Drawing.Size(64, 18)
        Me.LblEht1Tab0EhtArt.TabIndex = 145
        Me.LblEht1Tab0EhtArt.Text = "Einheit "
        Me.LblEht1Tab0EhtArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtNr2
        '
        Me.LblEht1Tab0EhtNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtNr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr2.Location = New System.Drawing.Point(15, 54)
        Me.LblEht1Tab0EhtNr2.Name = "LblEht1Tab0EhtNr2"
        Me.LblEht1Tab0EhtNr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr2.Size = New System.Drawing.Size(135, 17)
        Me.LblEht1Tab0EhtNr2.TabIndex = 146
        Me.LblEht1Tab0EhtNr2.Text = "Mieter-Nr. 2. Teil "
        Me.LblEht1Tab0EhtNr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtNr2b
        '
        Me.LblEht1Tab0EhtNr2b.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtNr2b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr2b.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr2b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr2b.Location = New System.Drawing.Point(232, 55)
        Me.LblEht1Tab0EhtNr2b.Name = "LblEht1Tab0EhtNr2b"
        Me.LblEht1Tab0EhtNr2b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr2b.Size = New System.Drawing.Size(409, 21)
        Me.LblEht1Tab0EhtNr2b.TabIndex = 147
        Me.LblEht1Tab0EhtNr2b.Text = "(lfd. Nummer von 0 bis 99 ..."
        Me.LblEht1Tab0EhtNr2b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEht1Tab0EhtNr1
        '
        Me.LblEht1Tab0EhtNr1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtNr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr1.Location = New System.Drawing.Point(13, 34)
        Me.LblEht1Tab0EhtNr1.Name = "LblEht1Tab0EhtNr1"
        Me.LblEht1Tab0EhtNr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr1.Size = New System.Drawing.Size(135, 17)
        Me.LblEht1Tab0EhtNr1.TabIndex = 148
        Me.LblEht1Tab0EhtNr1.Text = "Mieter-Nr. 1. Teil "
        Me.LblEht1Tab0EhtNr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtNr1b
        '
        Me.LblEht1Tab0EhtNr1b.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtNr1b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr1b.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr1b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr1b.Location = New System.Drawing.Point(235, 30)
        Me.LblEht1Tab0EhtNr1b.Name = "LblEht1Tab0EhtNr1b"
        Me.LblEht1Tab0EhtNr1b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr1b.Size = New System.Drawing.Size(406, 21)
        Me.LblEht1Tab0EhtNr1b.TabIndex = 149
        Me.LblEht1Tab0EhtNr1b.Text = "(lfd. Nummer von ... "
        Me.LblEht1Tab0EhtNr1b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEht1Tab0Ueb1
        '
        Me.LblEht1Tab0Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab0Ueb1.Location = New System.Drawing.Point(20, 9)
        Me.LblEht1Tab0Ueb1.Name = "LblEht1Tab0Ueb1"
        Me.LblEht1Tab0Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Ueb1.Size = New System.Drawing.Size(721, 21)
        Me.LblEht1Tab0Ueb1.TabIndex = 245
        Me.LblEht1Tab0Ueb1.Text = "LblEht1Tab0Ueb1"
        Me.LblEht1Tab0Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEht1Tab0Name1
        '
        Me.TxtEht1Tab0Name1.AcceptsReturn = True
        Me.TxtEht1Tab0Name1.BackColor = System.Drawing.Color.White
        Me.TxtEht1Tab0Name1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Name1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Name1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Name1.Location = New System.Drawing.Point(146, 131)
        Me.TxtEht1Tab0Name1.MaxLength = 35
        Me.TxtEht1Tab0Name1.Name = "TxtEht1Tab0Name1"
        Me.TxtEht1Tab0Name1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Name1.Size = New System.Drawing.Size(318, 27)
        Me.TxtEht1Tab0Name1.TabIndex = 12
        '
        'TxtEht1Tab0Name2
        '
        Me.TxtEht1Tab0Name2.AcceptsReturn = True
        Me.TxtEht1Tab0Name2.BackColor = System.Drawing.Color.White
        Me.TxtEht1Tab0Name2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Name2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Name2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Name2.Location = New System.Drawing.Point(148, 153)
        Me.TxtEht1Tab0Name2.MaxLength = 35
        Me.TxtEht1Tab0Name2.Name = "TxtEht1Tab0Name2"
        Me.TxtEht1Tab0Name2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Name2.Size = New System.Drawing.Size(319, 27)
        Me.TxtEht1Tab0Name2.TabIndex = 13
        '
        'TxtEht1Tab0Str
        '
        Me.TxtEht1Tab0Str.AcceptsReturn = True
        Me.TxtEht1Tab0Str.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Str.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Str.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Str.Location = New System.Drawing.Point(150, 176)
        Me.TxtEht1Tab0Str.MaxLength = 35
        Me.TxtEht1Tab0Str.Name = "TxtEht1Tab0Str"
        Me.TxtEht1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Str.Size = New System.Drawing.Size(317, 27)
        Me.TxtEht1Tab0Str.TabIndex = 14
        '
        'TxtEht1Tab0Land
        '
        Me.TxtEht1Tab0Land.AcceptsReturn = True
        Me.TxtEht1Tab0Land.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Land.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Land.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Land.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Land.Location = New System.Drawing.Point(160, 200)
        Me.TxtEht1Tab0Land.MaxLength = 3
        Me.TxtEht1Tab0Land.Name = "TxtEht1Tab0Land"
        Me.TxtEht1Tab0Land.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Land.Size = New System.Drawing.Size(59, 27)
        Me.TxtEht1Tab0Land.TabIndex = 15
        '
        'TxtEht1Tab0PLZ
        '
        Me.TxtEht1Tab0PLZ.AcceptsReturn = True
        Me.TxtEht1Tab0PLZ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0PLZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0PLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0PLZ.Location = New System.Drawing.Point(274, 202)
        Me.TxtEht1Tab0PLZ.MaxLength = 0
        Me.TxtEht1Tab0PLZ.Name = "TxtEht1Tab0PLZ"
        Me.TxtEht1Tab0PLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0PLZ.Size = New System.Drawing.Size(77, 27)
        Me.TxtEht1Tab0PLZ.TabIndex = 16
        '
        'TxtEht1Tab0Ort
        '
        Me.TxtEht1Tab0Ort.AcceptsReturn = True
        Me.TxtEht1Tab0Ort.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Ort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Ort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Ort.Location = New System.Drawing.Point(413, 200)
        Me.TxtEht1Tab0Ort.MaxLength = 30
        Me.TxtEht1Tab0Ort.Name = "TxtEht1Tab0Ort"
        Me.TxtEht1Tab0Ort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Ort.Size = New System.Drawing.Size(261, 27)
        Me.TxtEht1Tab0Ort.TabIndex = 17
        '
        'TxtEht1Tab0Anrede1
        '
        Me.TxtEht1Tab0Anrede1.AcceptsReturn = True
        Me.TxtEht1Tab0Anrede1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Anrede1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Anrede1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Anrede1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Anrede1.Location = New System.Drawing.Point(150, 225)
        Me.TxtEht1Tab0Anrede1.MaxLength = 50
        Me.TxtEht1Tab0Anrede1.Name = "TxtEht1Tab0Anrede1"
        Me.TxtEht1Tab0Anrede1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Anrede1.Size = New System.Drawing.Size(402, 27)
        Me.TxtEht1Tab0Anrede1.TabIndex = 18
        '
        'TxtEht1Tab0Anrede2
        '
        Me.TxtEht1Tab0Anrede2.AcceptsReturn = True
        Me.TxtEht1Tab0Anrede2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Anrede2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Anrede2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Anrede2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Anrede2.Location = New System.Drawing.Point(153, 251)
        Me.TxtEht1Tab0Anrede2.MaxLength = 50
        Me.TxtEht1Tab0Anrede2.Name = "TxtEht1Tab0Anrede2"
        Me.TxtEht1Tab0Anrede2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Anrede2.Size = New System.Drawing.Size(407, 27)
        Me.TxtEht1Tab0Anrede2.TabIndex = 19
        '
        'TxtEht1Tab0Tele1
        '
        Me.TxtEht1Tab0Tele1.AcceptsReturn = True
        Me.TxtEht1Tab0Tele1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Tele1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Tele1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Tele1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Tele1.Location = New System.Drawing.Point(154, 270)
        Me.TxtEht1Tab0Tele1.MaxLength = 25
        Me.TxtEht1Tab0Tele1.Name = "TxtEht1Tab0Tele1"
        Me.TxtEht1Tab0Tele1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Tele1.Size = New System.Drawing.Size(191, 27)
        Me.TxtEht1Tab0Tele1.TabIndex = 20
        '
        'TxtEht1Tab0Tele2
        '
        Me.TxtEht1Tab0Tele2.AcceptsReturn = True
        Me.TxtEht1Tab0Tele2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Tele2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Tele2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Tele2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Tele2.Location = New System.Drawing.Point(349, 273)
        Me.TxtEht1Tab0Tele2.MaxLength = 25
        Me.TxtEht1Tab0Tele2.Name = "TxtEht1Tab0Tele2"
        Me.TxtEht1Tab0Tele2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Tele2.Size = New System.Drawing.Size(209, 27)
        Me.TxtEht1Tab0Tele2.TabIndex = 21
        '
        'TxtEht1Tab0Handy1
        '
        Me.TxtEht1Tab0Handy1.AcceptsReturn = True
        Me.TxtEht1Tab0Handy1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Handy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Handy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Handy1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Handy1.Location = New System.Drawing.Point(153, 292)
        Me.TxtEht1Tab0Handy1.MaxLength = 25
        Me.TxtEht1Tab0Handy1.Name = "TxtEht1Tab0Handy1"
        Me.TxtEht1Tab0Handy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Handy1.Size = New System.Drawing.Size(189, 27)
        Me.TxtEht1Tab0Handy1.TabIndex = 22
        '
        'TxtEht1Tab0EMail1
        '
        Me.TxtEht1Tab0EMail1.AcceptsReturn = True
        Me.TxtEht1Tab0EMail1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0EMail1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EMail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0EMail1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0EMail1.Location = New System.Drawing.Point(149, 317)
        Me.TxtEht1Tab0EMail1.MaxLength = 50
        Me.TxtEht1Tab0EMail1.Name = "TxtEht1Tab0EMail1"
        Me.TxtEht1Tab0EMail1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0EMail1.Size = New System.Drawing.Size(409, 27)
        Me.TxtEht1Tab0EMail1.TabIndex = 24
        '
        'TxtEht1Tab0Code
        '
        Me.TxtEht1Tab0Code.AcceptsReturn = True
        Me.TxtEht1Tab0Code.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Code.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Code.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Code.Location = New System.Drawing.Point(149, 368)
        Me.TxtEht1Tab0Code.MaxLength = 10
        Me.TxtEht1Tab0Code.Name = "TxtEht1Tab0Code"
        Me.TxtEht1Tab0Code.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Code.Size = New System.Drawing.Size(119, 27)
        Me.TxtEht1Tab0Code.TabIndex = 26
        '
        'TxtEht1Tab0Bem1
        '
        Me.TxtEht1Tab0Bem1.AcceptsReturn = True
        Me.TxtEht1Tab0Bem1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Bem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Bem1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Bem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Bem1.Location = New System.Drawing.Point(153, 414)
        Me.TxtEht1Tab0Bem1.MaxLength = 51
        Me.TxtEht1Tab0Bem1.Name = "TxtEht1Tab0Bem1"
        Me.TxtEht1Tab0Bem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Bem1.Size = New System.Drawing.Size(401, 27)
        Me.TxtEht1Tab0Bem1.TabIndex = 33
        '
        'TxtEht1Tab0Bem2
        '
        Me.TxtEht1Tab0Bem2.AcceptsReturn = True
        Me.TxtEht1Tab0Bem2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Bem2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Bem2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Bem2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Bem2.Location = New System.Drawing.Point(156, 441)
        Me.TxtEht1Tab0Bem2.MaxLength = 51
        Me.TxtEht1Tab0Bem2.Name = "TxtEht1Tab0Bem2"
        Me.TxtEht1Tab0Bem2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Bem2.Size = New System.Drawing.Size(403, 27)
        Me.TxtEht1Tab0Bem2.TabIndex = 35
        '
        'TxtEht1Tab0Lage
        '
        Me.TxtEht1Tab0Lage.AcceptsReturn = True
        Me.TxtEht1Tab0Lage.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Lage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Lage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Lage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Lage.Location = New System.Drawing.Point(152, 78)
        Me.TxtEht1Tab0Lage.MaxLength = 15
        Me.TxtEht1Tab0Lage.Name = "TxtEht1Tab0Lage"
        Me.TxtEht1Tab0Lage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Lage.Size = New System.Drawing.Size(93, 27)
        Me.TxtEht1Tab0Lage.TabIndex = 8
        '
        'CboEht1Tab0EhtArt
        '
        Me.CboEht1Tab0EhtArt.BackColor = System.Drawing.SystemColors.Window
        Me.CboEht1Tab0EhtArt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboEht1Tab0EhtArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEht1Tab0EhtArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboEht1Tab0EhtArt.Location = New System.Drawing.Point(325, 79)
        Me.CboEht1Tab0EhtArt.Name = "CboEht1Tab0EhtArt"
        Me.CboEht1Tab0EhtArt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboEht1Tab0EhtArt.Size = New System.Drawing.Size(133, 27)
        Me.CboEht1Tab0EhtArt.TabIndex = 9
        '
        'TxtEht1Tab0EhtNr2
        '
        Me.TxtEht1Tab0EhtNr2.AcceptsReturn = True
        Me.TxtEht1Tab0EhtNr2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0EhtNr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EhtNr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0EhtNr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0EhtNr2.Location = New System.Drawing.Point(152, 55)
        Me.TxtEht1Tab0EhtNr2.MaxLength = 0
        Me.TxtEht1Tab0EhtNr2.Name = "TxtEht1Tab0EhtNr2"
        Me.TxtEht1Tab0EhtNr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0EhtNr2.Size = New System.Drawing.Size(51, 27)
        Me.TxtEht1Tab0EhtNr2.TabIndex = 6
        Me.TxtEht1Tab0EhtNr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEht1Tab0EhtNr1
        '
        Me.TxtEht1Tab0EhtNr1.AcceptsReturn = True
        Me.TxtEht1Tab0EhtNr1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0EhtNr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EhtNr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0EhtNr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0EhtNr1.Location = New System.Drawing.Point(150, 30)
        Me.TxtEht1Tab0EhtNr1.MaxLength = 0
        Me.TxtEht1Tab0EhtNr1.Name = "TxtEht1Tab0EhtNr1"
        Me.TxtEht1Tab0EhtNr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0EhtNr1.Size = New System.Drawing.Size(53, 27)
        Me.TxtEht1Tab0EhtNr1.TabIndex = 5
        Me.TxtEht1Tab0EhtNr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1VNK)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1VNK)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1SummeBetr)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1Summe)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LNK)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LNK)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LGSMiete)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LGSMiete)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LKMiete)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LKMiete)
        Me.TabPage1.Controls.Add(Me.PanelEht1Tab1GewerbeMwStJN)
        Me.TabPage1.Controls.Add(Me.PanelEht1Tab1LastAbrJN)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkInh)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkInh)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkBIC)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkBIC)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkIBAN)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkIBAN)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkBez)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkBez)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastAbrJNHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastAbrJN)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1GewerbeMwStJNHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1Ueb1)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1GewerbeMwStJN)
        Me.TabPage1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(857, 485)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Abrechnung / Miete"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TxtEht1Tab1VNK
        '
        Me.TxtEht1Tab1VNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1VNK.Location = New System.Drawing.Point(232, 322)
        Me.TxtEht1Tab1VNK.Name = "TxtEht1Tab1VNK"
        Me.TxtEht1Tab1VNK.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1VNK.TabIndex = 39
        Me.TxtEht1Tab1VNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab1VNK
        '
        Me.LblEht1Tab1VNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1VNK.Location = New System.Drawing.Point(14, 323)
        Me.LblEht1Tab1VNK.Name = "LblEht1Tab1VNK"
        Me.LblEht1Tab1VNK.Size = New System.Drawing.Size(199, 22)
        Me.LblEht1Tab1VNK.TabIndex = 365
        Me.LblEht1Tab1VNK.Text = "Vortrag Nebenk./Heizg. EUR "
        Me.LblEht1Tab1VNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1SummeBetr
        '
        Me.LblEht1Tab1SummeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1SummeBetr.Location = New System.Drawing.Point(215, 283)
        Me.LblEht1Tab1SummeBetr.Name = "LblEht1Tab1SummeBetr"
        Me.LblEht1Tab1SummeBetr.Size = New System.Drawing.Size(100, 23)
        Me.LblEht1Tab1SummeBetr.TabIndex = 364
        Me.LblEht1Tab1SummeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1Summe
        '
        Me.LblEht1Tab1Summe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1Summe.Location = New System.Drawing.Point(36, 283)
        Me.LblEht1Tab1Summe.Name = "LblEht1Tab1Summe"
        Me.LblEht1Tab1Summe.Size = New System.Drawing.Size(165, 23)
        Me.LblEht1Tab1Summe.TabIndex = 363
        Me.LblEht1Tab1Summe.Text = "Summe EUR "
        Me.LblEht1Tab1Summe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LNK
        '
        Me.TxtEht1Tab1LNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LNK.Location = New System.Drawing.Point(215, 253)
        Me.TxtEht1Tab1LNK.Name = "TxtEht1Tab1LNK"
        Me.TxtEht1Tab1LNK.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1LNK.TabIndex = 38
        Me.TxtEht1Tab1LNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab1LNK
        '
        Me.LblEht1Tab1LNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LNK.Location = New System.Drawing.Point(40, 253)
        Me.LblEht1Tab1LNK.Name = "LblEht1Tab1LNK"
        Me.LblEht1Tab1LNK.Size = New System.Drawing.Size(160, 27)
        Me.LblEht1Tab1LNK.TabIndex = 361
        Me.LblEht1Tab1LNK.Text = "lfd. Nebenk./Heizg. EUR "
        Me.LblEht1Tab1LNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LGSMiete
        '
        Me.TxtEht1Tab1LGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LGSMiete.Location = New System.Drawing.Point(211, 222)
        Me.TxtEht1Tab1LGSMiete.Name = "TxtEht1Tab1LGSMiete"
        Me.TxtEht1Tab1LGSMiete.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1LGSMiete.TabIndex = 37
        Me.TxtEht1Tab1LGSMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab1LGSMiete
        '
        Me.LblEht1Tab1LGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LGSMiete.Location = New System.Drawing.Point(31, 222)
        Me.LblEht1Tab1LGSMiete.Name = "LblEht1Tab1LGSMiete"
        Me.LblEht1Tab1LGSMiete.Size = New System.Drawing.Size(169, 27)
        Me.LblEht1Tab1LGSMiete.TabIndex = 359
        Me.LblEht1Tab1LGSMiete.Text = "lfd. Miete Garage / Stellpl. EUR "
        Me.LblEht1Tab1LGSMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LKMiete
        '
        Me.TxtEht1Tab1LKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LKMiete.Location = New System.Drawing.Point(215, 191)
        Me.TxtEht1Tab1LKMiete.Name = "TxtEht1Tab1LKMiete"
        Me.TxtEht1Tab1LKMiete.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1LKMiete.TabIndex = 36
        Me.TxtEht1Tab1LKMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab1LKMiete
        '
        Me.LblEht1Tab1LKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LKMiete.Location = New System.Drawing.Point(31, 191)
        Me.LblEht1Tab1LKMiete.Name = "LblEht1Tab1LKMiete"
        Me.LblEht1Tab1LKMiete.Size = New System.Drawing.Size(169, 27)
        Me.LblEht1Tab1LKMiete.TabIndex = 357
        Me.LblEht1Tab1LKMiete.Text = "lfd. Kaltmiete EUR "
        Me.LblEht1Tab1LKMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelEht1Tab1GewerbeMwStJN
        '
        Me.PanelEht1Tab1GewerbeMwStJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab1GewerbeMwStJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab1GewerbeMwStJN.Controls.Add(Me.RadioEht1Tab1GewerbeMwStJ)
        Me.PanelEht1Tab1GewerbeMwStJN.Controls.Add(Me.RadioEht1Tab1GewerbeMwStN)
        Me.PanelEht1Tab1GewerbeMwStJN.Location = New System.Drawing.Point(207, 365)
        Me.PanelEht1Tab1GewerbeMwStJN.Name = "PanelEht1Tab1GewerbeMwStJN"
        Me.PanelEht1Tab1GewerbeMwStJN.Size = New System.Drawing.Size(131, 33)
        Me.PanelEht1Tab1GewerbeMwStJN.TabIndex = 40
        '
        'RadioEht1Tab1GewerbeMwStJ
        '
        Me.RadioEht1Tab1GewerbeMwStJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioEht1Tab1GewerbeMwStJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEht1Tab1GewerbeMwStJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEht1Tab1GewerbeMwStJ.Location = New System.Drawing.Point(3, 6)
        Me.RadioEht1Tab1GewerbeMwStJ.Name = "RadioEht1Tab1GewerbeMwStJ"
        Me.RadioEht1Tab1GewerbeMwStJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEht1Tab1GewerbeMwStJ.Size = New System.Drawing.Size(48, 21)
        Me.RadioEht1Tab1GewerbeMwStJ.TabIndex = 0
        Me.RadioEht1Tab1GewerbeMwStJ.TabStop = True
        Me.RadioEht1Tab1GewerbeMwStJ.Text = "Ja"
        Me.RadioEht1Tab1GewerbeMwStJ.UseVisualStyleBackColor = False
        '
        'RadioEht1Tab1GewerbeMwStN
        '
        Me.RadioEht1Tab1GewerbeMwStN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioEht1Tab1GewerbeMwStN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEht1Tab1GewerbeMwStN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEht1Tab1GewerbeMwStN.Location = New System.Drawing.Point(63, 3)
        Me.RadioEht1Tab1GewerbeMwStN.Name = "RadioEht1Tab1GewerbeMwStN"
        Me.RadioEht1Tab1GewerbeMwStN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEht1Tab1GewerbeMwStN.Size = New System.Drawing.Size(63, 24)
        Me.RadioEht1Tab1GewerbeMwStN.TabIndex = 1
        Me.RadioEht1Tab1GewerbeMwStN.TabStop = True
        Me.RadioEht1Tab1GewerbeMwStN.Text = "Nein"
        Me.RadioEht1Tab1GewerbeMwStN.UseVisualStyleBackColor = False
        '
        'PanelEht1Tab1LastAbrJN
        '
        Me.PanelEht1Tab1LastAbrJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab1LastAbrJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab1LastAbrJN.Controls.Add(Me.RadioEht1Tab1LastAbrN)
        Me.PanelEht1Tab1LastAbrJN.Controls.Add(Me.RadioEht1Tab1LastAbrJ)
        Me.PanelEht1Tab1LastAbrJN.Location = New System.Drawing.Point(211, 20)
        Me.PanelEht1Tab1LastAbrJN.Name = "PanelEht1Tab1LastAbrJN"
        Me.PanelEht1Tab1LastAbrJN.Size = New System.Drawing.Size(158, 24)
        Me.PanelEht1Tab1LastAbrJN.TabIndex = 30
        '
        'RadioEht1Tab1LastAbrN
        '
        Me.RadioEht1Tab1LastAbrN.Checked = True
        Me.RadioEht1Tab1LastAbrN.Location = New System.Drawing.Point(79, 3)
        Me.RadioEht1Tab1LastAbrN.Name = "RadioEht1Tab1LastAbrN"
        Me.RadioEht1Tab1LastAbrN.Size = New System.Drawing.Size(65, 20)
        Me.RadioEht1Tab1LastAbrN.TabIndex = 1
        Me.RadioEht1Tab1LastAbrN.TabStop = True
        Me.RadioEht1Tab1LastAbrN.Text = "Nein"
        Me.RadioEht1Tab1LastAbrN.UseVisualStyleBackColor = True
        '
        'RadioEht1Tab1LastAbrJ
        '
        Me.RadioEht1Tab1LastAbrJ.Location = New System.Drawing.Point(20, 3)
        Me.RadioEht1Tab1LastAbrJ.Name = "RadioEht1Tab1LastAbrJ"
        Me.RadioEht1Tab1LastAbrJ.Size = New System.Drawing.Size(53, 18)
        Me.RadioEht1Tab1LastAbrJ.TabIndex = 0
        Me.RadioEht1Tab1LastAbrJ.TabStop = True
        Me.RadioEht1Tab1LastAbrJ.Text = "Ja"
        Me.RadioEht1Tab1LastAbrJ.UseVisualStyleBackColor = True
        '
        'TxtEht1Tab1LastBkInh
        '
        Me.TxtEht1Tab1LastBkInh.BackColor = System.Drawing.Color.White
        Me.TxtEht1Tab1LastBkInh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkInh.Location = New System.Drawing.Point(211, 148)
        Me.TxtEht1Tab1LastBkInh.MaxLength = 27
        Me.TxtEht1Tab1LastBkInh.Name = "TxtEht1Tab1LastBkInh"
        Me.TxtEht1Tab1LastBkInh.Size = New System.Drawing.Size(333, 27)
        Me.TxtEht1Tab1LastBkInh.TabIndex = 35
        '
        'LblEht1Tab1LastBkInh
        '
        Me.LblEht1Tab1LastBkInh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkInh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkInh.Location = New System.Drawing.Point(31, 146)
        Me.LblEht1Tab1LastBkInh.Name = "LblEht1Tab1LastBkInh"
        Me.LblEht1Tab1LastBkInh.Size = New System.Drawing.Size(169, 26)
        Me.LblEht1Tab1LastBkInh.TabIndex = 356
        Me.LblEht1Tab1LastBkInh.Text = "Mieterbank Kontoinhaber"
        Me.LblEht1Tab1LastBkInh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LastBkBIC
        '
        Me.TxtEht1Tab1LastBkBIC.BackColor = System.Drawing.Color.White
        Me.TxtEht1Tab1LastBkBIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkBIC.Location = New System.Drawing.Point(207, 115)
        Me.TxtEht1Tab1LastBkBIC.MaxLength = 15
        Me.TxtEht1Tab1LastBkBIC.Name = "TxtEht1Tab1LastBkBIC"
        Me.TxtEht1Tab1LastBkBIC.Size = New System.Drawing.Size(85, 27)
        Me.TxtEht1Tab1LastBkBIC.TabIndex = 33
        '
        'LblEht1Tab1LastBkBIC
        '
        Me.LblEht1Tab1LastBkBIC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkBIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkBIC.Location = New System.Drawing.Point(14, 115)
        Me.LblEht1Tab1LastBkBIC.Name = "LblEht1Tab1LastBkBIC"
        Me.LblEht1Tab1LastBkBIC.Size = New System.Drawing.Size(186, 22)
        Me.LblEht1Tab1LastBkBIC.TabIndex = 355
        Me.LblEht1Tab1LastBkBIC.Text = "Mieterbankkonto BIC"
        Me.LblEht1Tab1LastBkBIC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LastBkIBAN
        '
        Me.TxtEht1Tab1LastBkIBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkIBAN.Location = New System.Drawing.Point(207, 82)
        Me.TxtEht1Tab1LastBkIBAN.MaxLength = 25
        Me.TxtEht1Tab1LastBkIBAN.Name = "TxtEht1Tab1LastBkIBAN"
        Me.TxtEht1Tab1LastBkIBAN.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1LastBkIBAN.TabIndex = 32
        '
        'LblEht1Tab1LastBkIBAN
        '
        Me.LblEht1Tab1LastBkIBAN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkIBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkIBAN.Location = New System.Drawing.Point(14, 82)
        Me.LblEht1Tab1LastBkIBAN.Name = "LblEht1Tab1LastBkIBAN"
        Me.LblEht1Tab1LastBkIBAN.Size = New System.Drawing.Size(186, 22)
        Me.LblEht1Tab1LastBkIBAN.TabIndex = 351
        Me.LblEht1Tab1LastBkIBAN.Text = "Mieterbankkonto IBAN"
        Me.LblEht1Tab1LastBkIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LastBkBez
        '
        Me.TxtEht1Tab1LastBkBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkBez.Location = New System.Drawing.Point(211, 49)
        Me.TxtEht1Tab1LastBkBez.MaxLength = 30
        Me.TxtEht1Tab1LastBkBez.Name = "TxtEht1Tab1LastBkBez"
        Me.TxtEht1Tab1LastBkBez.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1LastBkBez.TabIndex = 31
        '
        'LblEht1Tab1LastBkBez
        '
        Me.LblEht1Tab1LastBkBez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkBez.Location = New System.Drawing.Point(3, 51)
        Me.LblEht1Tab1LastBkBez.Name = "LblEht1Tab1LastBkBez"
        Me.LblEht1Tab1LastBkBez.Size = New System.Drawing.Size(197, 25)
        Me.LblEht1Tab1LastBkBez.TabIndex = 349
        Me.LblEht1Tab1LastBkBez.Text = "Mieterbank Name"
        Me.LblEht1Tab1LastBkBez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1LastAbrJNHilfe
        '
        Me.LblEht1Tab1LastAbrJNHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab1LastAbrJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastAbrJNHilfe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1LastAbrJNHilfe.Location = New System.Drawing.Point(370, 22)
        Me.LblEht1Tab1LastAbrJNHilfe.Name = "LblEht1Tab1LastAbrJNHilfe"
        Me.LblEht1Tab1LastAbrJNHilfe.Size = New System.Drawing.Size(36, 18)
        Me.LblEht1Tab1LastAbrJNHilfe.TabIndex = 347
        Me.LblEht1Tab1LastAbrJNHilfe.Text = "?"
        Me.LblEht1Tab1LastAbrJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1LastAbrJN
        '
        Me.LblEht1Tab1LastAbrJN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastAbrJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastAbrJN.Location = New System.Drawing.Point(14, 21)
        Me.LblEht1Tab1LastAbrJN.Name = "LblEht1Tab1LastAbrJN"
        Me.LblEht1Tab1LastAbrJN.Size = New System.Drawing.Size(186, 20)
        Me.LblEht1Tab1LastAbrJN.TabIndex = 345
        Me.LblEht1Tab1LastAbrJN.Text = "Lastschrifteinzug"
        Me.LblEht1Tab1LastAbrJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1GewerbeMwStJNHilfe
        '
        Me.LblEht1Tab1GewerbeMwStJNHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1GewerbeMwStJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1GewerbeMwStJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1GewerbeMwStJNHilfe.Location = New System.Drawing.Point(344, 376)
        Me.LblEht1Tab1GewerbeMwStJNHilfe.Name = "LblEht1Tab1GewerbeMwStJNHilfe"
        Me.LblEht1Tab1GewerbeMwStJNHilfe.Size = New System.Drawing.Size(27, 19)
        Me.LblEht1Tab1GewerbeMwStJNHilfe.TabIndex = 329
        Me.LblEht1Tab1GewerbeMwStJNHilfe.Text = "?"
        Me.LblEht1Tab1GewerbeMwStJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1Ueb1
        '
        Me.LblEht1Tab1Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab1Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab1Ueb1.Location = New System.Drawing.Point(14, 0)
        Me.LblEht1Tab1Ueb1.Name = "LblEht1Tab1Ueb1"
        Me.LblEht1Tab1Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab1Ueb1.Size = New System.Drawing.Size(715, 17)
        Me.LblEht1Tab1Ueb1.TabIndex = 244
        Me.LblEht1Tab1Ueb1.Text = "LblEht1Tab1Ueb1"
        Me.LblEht1Tab1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1GewerbeMwStJN
        '
        Me.LblEht1Tab1GewerbeMwStJN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1GewerbeMwStJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1GewerbeMwStJN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab1GewerbeMwStJN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab1GewerbeMwStJN.Location = New System.Drawing.Point(14, 372)
        Me.LblEht1Tab1GewerbeMwStJN.Name = "LblEht1Tab1GewerbeMwStJN"
        Me.LblEht1Tab1GewerbeMwStJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab1GewerbeMwStJN.Size = New System.Drawing.Size(186, 26)
        Me.LblEht1Tab1GewerbeMwStJN.TabIndex = 173
        Me.LblEht1Tab1GewerbeMwStJN.Text = "Gewerbemieter mit MwSt. ? "
        Me.LblEht1Tab1GewerbeMwStJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebVerteiler)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebZ15BezHilfe)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebZ15VerbrauchHilfe)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebEhtLinksHilfe)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebObjSuLinksHilfe)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z5End)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z4End)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z3End)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z2End)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z1End)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z5Anf)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z4Anf)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z3Anf)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z2Anf)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z1Anf)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z5Nr)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z4Nr)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z3Nr)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z2Nr)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Z1Nr)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Proz2)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2Proz1)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2StpAnz)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2GarAnz)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2NFl)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2QM)
        Me.TabPage2.Controls.Add(Me.TxtEht1Tab2EhtAnz)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2ObjSuProz2)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2ObjSuProz1)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2ObjSuStpAnz)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2ObjSuGarAnz)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2ObjSuNFl)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2ObjSuQM)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2ObjSuEhtAnz)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebObjSumme)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebEhtAnteil)
        Me.TabPage2.Controls.Add(Me.LblEHt1Tab2Ueb1)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z5Verbrauch)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z4Verbrauch)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z3Verbrauch)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z2Verbrauch)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z1Verbrauch)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebZ15Verbrauch)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z5Bez)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z4Bez)
    End Sub

End Class
