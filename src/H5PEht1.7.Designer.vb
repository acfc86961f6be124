Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z3Bez)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z2Bez)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Z1Bez)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebZ15End)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebZ15Anf)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebZ15Nr)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2UebZ15Bez)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Proz2)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2Proz1)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2StpAnz)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2GarAnz)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2NFl)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2QM)
        Me.TabPage2.Controls.Add(Me.LblEht1Tab2EhtAnz)
        Me.TabPage2.Location = New System.Drawing.Point(4, 31)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(857, 485)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Verteilerschlüssel / Zählerstände "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LblEht1Tab2UebVerteiler
        '
        Me.LblEht1Tab2UebVerteiler.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebVerteiler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebVerteiler.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebVerteiler.Location = New System.Drawing.Point(11, 47)
        Me.LblEht1Tab2UebVerteiler.Name = "LblEht1Tab2UebVerteiler"
        Me.LblEht1Tab2UebVerteiler.Size = New System.Drawing.Size(173, 18)
        Me.LblEht1Tab2UebVerteiler.TabIndex = 326
        Me.LblEht1Tab2UebVerteiler.Text = "Verteilerschlüssel"
        Me.LblEht1Tab2UebVerteiler.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2UebZ15BezHilfe
        '
        Me.LblEht1Tab2UebZ15BezHilfe.AutoSize = True
        Me.LblEht1Tab2UebZ15BezHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab2UebZ15BezHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebZ15BezHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab2UebZ15BezHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebZ15BezHilfe.Location = New System.Drawing.Point(17, 267)
        Me.LblEht1Tab2UebZ15BezHilfe.Name = "LblEht1Tab2UebZ15BezHilfe"
        Me.LblEht1Tab2UebZ15BezHilfe.Size = New System.Drawing.Size(20, 21)
        Me.LblEht1Tab2UebZ15BezHilfe.TabIndex = 325
        Me.LblEht1Tab2UebZ15BezHilfe.Text = "?"
        '
        'LblEht1Tab2UebZ15VerbrauchHilfe
        '
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.Location = New System.Drawing.Point(707, 265)
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.Name = "LblEht1Tab2UebZ15VerbrauchHilfe"
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.Size = New System.Drawing.Size(23, 20)
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.TabIndex = 324
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.Text = "?"
        Me.LblEht1Tab2UebZ15VerbrauchHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab2UebEhtLinksHilfe
        '
        Me.LblEht1Tab2UebEhtLinksHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab2UebEhtLinksHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebEhtLinksHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab2UebEhtLinksHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebEhtLinksHilfe.Location = New System.Drawing.Point(282, 47)
        Me.LblEht1Tab2UebEhtLinksHilfe.Name = "LblEht1Tab2UebEhtLinksHilfe"
        Me.LblEht1Tab2UebEhtLinksHilfe.Size = New System.Drawing.Size(18, 18)
        Me.LblEht1Tab2UebEhtLinksHilfe.TabIndex = 314
        Me.LblEht1Tab2UebEhtLinksHilfe.Text = "?"
        Me.LblEht1Tab2UebEhtLinksHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab2UebObjSuLinksHilfe
        '
        Me.LblEht1Tab2UebObjSuLinksHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab2UebObjSuLinksHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebObjSuLinksHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab2UebObjSuLinksHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebObjSuLinksHilfe.Location = New System.Drawing.Point(464, 47)
        Me.LblEht1Tab2UebObjSuLinksHilfe.Name = "LblEht1Tab2UebObjSuLinksHilfe"
        Me.LblEht1Tab2UebObjSuLinksHilfe.Size = New System.Drawing.Size(18, 18)
        Me.LblEht1Tab2UebObjSuLinksHilfe.TabIndex = 313
        Me.LblEht1Tab2UebObjSuLinksHilfe.Text = "?"
        Me.LblEht1Tab2UebObjSuLinksHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEht1Tab2Z5End
        '
        Me.TxtEht1Tab2Z5End.AcceptsReturn = True
        Me.TxtEht1Tab2Z5End.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z5End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z5End.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z5End.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z5End.Location = New System.Drawing.Point(435, 400)
        Me.TxtEht1Tab2Z5End.MaxLength = 0
        Me.TxtEht1Tab2Z5End.Name = "TxtEht1Tab2Z5End"
        Me.TxtEht1Tab2Z5End.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z5End.Size = New System.Drawing.Size(119, 27)
        Me.TxtEht1Tab2Z5End.TabIndex = 115
        Me.TxtEht1Tab2Z5End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z4End
        '
        Me.TxtEht1Tab2Z4End.AcceptsReturn = True
        Me.TxtEht1Tab2Z4End.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z4End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z4End.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z4End.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z4End.Location = New System.Drawing.Point(431, 361)
        Me.TxtEht1Tab2Z4End.MaxLength = 0
        Me.TxtEht1Tab2Z4End.Name = "TxtEht1Tab2Z4End"
        Me.TxtEht1Tab2Z4End.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z4End.Size = New System.Drawing.Size(127, 27)
        Me.TxtEht1Tab2Z4End.TabIndex = 112
        Me.TxtEht1Tab2Z4End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z3End
        '
        Me.TxtEht1Tab2Z3End.AcceptsReturn = True
        Me.TxtEht1Tab2Z3End.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z3End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z3End.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z3End.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z3End.Location = New System.Drawing.Point(431, 335)
        Me.TxtEht1Tab2Z3End.MaxLength = 0
        Me.TxtEht1Tab2Z3End.Name = "TxtEht1Tab2Z3End"
        Me.TxtEht1Tab2Z3End.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z3End.Size = New System.Drawing.Size(131, 27)
        Me.TxtEht1Tab2Z3End.TabIndex = 109
        Me.TxtEht1Tab2Z3End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z2End
        '
        Me.TxtEht1Tab2Z2End.AcceptsReturn = True
        Me.TxtEht1Tab2Z2End.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z2End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z2End.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z2End.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z2End.Location = New System.Drawing.Point(432, 312)
        Me.TxtEht1Tab2Z2End.MaxLength = 0
        Me.TxtEht1Tab2Z2End.Name = "TxtEht1Tab2Z2End"
        Me.TxtEht1Tab2Z2End.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z2End.Size = New System.Drawing.Size(135, 27)
        Me.TxtEht1Tab2Z2End.TabIndex = 106
        Me.TxtEht1Tab2Z2End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z1End
        '
        Me.TxtEht1Tab2Z1End.AcceptsReturn = True
        Me.TxtEht1Tab2Z1End.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z1End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z1End.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z1End.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z1End.Location = New System.Drawing.Point(431, 293)
        Me.TxtEht1Tab2Z1End.MaxLength = 0
        Me.TxtEht1Tab2Z1End.Name = "TxtEht1Tab2Z1End"
        Me.TxtEht1Tab2Z1End.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z1End.Size = New System.Drawing.Size(135, 27)
        Me.TxtEht1Tab2Z1End.TabIndex = 103
        Me.TxtEht1Tab2Z1End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z5Anf
        '
        Me.TxtEht1Tab2Z5Anf.AcceptsReturn = True
        Me.TxtEht1Tab2Z5Anf.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z5Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z5Anf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z5Anf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z5Anf.Location = New System.Drawing.Point(284, 400)
        Me.TxtEht1Tab2Z5Anf.MaxLength = 0
        Me.TxtEht1Tab2Z5Anf.Name = "TxtEht1Tab2Z5Anf"
        Me.TxtEht1Tab2Z5Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z5Anf.Size = New System.Drawing.Size(125, 27)
        Me.TxtEht1Tab2Z5Anf.TabIndex = 114
        Me.TxtEht1Tab2Z5Anf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z4Anf
        '
        Me.TxtEht1Tab2Z4Anf.AcceptsReturn = True
        Me.TxtEht1Tab2Z4Anf.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z4Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z4Anf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z4Anf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z4Anf.Location = New System.Drawing.Point(284, 362)
        Me.TxtEht1Tab2Z4Anf.MaxLength = 0
        Me.TxtEht1Tab2Z4Anf.Name = "TxtEht1Tab2Z4Anf"
        Me.TxtEht1Tab2Z4Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z4Anf.Size = New System.Drawing.Size(131, 27)
        Me.TxtEht1Tab2Z4Anf.TabIndex = 111
        Me.TxtEht1Tab2Z4Anf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z3Anf
        '
        Me.TxtEht1Tab2Z3Anf.AcceptsReturn = True
        Me.TxtEht1Tab2Z3Anf.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z3Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z3Anf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z3Anf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z3Anf.Location = New System.Drawing.Point(284, 335)
        Me.TxtEht1Tab2Z3Anf.MaxLength = 0
        Me.TxtEht1Tab2Z3Anf.Name = "TxtEht1Tab2Z3Anf"
        Me.TxtEht1Tab2Z3Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z3Anf.Size = New System.Drawing.Size(131, 27)
        Me.TxtEht1Tab2Z3Anf.TabIndex = 108
        Me.TxtEht1Tab2Z3Anf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z2Anf
        '
        Me.TxtEht1Tab2Z2Anf.AcceptsReturn = True
        Me.TxtEht1Tab2Z2Anf.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z2Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z2Anf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z2Anf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z2Anf.Location = New System.Drawing.Point(284, 312)
        Me.TxtEht1Tab2Z2Anf.MaxLength = 0
        Me.TxtEht1Tab2Z2Anf.Name = "TxtEht1Tab2Z2Anf"
        Me.TxtEht1Tab2Z2Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z2Anf.Size = New System.Drawing.Size(135, 27)
        Me.TxtEht1Tab2Z2Anf.TabIndex = 105
        Me.TxtEht1Tab2Z2Anf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z1Anf
        '
        Me.TxtEht1Tab2Z1Anf.AcceptsReturn = True
        Me.TxtEht1Tab2Z1Anf.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z1Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z1Anf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z1Anf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z1Anf.Location = New System.Drawing.Point(284, 291)
        Me.TxtEht1Tab2Z1Anf.MaxLength = 0
        Me.TxtEht1Tab2Z1Anf.Name = "TxtEht1Tab2Z1Anf"
        Me.TxtEht1Tab2Z1Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z1Anf.Size = New System.Drawing.Size(135, 27)
        Me.TxtEht1Tab2Z1Anf.TabIndex = 102
        Me.TxtEht1Tab2Z1Anf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Z5Nr
        '
        Me.TxtEht1Tab2Z5Nr.AcceptsReturn = True
        Me.TxtEht1Tab2Z5Nr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z5Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z5Nr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z5Nr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z5Nr.Location = New System.Drawing.Point(176, 400)
        Me.TxtEht1Tab2Z5Nr.MaxLength = 10
        Me.TxtEht1Tab2Z5Nr.Name = "TxtEht1Tab2Z5Nr"
        Me.TxtEht1Tab2Z5Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z5Nr.Size = New System.Drawing.Size(95, 27)
        Me.TxtEht1Tab2Z5Nr.TabIndex = 113
        '
        'TxtEht1Tab2Z4Nr
        '
        Me.TxtEht1Tab2Z4Nr.AcceptsReturn = True
        Me.TxtEht1Tab2Z4Nr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z4Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z4Nr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z4Nr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z4Nr.Location = New System.Drawing.Point(174, 361)
        Me.TxtEht1Tab2Z4Nr.MaxLength = 10
        Me.TxtEht1Tab2Z4Nr.Name = "TxtEht1Tab2Z4Nr"
        Me.TxtEht1Tab2Z4Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z4Nr.Size = New System.Drawing.Size(97, 27)
        Me.TxtEht1Tab2Z4Nr.TabIndex = 110
        '
        'TxtEht1Tab2Z3Nr
        '
        Me.TxtEht1Tab2Z3Nr.AcceptsReturn = True
        Me.TxtEht1Tab2Z3Nr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z3Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z3Nr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z3Nr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z3Nr.Location = New System.Drawing.Point(176, 335)
        Me.TxtEht1Tab2Z3Nr.MaxLength = 10
        Me.TxtEht1Tab2Z3Nr.Name = "TxtEht1Tab2Z3Nr"
        Me.TxtEht1Tab2Z3Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z3Nr.Size = New System.Drawing.Size(95, 27)
        Me.TxtEht1Tab2Z3Nr.TabIndex = 107
        '
        'TxtEht1Tab2Z2Nr
        '
        Me.TxtEht1Tab2Z2Nr.AcceptsReturn = True
        Me.TxtEht1Tab2Z2Nr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z2Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z2Nr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z2Nr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z2Nr.Location = New System.Drawing.Point(174, 312)
        Me.TxtEht1Tab2Z2Nr.MaxLength = 10
        Me.TxtEht1Tab2Z2Nr.Name = "TxtEht1Tab2Z2Nr"
        Me.TxtEht1Tab2Z2Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z2Nr.Size = New System.Drawing.Size(97, 27)
        Me.TxtEht1Tab2Z2Nr.TabIndex = 104
        '
        'TxtEht1Tab2Z1Nr
        '
        Me.TxtEht1Tab2Z1Nr.AcceptsReturn = True
        Me.TxtEht1Tab2Z1Nr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Z1Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Z1Nr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Z1Nr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Z1Nr.Location = New System.Drawing.Point(174, 291)
        Me.TxtEht1Tab2Z1Nr.MaxLength = 10
        Me.TxtEht1Tab2Z1Nr.Name = "TxtEht1Tab2Z1Nr"
        Me.TxtEht1Tab2Z1Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Z1Nr.Size = New System.Drawing.Size(97, 27)
        Me.TxtEht1Tab2Z1Nr.TabIndex = 101
        '
        'TxtEht1Tab2Proz2
        '
        Me.TxtEht1Tab2Proz2.AcceptsReturn = True
        Me.TxtEht1Tab2Proz2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Proz2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Proz2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Proz2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Proz2.Location = New System.Drawing.Point(200, 226)
        Me.TxtEht1Tab2Proz2.MaxLength = 0
        Me.TxtEht1Tab2Proz2.Name = "TxtEht1Tab2Proz2"
        Me.TxtEht1Tab2Proz2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Proz2.Size = New System.Drawing.Size(80, 27)
        Me.TxtEht1Tab2Proz2.TabIndex = 95
        Me.TxtEht1Tab2Proz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2Proz1
        '
        Me.TxtEht1Tab2Proz1.AcceptsReturn = True
        Me.TxtEht1Tab2Proz1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2Proz1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2Proz1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2Proz1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2Proz1.Location = New System.Drawing.Point(200, 198)
        Me.TxtEht1Tab2Proz1.MaxLength = 0
        Me.TxtEht1Tab2Proz1.Name = "TxtEht1Tab2Proz1"
        Me.TxtEht1Tab2Proz1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2Proz1.Size = New System.Drawing.Size(86, 27)
        Me.TxtEht1Tab2Proz1.TabIndex = 94
        Me.TxtEht1Tab2Proz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2StpAnz
        '
        Me.TxtEht1Tab2StpAnz.AcceptsReturn = True
        Me.TxtEht1Tab2StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2StpAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2StpAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2StpAnz.Location = New System.Drawing.Point(200, 173)
        Me.TxtEht1Tab2StpAnz.MaxLength = 0
        Me.TxtEht1Tab2StpAnz.Name = "TxtEht1Tab2StpAnz"
        Me.TxtEht1Tab2StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2StpAnz.Size = New System.Drawing.Size(85, 27)
        Me.TxtEht1Tab2StpAnz.TabIndex = 93
        Me.TxtEht1Tab2StpAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2GarAnz
        '
        Me.TxtEht1Tab2GarAnz.AcceptsReturn = True
        Me.TxtEht1Tab2GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2GarAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2GarAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2GarAnz.Location = New System.Drawing.Point(200, 144)
        Me.TxtEht1Tab2GarAnz.MaxLength = 0
        Me.TxtEht1Tab2GarAnz.Name = "TxtEht1Tab2GarAnz"
        Me.TxtEht1Tab2GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2GarAnz.Size = New System.Drawing.Size(89, 27)
        Me.TxtEht1Tab2GarAnz.TabIndex = 92
        Me.TxtEht1Tab2GarAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2NFl
        '
        Me.TxtEht1Tab2NFl.AcceptsReturn = True
        Me.TxtEht1Tab2NFl.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2NFl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2NFl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2NFl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2NFl.Location = New System.Drawing.Point(200, 118)
        Me.TxtEht1Tab2NFl.MaxLength = 0
        Me.TxtEht1Tab2NFl.Name = "TxtEht1Tab2NFl"
        Me.TxtEht1Tab2NFl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2NFl.Size = New System.Drawing.Size(89, 27)
        Me.TxtEht1Tab2NFl.TabIndex = 91
        Me.TxtEht1Tab2NFl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2QM
        '
        Me.TxtEht1Tab2QM.AcceptsReturn = True
        Me.TxtEht1Tab2QM.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2QM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2QM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2QM.Location = New System.Drawing.Point(200, 92)
        Me.TxtEht1Tab2QM.MaxLength = 0
        Me.TxtEht1Tab2QM.Name = "TxtEht1Tab2QM"
        Me.TxtEht1Tab2QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2QM.Size = New System.Drawing.Size(88, 27)
        Me.TxtEht1Tab2QM.TabIndex = 90
        Me.TxtEht1Tab2QM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab2EhtAnz
        '
        Me.TxtEht1Tab2EhtAnz.AcceptsReturn = True
        Me.TxtEht1Tab2EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab2EhtAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab2EhtAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab2EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab2EhtAnz.Location = New System.Drawing.Point(200, 68)
        Me.TxtEht1Tab2EhtAnz.MaxLength = 0
        Me.TxtEht1Tab2EhtAnz.Name = "TxtEht1Tab2EhtAnz"
        Me.TxtEht1Tab2EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab2EhtAnz.Size = New System.Drawing.Size(88, 27)
        Me.TxtEht1Tab2EhtAnz.TabIndex = 89
        Me.TxtEht1Tab2EhtAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab2ObjSuProz2
        '
        Me.LblEht1Tab2ObjSuProz2.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2ObjSuProz2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2ObjSuProz2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2ObjSuProz2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2ObjSuProz2.Location = New System.Drawing.Point(309, 229)
        Me.LblEht1Tab2ObjSuProz2.Name = "LblEht1Tab2ObjSuProz2"
        Me.LblEht1Tab2ObjSuProz2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2ObjSuProz2.Size = New System.Drawing.Size(87, 17)
        Me.LblEht1Tab2ObjSuProz2.TabIndex = 312
        Me.LblEht1Tab2ObjSuProz2.Text = "100"
        Me.LblEht1Tab2ObjSuProz2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2ObjSuProz1
        '
        Me.LblEht1Tab2ObjSuProz1.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2ObjSuProz1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2ObjSuProz1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2ObjSuProz1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2ObjSuProz1.Location = New System.Drawing.Point(309, 202)
        Me.LblEht1Tab2ObjSuProz1.Name = "LblEht1Tab2ObjSuProz1"
        Me.LblEht1Tab2ObjSuProz1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2ObjSuProz1.Size = New System.Drawing.Size(87, 15)
        Me.LblEht1Tab2ObjSuProz1.TabIndex = 311
        Me.LblEht1Tab2ObjSuProz1.Text = "100"
        Me.LblEht1Tab2ObjSuProz1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2ObjSuStpAnz
        '
        Me.LblEht1Tab2ObjSuStpAnz.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2ObjSuStpAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2ObjSuStpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2ObjSuStpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2ObjSuStpAnz.Location = New System.Drawing.Point(309, 175)
        Me.LblEht1Tab2ObjSuStpAnz.Name = "LblEht1Tab2ObjSuStpAnz"
        Me.LblEht1Tab2ObjSuStpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2ObjSuStpAnz.Size = New System.Drawing.Size(85, 18)
        Me.LblEht1Tab2ObjSuStpAnz.TabIndex = 272
        Me.LblEht1Tab2ObjSuStpAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2ObjSuGarAnz
        '
        Me.LblEht1Tab2ObjSuGarAnz.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2ObjSuGarAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2ObjSuGarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2ObjSuGarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2ObjSuGarAnz.Location = New System.Drawing.Point(307, 147)
        Me.LblEht1Tab2ObjSuGarAnz.Name = "LblEht1Tab2ObjSuGarAnz"
        Me.LblEht1Tab2ObjSuGarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2ObjSuGarAnz.Size = New System.Drawing.Size(87, 22)
        Me.LblEht1Tab2ObjSuGarAnz.TabIndex = 271
        Me.LblEht1Tab2ObjSuGarAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2ObjSuNFl
        '
        Me.LblEht1Tab2ObjSuNFl.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2ObjSuNFl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2ObjSuNFl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2ObjSuNFl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2ObjSuNFl.Location = New System.Drawing.Point(305, 120)
        Me.LblEht1Tab2ObjSuNFl.Name = "LblEht1Tab2ObjSuNFl"
        Me.LblEht1Tab2ObjSuNFl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2ObjSuNFl.Size = New System.Drawing.Size(85, 19)
        Me.LblEht1Tab2ObjSuNFl.TabIndex = 270
        Me.LblEht1Tab2ObjSuNFl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2ObjSuQM
        '
        Me.LblEht1Tab2ObjSuQM.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2ObjSuQM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2ObjSuQM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2ObjSuQM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2ObjSuQM.Location = New System.Drawing.Point(305, 91)
        Me.LblEht1Tab2ObjSuQM.Name = "LblEht1Tab2ObjSuQM"
        Me.LblEht1Tab2ObjSuQM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2ObjSuQM.Size = New System.Drawing.Size(85, 22)
        Me.LblEht1Tab2ObjSuQM.TabIndex = 269
        Me.LblEht1Tab2ObjSuQM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2ObjSuEhtAnz
        '
        Me.LblEht1Tab2ObjSuEhtAnz.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2ObjSuEhtAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2ObjSuEhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2ObjSuEhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2ObjSuEhtAnz.Location = New System.Drawing.Point(307, 68)
        Me.LblEht1Tab2ObjSuEhtAnz.Name = "LblEht1Tab2ObjSuEhtAnz"
        Me.LblEht1Tab2ObjSuEhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2ObjSuEhtAnz.Size = New System.Drawing.Size(83, 19)
        Me.LblEht1Tab2ObjSuEhtAnz.TabIndex = 268
        Me.LblEht1Tab2ObjSuEhtAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2UebObjSumme
        '
        Me.LblEht1Tab2UebObjSumme.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebObjSumme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebObjSumme.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2UebObjSumme.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebObjSumme.Location = New System.Drawing.Point(307, 47)
        Me.LblEht1Tab2UebObjSumme.Name = "LblEht1Tab2UebObjSumme"
        Me.LblEht1Tab2UebObjSumme.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2UebObjSumme.Size = New System.Drawing.Size(123, 17)
        Me.LblEht1Tab2UebObjSumme.TabIndex = 267
        Me.LblEht1Tab2UebObjSumme.Text = "Haus-Summe"
        Me.LblEht1Tab2UebObjSumme.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab2UebEhtAnteil
        '
        Me.LblEht1Tab2UebEhtAnteil.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebEhtAnteil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebEhtAnteil.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2UebEhtAnteil.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebEhtAnteil.Location = New System.Drawing.Point(190, 46)
        Me.LblEht1Tab2UebEhtAnteil.Name = "LblEht1Tab2UebEhtAnteil"
        Me.LblEht1Tab2UebEhtAnteil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2UebEhtAnteil.Size = New System.Drawing.Size(109, 18)
        Me.LblEht1Tab2UebEhtAnteil.TabIndex = 266
        Me.LblEht1Tab2UebEhtAnteil.Text = "dieser Mieter"
        Me.LblEht1Tab2UebEhtAnteil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEHt1Tab2Ueb1
        '
        Me.LblEHt1Tab2Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEHt1Tab2Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEHt1Tab2Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEHt1Tab2Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblEHt1Tab2Ueb1.Location = New System.Drawing.Point(14, 18)
        Me.LblEHt1Tab2Ueb1.Name = "LblEHt1Tab2Ueb1"
        Me.LblEHt1Tab2Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEHt1Tab2Ueb1.Size = New System.Drawing.Size(777, 17)
        Me.LblEHt1Tab2Ueb1.TabIndex = 265
        Me.LblEHt1Tab2Ueb1.Text = "LblEht1Tab2Ueb1"
        Me.LblEHt1Tab2Ueb1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEht1Tab2Z5Verbrauch
        '
        Me.LblEht1Tab2Z5Verbrauch.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2Z5Verbrauch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z5Verbrauch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z5Verbrauch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z5Verbrauch.Location = New System.Drawing.Point(582, 400)
        Me.LblEht1Tab2Z5Verbrauch.Name = "LblEht1Tab2Z5Verbrauch"
        Me.LblEht1Tab2Z5Verbrauch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z5Verbrauch.Size = New System.Drawing.Size(113, 19)
        Me.LblEht1Tab2Z5Verbrauch.TabIndex = 243
        Me.LblEht1Tab2Z5Verbrauch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z4Verbrauch
        '
        Me.LblEht1Tab2Z4Verbrauch.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2Z4Verbrauch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z4Verbrauch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z4Verbrauch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z4Verbrauch.Location = New System.Drawing.Point(582, 363)
        Me.LblEht1Tab2Z4Verbrauch.Name = "LblEht1Tab2Z4Verbrauch"
        Me.LblEht1Tab2Z4Verbrauch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z4Verbrauch.Size = New System.Drawing.Size(111, 21)
        Me.LblEht1Tab2Z4Verbrauch.TabIndex = 242
        Me.LblEht1Tab2Z4Verbrauch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z3Verbrauch
        '
        Me.LblEht1Tab2Z3Verbrauch.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2Z3Verbrauch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z3Verbrauch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z3Verbrauch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z3Verbrauch.Location = New System.Drawing.Point(584, 338)
        Me.LblEht1Tab2Z3Verbrauch.Name = "LblEht1Tab2Z3Verbrauch"
        Me.LblEht1Tab2Z3Verbrauch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z3Verbrauch.Size = New System.Drawing.Size(115, 19)
        Me.LblEht1Tab2Z3Verbrauch.TabIndex = 241
        Me.LblEht1Tab2Z3Verbrauch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z2Verbrauch
        '
        Me.LblEht1Tab2Z2Verbrauch.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2Z2Verbrauch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z2Verbrauch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z2Verbrauch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z2Verbrauch.Location = New System.Drawing.Point(584, 314)
        Me.LblEht1Tab2Z2Verbrauch.Name = "LblEht1Tab2Z2Verbrauch"
        Me.LblEht1Tab2Z2Verbrauch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z2Verbrauch.Size = New System.Drawing.Size(113, 19)
        Me.LblEht1Tab2Z2Verbrauch.TabIndex = 240
        Me.LblEht1Tab2Z2Verbrauch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z1Verbrauch
        '
        Me.LblEht1Tab2Z1Verbrauch.BackColor = System.Drawing.Color.Transparent
        Me.LblEht1Tab2Z1Verbrauch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z1Verbrauch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z1Verbrauch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z1Verbrauch.Location = New System.Drawing.Point(584, 291)
        Me.LblEht1Tab2Z1Verbrauch.Name = "LblEht1Tab2Z1Verbrauch"
        Me.LblEht1Tab2Z1Verbrauch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z1Verbrauch.Size = New System.Drawing.Size(119, 23)
        Me.LblEht1Tab2Z1Verbrauch.TabIndex = 239
        Me.LblEht1Tab2Z1Verbrauch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2UebZ15Verbrauch
        '
        Me.LblEht1Tab2UebZ15Verbrauch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebZ15Verbrauch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebZ15Verbrauch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2UebZ15Verbrauch.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebZ15Verbrauch.Location = New System.Drawing.Point(584, 265)
        Me.LblEht1Tab2UebZ15Verbrauch.Name = "LblEht1Tab2UebZ15Verbrauch"
        Me.LblEht1Tab2UebZ15Verbrauch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2UebZ15Verbrauch.Size = New System.Drawing.Size(117, 23)
        Me.LblEht1Tab2UebZ15Verbrauch.TabIndex = 238
        Me.LblEht1Tab2UebZ15Verbrauch.Text = "Verbrauch"
        Me.LblEht1Tab2UebZ15Verbrauch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab2Z5Bez
        '
        Me.LblEht1Tab2Z5Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2Z5Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z5Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z5Bez.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z5Bez.Location = New System.Drawing.Point(37, 398)
        Me.LblEht1Tab2Z5Bez.Name = "LblEht1Tab2Z5Bez"
        Me.LblEht1Tab2Z5Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z5Bez.Size = New System.Drawing.Size(125, 21)
        Me.LblEht1Tab2Z5Bez.TabIndex = 208
        Me.LblEht1Tab2Z5Bez.Text = "Zähler 5"
        Me.LblEht1Tab2Z5Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z4Bez
        '
        Me.LblEht1Tab2Z4Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2Z4Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z4Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z4Bez.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z4Bez.Location = New System.Drawing.Point(32, 360)
        Me.LblEht1Tab2Z4Bez.Name = "LblEht1Tab2Z4Bez"
        Me.LblEht1Tab2Z4Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z4Bez.Size = New System.Drawing.Size(131, 21)
        Me.LblEht1Tab2Z4Bez.TabIndex = 207
        Me.LblEht1Tab2Z4Bez.Text = "Zähler 4"
        Me.LblEht1Tab2Z4Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z3Bez
        '
        Me.LblEht1Tab2Z3Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2Z3Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z3Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z3Bez.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z3Bez.Location = New System.Drawing.Point(30, 333)
        Me.LblEht1Tab2Z3Bez.Name = "LblEht1Tab2Z3Bez"
        Me.LblEht1Tab2Z3Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z3Bez.Size = New System.Drawing.Size(131, 23)
        Me.LblEht1Tab2Z3Bez.TabIndex = 206
        Me.LblEht1Tab2Z3Bez.Text = "Zähler 3"
        Me.LblEht1Tab2Z3Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z2Bez
        '
        Me.LblEht1Tab2Z2Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2Z2Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z2Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z2Bez.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z2Bez.Location = New System.Drawing.Point(34, 311)
        Me.LblEht1Tab2Z2Bez.Name = "LblEht1Tab2Z2Bez"
        Me.LblEht1Tab2Z2Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z2Bez.Size = New System.Drawing.Size(127, 21)
        Me.LblEht1Tab2Z2Bez.TabIndex = 205
        Me.LblEht1Tab2Z2Bez.Text = "Zähler 2"
        Me.LblEht1Tab2Z2Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Z1Bez
        '
        Me.LblEht1Tab2Z1Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2Z1Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Z1Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Z1Bez.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Z1Bez.Location = New System.Drawing.Point(33, 290)
        Me.LblEht1Tab2Z1Bez.Name = "LblEht1Tab2Z1Bez"
        Me.LblEht1Tab2Z1Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Z1Bez.Size = New System.Drawing.Size(127, 21)
        Me.LblEht1Tab2Z1Bez.TabIndex = 204
        Me.LblEht1Tab2Z1Bez.Text = "Zähler 1"
        Me.LblEht1Tab2Z1Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2UebZ15End
        '
        Me.LblEht1Tab2UebZ15End.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebZ15End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebZ15End.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2UebZ15End.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebZ15End.Location = New System.Drawing.Point(431, 267)
        Me.LblEht1Tab2UebZ15End.Name = "LblEht1Tab2UebZ15End"
        Me.LblEht1Tab2UebZ15End.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2UebZ15End.Size = New System.Drawing.Size(139, 23)
        Me.LblEht1Tab2UebZ15End.TabIndex = 203
        Me.LblEht1Tab2UebZ15End.Text = "Endstand"
        Me.LblEht1Tab2UebZ15End.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab2UebZ15Anf
        '
        Me.LblEht1Tab2UebZ15Anf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebZ15Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebZ15Anf.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2UebZ15Anf.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebZ15Anf.Location = New System.Drawing.Point(286, 267)
        Me.LblEht1Tab2UebZ15Anf.Name = "LblEht1Tab2UebZ15Anf"
        Me.LblEht1Tab2UebZ15Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2UebZ15Anf.Size = New System.Drawing.Size(133, 21)
        Me.LblEht1Tab2UebZ15Anf.TabIndex = 202
        Me.LblEht1Tab2UebZ15Anf.Text = "Anfangsstand"
        Me.LblEht1Tab2UebZ15Anf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab2UebZ15Nr
        '
        Me.LblEht1Tab2UebZ15Nr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebZ15Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebZ15Nr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2UebZ15Nr.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebZ15Nr.Location = New System.Drawing.Point(176, 267)
        Me.LblEht1Tab2UebZ15Nr.Name = "LblEht1Tab2UebZ15Nr"
        Me.LblEht1Tab2UebZ15Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2UebZ15Nr.Size = New System.Drawing.Size(95, 21)
        Me.LblEht1Tab2UebZ15Nr.TabIndex = 201
        Me.LblEht1Tab2UebZ15Nr.Text = "Zähler-Nr."
        Me.LblEht1Tab2UebZ15Nr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab2UebZ15Bez
        '
        Me.LblEht1Tab2UebZ15Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2UebZ15Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2UebZ15Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2UebZ15Bez.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab2UebZ15Bez.Location = New System.Drawing.Point(14, 267)
        Me.LblEht1Tab2UebZ15Bez.Name = "LblEht1Tab2UebZ15Bez"
        Me.LblEht1Tab2UebZ15Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2UebZ15Bez.Size = New System.Drawing.Size(156, 21)
        Me.LblEht1Tab2UebZ15Bez.TabIndex = 200
        Me.LblEht1Tab2UebZ15Bez.Text = "Zählerbezeichnung"
        Me.LblEht1Tab2UebZ15Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Proz2
        '
        Me.LblEht1Tab2Proz2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2Proz2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Proz2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Proz2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Proz2.Location = New System.Drawing.Point(52, 226)
        Me.LblEht1Tab2Proz2.Name = "LblEht1Tab2Proz2"
        Me.LblEht1Tab2Proz2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Proz2.Size = New System.Drawing.Size(115, 19)
        Me.LblEht1Tab2Proz2.TabIndex = 199
        Me.LblEht1Tab2Proz2.Text = "Prozentsatz 2 "
        Me.LblEht1Tab2Proz2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2Proz1
        '
        Me.LblEht1Tab2Proz1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2Proz1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2Proz1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2Proz1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2Proz1.Location = New System.Drawing.Point(59, 202)
        Me.LblEht1Tab2Proz1.Name = "LblEht1Tab2Proz1"
        Me.LblEht1Tab2Proz1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2Proz1.Size = New System.Drawing.Size(111, 21)
        Me.LblEht1Tab2Proz1.TabIndex = 198
        Me.LblEht1Tab2Proz1.Text = "Prozentsatz 1 "
        Me.LblEht1Tab2Proz1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2StpAnz
        '
        Me.LblEht1Tab2StpAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2StpAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2StpAnz.Location = New System.Drawing.Point(33, 174)
        Me.LblEht1Tab2StpAnz.Name = "LblEht1Tab2StpAnz"
        Me.LblEht1Tab2StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2StpAnz.Size = New System.Drawing.Size(135, 19)
        Me.LblEht1Tab2StpAnz.TabIndex = 197
        Me.LblEht1Tab2StpAnz.Text = "Stellplätze "
        Me.LblEht1Tab2StpAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2GarAnz
        '
        Me.LblEht1Tab2GarAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2GarAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2GarAnz.Location = New System.Drawing.Point(11, 147)
        Me.LblEht1Tab2GarAnz.Name = "LblEht1Tab2GarAnz"
        Me.LblEht1Tab2GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2GarAnz.Size = New System.Drawing.Size(159, 18)
        Me.LblEht1Tab2GarAnz.TabIndex = 196
        Me.LblEht1Tab2GarAnz.Text = "Garagenanzahl "
        Me.LblEht1Tab2GarAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2NFl
        '
        Me.LblEht1Tab2NFl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2NFl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2NFl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2NFl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2NFl.Location = New System.Drawing.Point(14, 119)
        Me.LblEht1Tab2NFl.Name = "LblEht1Tab2NFl"
        Me.LblEht1Tab2NFl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2NFl.Size = New System.Drawing.Size(153, 20)
        Me.LblEht1Tab2NFl.TabIndex = 195
        Me.LblEht1Tab2NFl.Text = "Nutzfläche "
        Me.LblEht1Tab2NFl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2QM
        '
        Me.LblEht1Tab2QM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2QM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2QM.Location = New System.Drawing.Point(11, 92)
        Me.LblEht1Tab2QM.Name = "LblEht1Tab2QM"
        Me.LblEht1Tab2QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2QM.Size = New System.Drawing.Size(157, 19)
        Me.LblEht1Tab2QM.TabIndex = 194
        Me.LblEht1Tab2QM.Text = "QM-Fläche "
        Me.LblEht1Tab2QM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab2EhtAnz
        '
        Me.LblEht1Tab2EhtAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab2EhtAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab2EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab2EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab2EhtAnz.Location = New System.Drawing.Point(11, 69)
        Me.LblEht1Tab2EhtAnz.Name = "LblEht1Tab2EhtAnz"
        Me.LblEht1Tab2EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab2EhtAnz.Size = New System.Drawing.Size(156, 20)
        Me.LblEht1Tab2EhtAnz.TabIndex = 193
        Me.LblEht1Tab2EhtAnz.Text = "Wohnungsanzahl "
        Me.LblEht1Tab2EhtAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers3SchlHilfe)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers2SchlHilfe)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3Ueb1Hilfe)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers1BisHilfe)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers1SchlHilfe)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers3Bis)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers3Von)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers3Anz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers3Schl)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers2Bis)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers2Von)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers2Anz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers2Schl)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers1Bis)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers1Von)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers1Anz)
        Me.TabPage3.Controls.Add(Me.LblEht1Tab3UebPers1Schl)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers3cEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers3bEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers3aEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers3cBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers3bBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers3aBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers2cEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers2bEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers2aEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers2cBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers2bBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers2aBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers1cEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers1bEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers1aEnd)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers1cBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers1bBeg)
        Me.TabPage3.Controls.Add(Me.DTPEht1Tab3Pers1aBeg)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers3cAnz)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers3bAnz)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers3aAnz)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers2cAnz)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers2bAnz)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers2aAnz)
        Me.TabPage3.Controls.Add(Me.TxtEht1Tab3Pers1cAnz)
    End Sub
End Class
