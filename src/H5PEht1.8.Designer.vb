Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers1bAnz)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers1aAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Ueb1)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers3cAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers3bAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers3aAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers2cAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers2bAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers2aAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers1cAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers1bAnz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Pers1aAnz)
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.Location = New System.Drawing.Point(4, 31)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(857, 485)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Personenschlüssel"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LblEht1Tab3UebPers3SchlHilfe
        '
        Me.LblEht1Tab3UebPers3SchlHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab3UebPers3SchlHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers3SchlHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab3UebPers3SchlHilfe.Location = New System.Drawing.Point(193, 299)
        Me.LblEht1Tab3UebPers3SchlHilfe.Name = "LblEht1Tab3UebPers3SchlHilfe"
        Me.LblEht1Tab3UebPers3SchlHilfe.Size = New System.Drawing.Size(15, 16)
        Me.LblEht1Tab3UebPers3SchlHilfe.TabIndex = 275
        Me.LblEht1Tab3UebPers3SchlHilfe.Text = "?"
        Me.LblEht1Tab3UebPers3SchlHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers2SchlHilfe
        '
        Me.LblEht1Tab3UebPers2SchlHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab3UebPers2SchlHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers2SchlHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab3UebPers2SchlHilfe.Location = New System.Drawing.Point(194, 200)
        Me.LblEht1Tab3UebPers2SchlHilfe.Name = "LblEht1Tab3UebPers2SchlHilfe"
        Me.LblEht1Tab3UebPers2SchlHilfe.Size = New System.Drawing.Size(15, 16)
        Me.LblEht1Tab3UebPers2SchlHilfe.TabIndex = 274
        Me.LblEht1Tab3UebPers2SchlHilfe.Text = "?"
        Me.LblEht1Tab3UebPers2SchlHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3Ueb1Hilfe
        '
        Me.LblEht1Tab3Ueb1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab3Ueb1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Ueb1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab3Ueb1Hilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3Ueb1Hilfe.Location = New System.Drawing.Point(556, 28)
        Me.LblEht1Tab3Ueb1Hilfe.Name = "LblEht1Tab3Ueb1Hilfe"
        Me.LblEht1Tab3Ueb1Hilfe.Size = New System.Drawing.Size(39, 23)
        Me.LblEht1Tab3Ueb1Hilfe.TabIndex = 273
        Me.LblEht1Tab3Ueb1Hilfe.Text = "?"
        Me.LblEht1Tab3Ueb1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers1BisHilfe
        '
        Me.LblEht1Tab3UebPers1BisHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab3UebPers1BisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers1BisHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab3UebPers1BisHilfe.Location = New System.Drawing.Point(588, 83)
        Me.LblEht1Tab3UebPers1BisHilfe.Name = "LblEht1Tab3UebPers1BisHilfe"
        Me.LblEht1Tab3UebPers1BisHilfe.Size = New System.Drawing.Size(39, 17)
        Me.LblEht1Tab3UebPers1BisHilfe.TabIndex = 272
        Me.LblEht1Tab3UebPers1BisHilfe.Text = "?"
        Me.LblEht1Tab3UebPers1BisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers1SchlHilfe
        '
        Me.LblEht1Tab3UebPers1SchlHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab3UebPers1SchlHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers1SchlHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab3UebPers1SchlHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers1SchlHilfe.Location = New System.Drawing.Point(180, 82)
        Me.LblEht1Tab3UebPers1SchlHilfe.Name = "LblEht1Tab3UebPers1SchlHilfe"
        Me.LblEht1Tab3UebPers1SchlHilfe.Size = New System.Drawing.Size(31, 19)
        Me.LblEht1Tab3UebPers1SchlHilfe.TabIndex = 271
        Me.LblEht1Tab3UebPers1SchlHilfe.Text = "?"
        Me.LblEht1Tab3UebPers1SchlHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers3Bis
        '
        Me.LblEht1Tab3UebPers3Bis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers3Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers3Bis.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers3Bis.Location = New System.Drawing.Point(472, 305)
        Me.LblEht1Tab3UebPers3Bis.Name = "LblEht1Tab3UebPers3Bis"
        Me.LblEht1Tab3UebPers3Bis.Size = New System.Drawing.Size(110, 15)
        Me.LblEht1Tab3UebPers3Bis.TabIndex = 270
        Me.LblEht1Tab3UebPers3Bis.Text = "bis"
        Me.LblEht1Tab3UebPers3Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers3Von
        '
        Me.LblEht1Tab3UebPers3Von.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers3Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers3Von.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers3Von.Location = New System.Drawing.Point(288, 298)
        Me.LblEht1Tab3UebPers3Von.Name = "LblEht1Tab3UebPers3Von"
        Me.LblEht1Tab3UebPers3Von.Size = New System.Drawing.Size(152, 17)
        Me.LblEht1Tab3UebPers3Von.TabIndex = 269
        Me.LblEht1Tab3UebPers3Von.Text = "von"
        Me.LblEht1Tab3UebPers3Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers3Anz
        '
        Me.LblEht1Tab3UebPers3Anz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers3Anz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers3Anz.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers3Anz.Location = New System.Drawing.Point(214, 298)
        Me.LblEht1Tab3UebPers3Anz.Name = "LblEht1Tab3UebPers3Anz"
        Me.LblEht1Tab3UebPers3Anz.Size = New System.Drawing.Size(61, 19)
        Me.LblEht1Tab3UebPers3Anz.TabIndex = 268
        Me.LblEht1Tab3UebPers3Anz.Text = "Anzahl"
        Me.LblEht1Tab3UebPers3Anz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers3Schl
        '
        Me.LblEht1Tab3UebPers3Schl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers3Schl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers3Schl.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers3Schl.Location = New System.Drawing.Point(8, 298)
        Me.LblEht1Tab3UebPers3Schl.Name = "LblEht1Tab3UebPers3Schl"
        Me.LblEht1Tab3UebPers3Schl.Size = New System.Drawing.Size(200, 22)
        Me.LblEht1Tab3UebPers3Schl.TabIndex = 267
        Me.LblEht1Tab3UebPers3Schl.Text = "Personenschlüssel 3"
        Me.LblEht1Tab3UebPers3Schl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers2Bis
        '
        Me.LblEht1Tab3UebPers2Bis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers2Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers2Bis.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers2Bis.Location = New System.Drawing.Point(472, 191)
        Me.LblEht1Tab3UebPers2Bis.Name = "LblEht1Tab3UebPers2Bis"
        Me.LblEht1Tab3UebPers2Bis.Size = New System.Drawing.Size(148, 24)
        Me.LblEht1Tab3UebPers2Bis.TabIndex = 266
        Me.LblEht1Tab3UebPers2Bis.Text = "bis"
        Me.LblEht1Tab3UebPers2Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers2Von
        '
        Me.LblEht1Tab3UebPers2Von.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers2Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers2Von.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers2Von.Location = New System.Drawing.Point(283, 192)
        Me.LblEht1Tab3UebPers2Von.Name = "LblEht1Tab3UebPers2Von"
        Me.LblEht1Tab3UebPers2Von.Size = New System.Drawing.Size(157, 24)
        Me.LblEht1Tab3UebPers2Von.TabIndex = 265
        Me.LblEht1Tab3UebPers2Von.Text = "von"
        Me.LblEht1Tab3UebPers2Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers2Anz
        '
        Me.LblEht1Tab3UebPers2Anz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers2Anz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers2Anz.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers2Anz.Location = New System.Drawing.Point(218, 191)
        Me.LblEht1Tab3UebPers2Anz.Name = "LblEht1Tab3UebPers2Anz"
        Me.LblEht1Tab3UebPers2Anz.Size = New System.Drawing.Size(57, 24)
        Me.LblEht1Tab3UebPers2Anz.TabIndex = 264
        Me.LblEht1Tab3UebPers2Anz.Text = "Anzahl"
        Me.LblEht1Tab3UebPers2Anz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers2Schl
        '
        Me.LblEht1Tab3UebPers2Schl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers2Schl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers2Schl.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers2Schl.Location = New System.Drawing.Point(10, 192)
        Me.LblEht1Tab3UebPers2Schl.Name = "LblEht1Tab3UebPers2Schl"
        Me.LblEht1Tab3UebPers2Schl.Size = New System.Drawing.Size(202, 28)
        Me.LblEht1Tab3UebPers2Schl.TabIndex = 263
        Me.LblEht1Tab3UebPers2Schl.Text = "Personenschlüssel 2"
        Me.LblEht1Tab3UebPers2Schl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers1Bis
        '
        Me.LblEht1Tab3UebPers1Bis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers1Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers1Bis.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers1Bis.Location = New System.Drawing.Point(472, 83)
        Me.LblEht1Tab3UebPers1Bis.Name = "LblEht1Tab3UebPers1Bis"
        Me.LblEht1Tab3UebPers1Bis.Size = New System.Drawing.Size(112, 19)
        Me.LblEht1Tab3UebPers1Bis.TabIndex = 262
        Me.LblEht1Tab3UebPers1Bis.Text = "bis"
        Me.LblEht1Tab3UebPers1Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers1Von
        '
        Me.LblEht1Tab3UebPers1Von.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers1Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers1Von.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers1Von.Location = New System.Drawing.Point(288, 81)
        Me.LblEht1Tab3UebPers1Von.Name = "LblEht1Tab3UebPers1Von"
        Me.LblEht1Tab3UebPers1Von.Size = New System.Drawing.Size(152, 20)
        Me.LblEht1Tab3UebPers1Von.TabIndex = 261
        Me.LblEht1Tab3UebPers1Von.Text = "von"
        Me.LblEht1Tab3UebPers1Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers1Anz
        '
        Me.LblEht1Tab3UebPers1Anz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers1Anz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers1Anz.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers1Anz.Location = New System.Drawing.Point(218, 78)
        Me.LblEht1Tab3UebPers1Anz.Name = "LblEht1Tab3UebPers1Anz"
        Me.LblEht1Tab3UebPers1Anz.Size = New System.Drawing.Size(64, 23)
        Me.LblEht1Tab3UebPers1Anz.TabIndex = 260
        Me.LblEht1Tab3UebPers1Anz.Text = "Anzahl"
        Me.LblEht1Tab3UebPers1Anz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3UebPers1Schl
        '
        Me.LblEht1Tab3UebPers1Schl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3UebPers1Schl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3UebPers1Schl.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3UebPers1Schl.Location = New System.Drawing.Point(10, 78)
        Me.LblEht1Tab3UebPers1Schl.Name = "LblEht1Tab3UebPers1Schl"
        Me.LblEht1Tab3UebPers1Schl.Size = New System.Drawing.Size(202, 23)
        Me.LblEht1Tab3UebPers1Schl.TabIndex = 259
        Me.LblEht1Tab3UebPers1Schl.Text = "Personenschlüssel 1"
        Me.LblEht1Tab3UebPers1Schl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPEht1Tab3Pers3cEnd
        '
        Me.DTPEht1Tab3Pers3cEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers3cEnd.Location = New System.Drawing.Point(479, 386)
        Me.DTPEht1Tab3Pers3cEnd.Name = "DTPEht1Tab3Pers3cEnd"
        Me.DTPEht1Tab3Pers3cEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers3cEnd.Size = New System.Drawing.Size(155, 27)
        Me.DTPEht1Tab3Pers3cEnd.TabIndex = 142
        '
        'DTPEht1Tab3Pers3bEnd
        '
        Me.DTPEht1Tab3Pers3bEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers3bEnd.Location = New System.Drawing.Point(479, 353)
        Me.DTPEht1Tab3Pers3bEnd.Name = "DTPEht1Tab3Pers3bEnd"
        Me.DTPEht1Tab3Pers3bEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers3bEnd.Size = New System.Drawing.Size(152, 27)
        Me.DTPEht1Tab3Pers3bEnd.TabIndex = 139
        '
        'DTPEht1Tab3Pers3aEnd
        '
        Me.DTPEht1Tab3Pers3aEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers3aEnd.Location = New System.Drawing.Point(472, 323)
        Me.DTPEht1Tab3Pers3aEnd.Name = "DTPEht1Tab3Pers3aEnd"
        Me.DTPEht1Tab3Pers3aEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers3aEnd.Size = New System.Drawing.Size(155, 27)
        Me.DTPEht1Tab3Pers3aEnd.TabIndex = 136
        '
        'DTPEht1Tab3Pers3cBeg
        '
        Me.DTPEht1Tab3Pers3cBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers3cBeg.Location = New System.Drawing.Point(288, 372)
        Me.DTPEht1Tab3Pers3cBeg.Name = "DTPEht1Tab3Pers3cBeg"
        Me.DTPEht1Tab3Pers3cBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers3cBeg.Size = New System.Drawing.Size(140, 27)
        Me.DTPEht1Tab3Pers3cBeg.TabIndex = 141
        '
        'DTPEht1Tab3Pers3bBeg
        '
        Me.DTPEht1Tab3Pers3bBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers3bBeg.Location = New System.Drawing.Point(288, 344)
        Me.DTPEht1Tab3Pers3bBeg.Name = "DTPEht1Tab3Pers3bBeg"
        Me.DTPEht1Tab3Pers3bBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers3bBeg.Size = New System.Drawing.Size(140, 27)
        Me.DTPEht1Tab3Pers3bBeg.TabIndex = 138
        '
        'DTPEht1Tab3Pers3aBeg
        '
        Me.DTPEht1Tab3Pers3aBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers3aBeg.Location = New System.Drawing.Point(288, 316)
        Me.DTPEht1Tab3Pers3aBeg.Name = "DTPEht1Tab3Pers3aBeg"
        Me.DTPEht1Tab3Pers3aBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers3aBeg.Size = New System.Drawing.Size(140, 27)
        Me.DTPEht1Tab3Pers3aBeg.TabIndex = 135
        '
        'DTPEht1Tab3Pers2cEnd
        '
        Me.DTPEht1Tab3Pers2cEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers2cEnd.Location = New System.Drawing.Point(490, 266)
        Me.DTPEht1Tab3Pers2cEnd.Name = "DTPEht1Tab3Pers2cEnd"
        Me.DTPEht1Tab3Pers2cEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers2cEnd.Size = New System.Drawing.Size(148, 27)
        Me.DTPEht1Tab3Pers2cEnd.TabIndex = 133
        '
        'DTPEht1Tab3Pers2bEnd
        '
        Me.DTPEht1Tab3Pers2bEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers2bEnd.Location = New System.Drawing.Point(490, 244)
        Me.DTPEht1Tab3Pers2bEnd.Name = "DTPEht1Tab3Pers2bEnd"
        Me.DTPEht1Tab3Pers2bEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers2bEnd.Size = New System.Drawing.Size(137, 27)
        Me.DTPEht1Tab3Pers2bEnd.TabIndex = 130
        '
        'DTPEht1Tab3Pers2aEnd
        '
        Me.DTPEht1Tab3Pers2aEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers2aEnd.Location = New System.Drawing.Point(479, 218)
        Me.DTPEht1Tab3Pers2aEnd.Name = "DTPEht1Tab3Pers2aEnd"
        Me.DTPEht1Tab3Pers2aEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers2aEnd.Size = New System.Drawing.Size(148, 27)
        Me.DTPEht1Tab3Pers2aEnd.TabIndex = 127
        '
        'DTPEht1Tab3Pers2cBeg
        '
        Me.DTPEht1Tab3Pers2cBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers2cBeg.Location = New System.Drawing.Point(282, 266)
        Me.DTPEht1Tab3Pers2cBeg.Name = "DTPEht1Tab3Pers2cBeg"
        Me.DTPEht1Tab3Pers2cBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers2cBeg.Size = New System.Drawing.Size(158, 27)
        Me.DTPEht1Tab3Pers2cBeg.TabIndex = 132
        '
        'DTPEht1Tab3Pers2bBeg
        '
        Me.DTPEht1Tab3Pers2bBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers2bBeg.Location = New System.Drawing.Point(282, 242)
        Me.DTPEht1Tab3Pers2bBeg.Name = "DTPEht1Tab3Pers2bBeg"
        Me.DTPEht1Tab3Pers2bBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers2bBeg.Size = New System.Drawing.Size(158, 27)
        Me.DTPEht1Tab3Pers2bBeg.TabIndex = 129
        '
        'DTPEht1Tab3Pers2aBeg
        '
        Me.DTPEht1Tab3Pers2aBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers2aBeg.Location = New System.Drawing.Point(282, 218)
        Me.DTPEht1Tab3Pers2aBeg.Name = "DTPEht1Tab3Pers2aBeg"
        Me.DTPEht1Tab3Pers2aBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers2aBeg.Size = New System.Drawing.Size(158, 27)
        Me.DTPEht1Tab3Pers2aBeg.TabIndex = 126
        '
        'DTPEht1Tab3Pers1cEnd
        '
        Me.DTPEht1Tab3Pers1cEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers1cEnd.Location = New System.Drawing.Point(476, 162)
        Me.DTPEht1Tab3Pers1cEnd.Name = "DTPEht1Tab3Pers1cEnd"
        Me.DTPEht1Tab3Pers1cEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers1cEnd.Size = New System.Drawing.Size(152, 27)
        Me.DTPEht1Tab3Pers1cEnd.TabIndex = 124
        '
        'DTPEht1Tab3Pers1bEnd
        '
        Me.DTPEht1Tab3Pers1bEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers1bEnd.Location = New System.Drawing.Point(476, 136)
        Me.DTPEht1Tab3Pers1bEnd.Name = "DTPEht1Tab3Pers1bEnd"
        Me.DTPEht1Tab3Pers1bEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers1bEnd.Size = New System.Drawing.Size(151, 27)
        Me.DTPEht1Tab3Pers1bEnd.TabIndex = 121
        '
        'DTPEht1Tab3Pers1aEnd
        '
        Me.DTPEht1Tab3Pers1aEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers1aEnd.Location = New System.Drawing.Point(476, 108)
        Me.DTPEht1Tab3Pers1aEnd.Name = "DTPEht1Tab3Pers1aEnd"
        Me.DTPEht1Tab3Pers1aEnd.ShowCheckBox = True
        Me.DTPEht1Tab3Pers1aEnd.Size = New System.Drawing.Size(151, 27)
        Me.DTPEht1Tab3Pers1aEnd.TabIndex = 118
        '
        'DTPEht1Tab3Pers1cBeg
        '
        Me.DTPEht1Tab3Pers1cBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers1cBeg.Location = New System.Drawing.Point(290, 164)
        Me.DTPEht1Tab3Pers1cBeg.Name = "DTPEht1Tab3Pers1cBeg"
        Me.DTPEht1Tab3Pers1cBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers1cBeg.Size = New System.Drawing.Size(161, 27)
        Me.DTPEht1Tab3Pers1cBeg.TabIndex = 123
        '
        'DTPEht1Tab3Pers1bBeg
        '
        Me.DTPEht1Tab3Pers1bBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers1bBeg.Location = New System.Drawing.Point(290, 136)
        Me.DTPEht1Tab3Pers1bBeg.Name = "DTPEht1Tab3Pers1bBeg"
        Me.DTPEht1Tab3Pers1bBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers1bBeg.Size = New System.Drawing.Size(161, 27)
        Me.DTPEht1Tab3Pers1bBeg.TabIndex = 120
        '
        'DTPEht1Tab3Pers1aBeg
        '
        Me.DTPEht1Tab3Pers1aBeg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEht1Tab3Pers1aBeg.Location = New System.Drawing.Point(288, 108)
        Me.DTPEht1Tab3Pers1aBeg.Name = "DTPEht1Tab3Pers1aBeg"
        Me.DTPEht1Tab3Pers1aBeg.ShowCheckBox = True
        Me.DTPEht1Tab3Pers1aBeg.Size = New System.Drawing.Size(163, 27)
        Me.DTPEht1Tab3Pers1aBeg.TabIndex = 117
        '
        'TxtEht1Tab3Pers3cAnz
        '
        Me.TxtEht1Tab3Pers3cAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers3cAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers3cAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers3cAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers3cAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers3cAnz.Location = New System.Drawing.Point(214, 370)
        Me.TxtEht1Tab3Pers3cAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers3cAnz.Name = "TxtEht1Tab3Pers3cAnz"
        Me.TxtEht1Tab3Pers3cAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers3cAnz.Size = New System.Drawing.Size(61, 27)
        Me.TxtEht1Tab3Pers3cAnz.TabIndex = 140
        Me.TxtEht1Tab3Pers3cAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers3bAnz
        '
        Me.TxtEht1Tab3Pers3bAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers3bAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers3bAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers3bAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers3bAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers3bAnz.Location = New System.Drawing.Point(214, 343)
        Me.TxtEht1Tab3Pers3bAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers3bAnz.Name = "TxtEht1Tab3Pers3bAnz"
        Me.TxtEht1Tab3Pers3bAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers3bAnz.Size = New System.Drawing.Size(61, 27)
        Me.TxtEht1Tab3Pers3bAnz.TabIndex = 137
        Me.TxtEht1Tab3Pers3bAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers3aAnz
        '
        Me.TxtEht1Tab3Pers3aAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers3aAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers3aAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers3aAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers3aAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers3aAnz.Location = New System.Drawing.Point(214, 320)
        Me.TxtEht1Tab3Pers3aAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers3aAnz.Name = "TxtEht1Tab3Pers3aAnz"
        Me.TxtEht1Tab3Pers3aAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers3aAnz.Size = New System.Drawing.Size(61, 27)
        Me.TxtEht1Tab3Pers3aAnz.TabIndex = 134
        Me.TxtEht1Tab3Pers3aAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers2cAnz
        '
        Me.TxtEht1Tab3Pers2cAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers2cAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers2cAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers2cAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers2cAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers2cAnz.Location = New System.Drawing.Point(218, 268)
        Me.TxtEht1Tab3Pers2cAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers2cAnz.Name = "TxtEht1Tab3Pers2cAnz"
        Me.TxtEht1Tab3Pers2cAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers2cAnz.Size = New System.Drawing.Size(53, 27)
        Me.TxtEht1Tab3Pers2cAnz.TabIndex = 131
        Me.TxtEht1Tab3Pers2cAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers2bAnz
        '
        Me.TxtEht1Tab3Pers2bAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers2bAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers2bAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers2bAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers2bAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers2bAnz.Location = New System.Drawing.Point(218, 244)
        Me.TxtEht1Tab3Pers2bAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers2bAnz.Name = "TxtEht1Tab3Pers2bAnz"
        Me.TxtEht1Tab3Pers2bAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers2bAnz.Size = New System.Drawing.Size(53, 27)
        Me.TxtEht1Tab3Pers2bAnz.TabIndex = 128
        Me.TxtEht1Tab3Pers2bAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers2aAnz
        '
        Me.TxtEht1Tab3Pers2aAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers2aAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers2aAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers2aAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers2aAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers2aAnz.Location = New System.Drawing.Point(218, 218)
        Me.TxtEht1Tab3Pers2aAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers2aAnz.Name = "TxtEht1Tab3Pers2aAnz"
        Me.TxtEht1Tab3Pers2aAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers2aAnz.Size = New System.Drawing.Size(53, 27)
        Me.TxtEht1Tab3Pers2aAnz.TabIndex = 125
        Me.TxtEht1Tab3Pers2aAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers1cAnz
        '
        Me.TxtEht1Tab3Pers1cAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers1cAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers1cAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers1cAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers1cAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers1cAnz.Location = New System.Drawing.Point(218, 163)
        Me.TxtEht1Tab3Pers1cAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers1cAnz.Name = "TxtEht1Tab3Pers1cAnz"
        Me.TxtEht1Tab3Pers1cAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers1cAnz.Size = New System.Drawing.Size(45, 27)
        Me.TxtEht1Tab3Pers1cAnz.TabIndex = 122
        Me.TxtEht1Tab3Pers1cAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers1bAnz
        '
        Me.TxtEht1Tab3Pers1bAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers1bAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers1bAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers1bAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers1bAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers1bAnz.Location = New System.Drawing.Point(218, 133)
        Me.TxtEht1Tab3Pers1bAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers1bAnz.Name = "TxtEht1Tab3Pers1bAnz"
        Me.TxtEht1Tab3Pers1bAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers1bAnz.Size = New System.Drawing.Size(45, 27)
        Me.TxtEht1Tab3Pers1bAnz.TabIndex = 119
        Me.TxtEht1Tab3Pers1bAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab3Pers1aAnz
        '
        Me.TxtEht1Tab3Pers1aAnz.AcceptsReturn = True
        Me.TxtEht1Tab3Pers1aAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab3Pers1aAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab3Pers1aAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab3Pers1aAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab3Pers1aAnz.Location = New System.Drawing.Point(218, 104)
        Me.TxtEht1Tab3Pers1aAnz.MaxLength = 0
        Me.TxtEht1Tab3Pers1aAnz.Name = "TxtEht1Tab3Pers1aAnz"
        Me.TxtEht1Tab3Pers1aAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab3Pers1aAnz.Size = New System.Drawing.Size(45, 27)
        Me.TxtEht1Tab3Pers1aAnz.TabIndex = 116
        Me.TxtEht1Tab3Pers1aAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab3Ueb1
        '
        Me.LblEht1Tab3Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3Ueb1.Location = New System.Drawing.Point(10, 24)
        Me.LblEht1Tab3Ueb1.Name = "LblEht1Tab3Ueb1"
        Me.LblEht1Tab3Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Ueb1.Size = New System.Drawing.Size(591, 27)
        Me.LblEht1Tab3Ueb1.TabIndex = 258
        Me.LblEht1Tab3Ueb1.Text = "LblEht1Tab3Ueb1"
        Me.LblEht1Tab3Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab3Pers3cAnz
        '
        Me.LblEht1Tab3Pers3cAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers3cAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers3cAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers3cAnz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab3Pers3cAnz.Location = New System.Drawing.Point(14, 372)
        Me.LblEht1Tab3Pers3cAnz.Name = "LblEht1Tab3Pers3cAnz"
        Me.LblEht1Tab3Pers3cAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers3cAnz.Size = New System.Drawing.Size(194, 21)
        Me.LblEht1Tab3Pers3cAnz.TabIndex = 229
        Me.LblEht1Tab3Pers3cAnz.Text = "2. Änderung der Personenanzahl "
        Me.LblEht1Tab3Pers3cAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers3bAnz
        '
        Me.LblEht1Tab3Pers3bAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers3bAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers3bAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers3bAnz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab3Pers3bAnz.Location = New System.Drawing.Point(14, 345)
        Me.LblEht1Tab3Pers3bAnz.Name = "LblEht1Tab3Pers3bAnz"
        Me.LblEht1Tab3Pers3bAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers3bAnz.Size = New System.Drawing.Size(194, 19)
        Me.LblEht1Tab3Pers3bAnz.TabIndex = 228
        Me.LblEht1Tab3Pers3bAnz.Text = "1. Änderung der Personenanzahl "
        Me.LblEht1Tab3Pers3bAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers3aAnz
        '
        Me.LblEht1Tab3Pers3aAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers3aAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers3aAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers3aAnz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab3Pers3aAnz.Location = New System.Drawing.Point(10, 322)
        Me.LblEht1Tab3Pers3aAnz.Name = "LblEht1Tab3Pers3aAnz"
        Me.LblEht1Tab3Pers3aAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers3aAnz.Size = New System.Drawing.Size(198, 19)
        Me.LblEht1Tab3Pers3aAnz.TabIndex = 227
        Me.LblEht1Tab3Pers3aAnz.Text = "Personenanzahl "
        Me.LblEht1Tab3Pers3aAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers2cAnz
        '
        Me.LblEht1Tab3Pers2cAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers2cAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers2cAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers2cAnz.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3Pers2cAnz.Location = New System.Drawing.Point(6, 268)
        Me.LblEht1Tab3Pers2cAnz.Name = "LblEht1Tab3Pers2cAnz"
        Me.LblEht1Tab3Pers2cAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers2cAnz.Size = New System.Drawing.Size(206, 19)
        Me.LblEht1Tab3Pers2cAnz.TabIndex = 220
        Me.LblEht1Tab3Pers2cAnz.Text = "2. Änderung der Personenanzahl "
        Me.LblEht1Tab3Pers2cAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers2bAnz
        '
        Me.LblEht1Tab3Pers2bAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers2bAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers2bAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers2bAnz.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab3Pers2bAnz.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3Pers2bAnz.Location = New System.Drawing.Point(10, 244)
        Me.LblEht1Tab3Pers2bAnz.Name = "LblEht1Tab3Pers2bAnz"
        Me.LblEht1Tab3Pers2bAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers2bAnz.Size = New System.Drawing.Size(202, 19)
        Me.LblEht1Tab3Pers2bAnz.TabIndex = 219
        Me.LblEht1Tab3Pers2bAnz.Text = "1. Änderung der Personenanzahl "
        Me.LblEht1Tab3Pers2bAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers2aAnz
        '
        Me.LblEht1Tab3Pers2aAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers2aAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers2aAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers2aAnz.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab3Pers2aAnz.Location = New System.Drawing.Point(8, 220)
        Me.LblEht1Tab3Pers2aAnz.Name = "LblEht1Tab3Pers2aAnz"
        Me.LblEht1Tab3Pers2aAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers2aAnz.Size = New System.Drawing.Size(204, 19)
        Me.LblEht1Tab3Pers2aAnz.TabIndex = 218
        Me.LblEht1Tab3Pers2aAnz.Text = "Personenanzahl "
        Me.LblEht1Tab3Pers2aAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers1cAnz
        '
        Me.LblEht1Tab3Pers1cAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers1cAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers1cAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers1cAnz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab3Pers1cAnz.Location = New System.Drawing.Point(4, 162)
        Me.LblEht1Tab3Pers1cAnz.Name = "LblEht1Tab3Pers1cAnz"
        Me.LblEht1Tab3Pers1cAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers1cAnz.Size = New System.Drawing.Size(208, 23)
        Me.LblEht1Tab3Pers1cAnz.TabIndex = 211
        Me.LblEht1Tab3Pers1cAnz.Text = "2. Änderung der Personenanzahl "
        Me.LblEht1Tab3Pers1cAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers1bAnz
        '
        Me.LblEht1Tab3Pers1bAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers1bAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers1bAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers1bAnz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab3Pers1bAnz.Location = New System.Drawing.Point(2, 132)
        Me.LblEht1Tab3Pers1bAnz.Name = "LblEht1Tab3Pers1bAnz"
        Me.LblEht1Tab3Pers1bAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers1bAnz.Size = New System.Drawing.Size(210, 23)
        Me.LblEht1Tab3Pers1bAnz.TabIndex = 210
        Me.LblEht1Tab3Pers1bAnz.Text = "1. Änderung der Personenanzahl "
        Me.LblEht1Tab3Pers1bAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab3Pers1aAnz
        '
        Me.LblEht1Tab3Pers1aAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab3Pers1aAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab3Pers1aAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab3Pers1aAnz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab3Pers1aAnz.Location = New System.Drawing.Point(6, 104)
        Me.LblEht1Tab3Pers1aAnz.Name = "LblEht1Tab3Pers1aAnz"
        Me.LblEht1Tab3Pers1aAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab3Pers1aAnz.Size = New System.Drawing.Size(206, 21)
        Me.LblEht1Tab3Pers1aAnz.TabIndex = 209
        Me.LblEht1Tab3Pers1aAnz.Text = "Personenanzahl "
        Me.LblEht1Tab3Pers1aAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Ueb2ObjSuHilfe)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Ueb2EhtHilfe)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Ueb2ObjBezHilfe)
        Me.TabPage4.Controls.Add(Me.TxtEht1Tab4Zus7)
        Me.TabPage4.Controls.Add(Me.TxtEht1Tab4Zus6)
        Me.TabPage4.Controls.Add(Me.TxtEht1Tab4Zus5)
        Me.TabPage4.Controls.Add(Me.TxtEht1Tab4Zus4)
        Me.TabPage4.Controls.Add(Me.TxtEht1Tab4Zus3)
        Me.TabPage4.Controls.Add(Me.TxtEht1Tab4Zus2)
        Me.TabPage4.Controls.Add(Me.TxtEht1Tab4Zus1)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Ueb2ObjBez)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4ObjSuZus7)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4ObjSuZus4)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4ObjSuZus6)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4ObjSuZus5)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4ObjSuZus3)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4ObjSuZus2)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4ObjSuZus1)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Zus7)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Zus6)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Zus5)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Zus4)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Zus3)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Zus2)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Zus1)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Ueb2ObjSu)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Ueb2Eht)
        Me.TabPage4.Controls.Add(Me.LblEht1Tab4Ueb1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 31)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(857, 485)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Zusatzschlüssel "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'LblEht1Tab4Ueb2ObjSuHilfe
        '
        Me.LblEht1Tab4Ueb2ObjSuHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab4Ueb2ObjSuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2ObjSuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab4Ueb2ObjSuHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2ObjSuHilfe.Location = New System.Drawing.Point(524, 85)
        Me.LblEht1Tab4Ueb2ObjSuHilfe.Name = "LblEht1Tab4Ueb2ObjSuHilfe"
        Me.LblEht1Tab4Ueb2ObjSuHilfe.Size = New System.Drawing.Size(28, 19)
        Me.LblEht1Tab4Ueb2ObjSuHilfe.TabIndex = 313
        Me.LblEht1Tab4Ueb2ObjSuHilfe.Text = "?"
        Me.LblEht1Tab4Ueb2ObjSuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab4Ueb2EhtHilfe
        '
        Me.LblEht1Tab4Ueb2EhtHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab4Ueb2EhtHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2EhtHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab4Ueb2EhtHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2EhtHilfe.Location = New System.Drawing.Point(291, 84)
        Me.LblEht1Tab4Ueb2EhtHilfe.Name = "LblEht1Tab4Ueb2EhtHilfe"
        Me.LblEht1Tab4Ueb2EhtHilfe.Size = New System.Drawing.Size(18, 20)
        Me.LblEht1Tab4Ueb2EhtHilfe.TabIndex = 312
        Me.LblEht1Tab4Ueb2EhtHilfe.Text = "?"
        Me.LblEht1Tab4Ueb2EhtHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab4Ueb2ObjBezHilfe
        '
        Me.LblEht1Tab4Ueb2ObjBezHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab4Ueb2ObjBezHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2ObjBezHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab4Ueb2ObjBezHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2ObjBezHilfe.Location = New System.Drawing.Point(137, 84)
        Me.LblEht1Tab4Ueb2ObjBezHilfe.Name = "LblEht1Tab4Ueb2ObjBezHilfe"
        Me.LblEht1Tab4Ueb2ObjBezHilfe.Size = New System.Drawing.Size(25, 19)
        Me.LblEht1Tab4Ueb2ObjBezHilfe.TabIndex = 311
        Me.LblEht1Tab4Ueb2ObjBezHilfe.Text = "?"
        Me.LblEht1Tab4Ueb2ObjBezHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEht1Tab4Zus7
        '
        Me.TxtEht1Tab4Zus7.AcceptsReturn = True
        Me.TxtEht1Tab4Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab4Zus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab4Zus7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab4Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab4Zus7.Location = New System.Drawing.Point(170, 306)
        Me.TxtEht1Tab4Zus7.MaxLength = 0
        Me.TxtEht1Tab4Zus7.Name = "TxtEht1Tab4Zus7"
        Me.TxtEht1Tab4Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab4Zus7.Size = New System.Drawing.Size(107, 27)
        Me.TxtEht1Tab4Zus7.TabIndex = 302
        Me.TxtEht1Tab4Zus7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab4Zus6
        '
        Me.TxtEht1Tab4Zus6.AcceptsReturn = True
        Me.TxtEht1Tab4Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab4Zus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab4Zus6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab4Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab4Zus6.Location = New System.Drawing.Point(170, 276)
        Me.TxtEht1Tab4Zus6.MaxLength = 0
        Me.TxtEht1Tab4Zus6.Name = "TxtEht1Tab4Zus6"
        Me.TxtEht1Tab4Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab4Zus6.Size = New System.Drawing.Size(107, 27)
        Me.TxtEht1Tab4Zus6.TabIndex = 301
        Me.TxtEht1Tab4Zus6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab4Zus5
        '
        Me.TxtEht1Tab4Zus5.AcceptsReturn = True
        Me.TxtEht1Tab4Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab4Zus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab4Zus5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab4Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab4Zus5.Location = New System.Drawing.Point(170, 246)
        Me.TxtEht1Tab4Zus5.MaxLength = 0
        Me.TxtEht1Tab4Zus5.Name = "TxtEht1Tab4Zus5"
        Me.TxtEht1Tab4Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab4Zus5.Size = New System.Drawing.Size(105, 27)
        Me.TxtEht1Tab4Zus5.TabIndex = 300
        Me.TxtEht1Tab4Zus5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab4Zus4
        '
        Me.TxtEht1Tab4Zus4.AcceptsReturn = True
        Me.TxtEht1Tab4Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab4Zus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab4Zus4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab4Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab4Zus4.Location = New System.Drawing.Point(172, 212)
        Me.TxtEht1Tab4Zus4.MaxLength = 0
        Me.TxtEht1Tab4Zus4.Name = "TxtEht1Tab4Zus4"
        Me.TxtEht1Tab4Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab4Zus4.Size = New System.Drawing.Size(107, 27)
        Me.TxtEht1Tab4Zus4.TabIndex = 299
        Me.TxtEht1Tab4Zus4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab4Zus3
        '
        Me.TxtEht1Tab4Zus3.AcceptsReturn = True
        Me.TxtEht1Tab4Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab4Zus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab4Zus3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab4Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab4Zus3.Location = New System.Drawing.Point(170, 178)
        Me.TxtEht1Tab4Zus3.MaxLength = 0
        Me.TxtEht1Tab4Zus3.Name = "TxtEht1Tab4Zus3"
        Me.TxtEht1Tab4Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab4Zus3.Size = New System.Drawing.Size(113, 27)
        Me.TxtEht1Tab4Zus3.TabIndex = 298
        Me.TxtEht1Tab4Zus3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab4Zus2
        '
        Me.TxtEht1Tab4Zus2.AcceptsReturn = True
        Me.TxtEht1Tab4Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab4Zus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab4Zus2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab4Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab4Zus2.Location = New System.Drawing.Point(170, 142)
        Me.TxtEht1Tab4Zus2.MaxLength = 0
        Me.TxtEht1Tab4Zus2.Name = "TxtEht1Tab4Zus2"
        Me.TxtEht1Tab4Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab4Zus2.Size = New System.Drawing.Size(113, 27)
        Me.TxtEht1Tab4Zus2.TabIndex = 297
        Me.TxtEht1Tab4Zus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab4Zus1
        '
        Me.TxtEht1Tab4Zus1.AcceptsReturn = True
        Me.TxtEht1Tab4Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab4Zus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab4Zus1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab4Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab4Zus1.Location = New System.Drawing.Point(170, 114)
        Me.TxtEht1Tab4Zus1.MaxLength = 0
        Me.TxtEht1Tab4Zus1.Name = "TxtEht1Tab4Zus1"
        Me.TxtEht1Tab4Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab4Zus1.Size = New System.Drawing.Size(115, 27)
        Me.TxtEht1Tab4Zus1.TabIndex = 296
        Me.TxtEht1Tab4Zus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab4Ueb2ObjBez
        '
        Me.LblEht1Tab4Ueb2ObjBez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Ueb2ObjBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2ObjBez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Ueb2ObjBez.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2ObjBez.Location = New System.Drawing.Point(4, 85)
        Me.LblEht1Tab4Ueb2ObjBez.Name = "LblEht1Tab4Ueb2ObjBez"
        Me.LblEht1Tab4Ueb2ObjBez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Ueb2ObjBez.Size = New System.Drawing.Size(127, 17)
        Me.LblEht1Tab4Ueb2ObjBez.TabIndex = 310
        Me.LblEht1Tab4Ueb2ObjBez.Text = "Zus Obj Bez"
        Me.LblEht1Tab4Ueb2ObjBez.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab4ObjSuZus7
        '
        Me.LblEht1Tab4ObjSuZus7.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab4ObjSuZus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4ObjSuZus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4ObjSuZus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab4ObjSuZus7.Location = New System.Drawing.Point(326, 309)
        Me.LblEht1Tab4ObjSuZus7.Name = "LblEht1Tab4ObjSuZus7"
        Me.LblEht1Tab4ObjSuZus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4ObjSuZus7.Size = New System.Drawing.Size(145, 19)
        Me.LblEht1Tab4ObjSuZus7.TabIndex = 309
        Me.LblEht1Tab4ObjSuZus7.Text = "ObjSu Zus7"
        Me.LblEht1Tab4ObjSuZus7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4ObjSuZus4
        '
        Me.LblEht1Tab4ObjSuZus4.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab4ObjSuZus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4ObjSuZus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4ObjSuZus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab4ObjSuZus4.Location = New System.Drawing.Point(326, 214)
        Me.LblEht1Tab4ObjSuZus4.Name = "LblEht1Tab4ObjSuZus4"
        Me.LblEht1Tab4ObjSuZus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4ObjSuZus4.Size = New System.Drawing.Size(141, 19)
        Me.LblEht1Tab4ObjSuZus4.TabIndex = 308
        Me.LblEht1Tab4ObjSuZus4.Text = "ObjSu Zus4 "
        Me.LblEht1Tab4ObjSuZus4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4ObjSuZus6
        '
        Me.LblEht1Tab4ObjSuZus6.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab4ObjSuZus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4ObjSuZus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4ObjSuZus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab4ObjSuZus6.Location = New System.Drawing.Point(326, 276)
        Me.LblEht1Tab4ObjSuZus6.Name = "LblEht1Tab4ObjSuZus6"
        Me.LblEht1Tab4ObjSuZus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4ObjSuZus6.Size = New System.Drawing.Size(143, 19)
        Me.LblEht1Tab4ObjSuZus6.TabIndex = 307
        Me.LblEht1Tab4ObjSuZus6.Text = "ObjSu Zus6"
        Me.LblEht1Tab4ObjSuZus6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4ObjSuZus5
        '
        Me.LblEht1Tab4ObjSuZus5.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab4ObjSuZus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4ObjSuZus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4ObjSuZus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab4ObjSuZus5.Location = New System.Drawing.Point(326, 246)
        Me.LblEht1Tab4ObjSuZus5.Name = "LblEht1Tab4ObjSuZus5"
        Me.LblEht1Tab4ObjSuZus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4ObjSuZus5.Size = New System.Drawing.Size(143, 19)
        Me.LblEht1Tab4ObjSuZus5.TabIndex = 306
        Me.LblEht1Tab4ObjSuZus5.Text = "ObjSuZus5"
        Me.LblEht1Tab4ObjSuZus5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4ObjSuZus3
        '
        Me.LblEht1Tab4ObjSuZus3.BackColor = System.Drawing.Color.Transparent
    End Sub
End Class
