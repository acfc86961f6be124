<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PSich2
#Region "Vom Windows Form Designer generierter Code "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Das Formular überschreibt den Löschvorgang der Basisklasse und reinigt die Komponentenliste.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public WithEvents LblSich2Ueb1 As System.Windows.Forms.Label
    Public WithEvents LblSich2EchtLw3 As System.Windows.Forms.Label
    Public WithEvents LblSich2EchtLw2 As System.Windows.Forms.Label
    Public WithEvents LblSich2EchtLw1 As System.Windows.Forms.Label
    Public WithEvents LblSich2SichLw As System.Windows.Forms.Label
    Public WithEvents MnuSich2Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Sie kann mit dem Windows Form-Designer bearbeitet werden.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LblSich2Ueb1 = New System.Windows.Forms.Label
        Me.LblSich2EchtLw3 = New System.Windows.Forms.Label
        Me.LblSich2EchtLw2 = New System.Windows.Forms.Label
        Me.LblSich2EchtLw1 = New System.Windows.Forms.Label
        Me.LblSich2SichLw = New System.Windows.Forms.Label
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuSich2SichOrdnerLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich2Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonSich2Start = New System.Windows.Forms.Button
        Me.LblSich2EchtLw3Hilfe = New System.Windows.Forms.Label
        Me.LblSich2SichLwHilfe = New System.Windows.Forms.Label
        Me.LblListViewSichDirHilfe = New System.Windows.Forms.Label
        Me.ListViewSichObjNr = New System.Windows.Forms.ListView
        Me.ListViewEchtObjNr = New System.Windows.Forms.ListView
        Me.ListViewSichLw = New System.Windows.Forms.ListView
        Me.ListViewSichDir = New System.Windows.Forms.ListView
        Me.LblSich2SichObjNr = New System.Windows.Forms.Label
        Me.LblListViewSichObjNrLeer = New System.Windows.Forms.Label
        Me.LblListViewSichDirLeer = New System.Windows.Forms.Label
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblSich2Ueb1
        '
        Me.LblSich2Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblSich2Ueb1.Location = New System.Drawing.Point(5, 38)
        Me.LblSich2Ueb1.Name = "LblSich2Ueb1"
        Me.LblSich2Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2Ueb1.Size = New System.Drawing.Size(681, 19)
        Me.LblSich2Ueb1.TabIndex = 13
        Me.LblSich2Ueb1.Text = "LblSich2Ueb1"
        Me.LblSich2Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSich2EchtLw3
        '
        Me.LblSich2EchtLw3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2EchtLw3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2EchtLw3.ForeColor = System.Drawing.Color.Black
        Me.LblSich2EchtLw3.Location = New System.Drawing.Point(492, 154)
        Me.LblSich2EchtLw3.Name = "LblSich2EchtLw3"
        Me.LblSich2EchtLw3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2EchtLw3.Size = New System.Drawing.Size(198, 25)
        Me.LblSich2EchtLw3.TabIndex = 9
        Me.LblSich2EchtLw3.Text = "LblSich2EchtLw3"
        Me.LblSich2EchtLw3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSich2EchtLw2
        '
        Me.LblSich2EchtLw2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2EchtLw2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2EchtLw2.ForeColor = System.Drawing.Color.Black
        Me.LblSich2EchtLw2.Location = New System.Drawing.Point(492, 113)
        Me.LblSich2EchtLw2.Name = "LblSich2EchtLw2"
        Me.LblSich2EchtLw2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2EchtLw2.Size = New System.Drawing.Size(211, 23)
        Me.LblSich2EchtLw2.TabIndex = 8
        Me.LblSich2EchtLw2.Text = "LblSich2EchtLw2"
        Me.LblSich2EchtLw2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSich2EchtLw1
        '
        Me.LblSich2EchtLw1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2EchtLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2EchtLw1.ForeColor = System.Drawing.Color.Black
        Me.LblSich2EchtLw1.Location = New System.Drawing.Point(492, 80)
        Me.LblSich2EchtLw1.Name = "LblSich2EchtLw1"
        Me.LblSich2EchtLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2EchtLw1.Size = New System.Drawing.Size(211, 19)
        Me.LblSich2EchtLw1.TabIndex = 7
        Me.LblSich2EchtLw1.Text = "LblSich2EchtLw1   Original-HausM-Verzeichnis:"
        Me.LblSich2EchtLw1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSich2SichLw
        '
        Me.LblSich2SichLw.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2SichLw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2SichLw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2SichLw.ForeColor = System.Drawing.Color.Black
        Me.LblSich2SichLw.Location = New System.Drawing.Point(6, 57)
        Me.LblSich2SichLw.Name = "LblSich2SichLw"
        Me.LblSich2SichLw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2SichLw.Size = New System.Drawing.Size(338, 42)
        Me.LblSich2SichLw.TabIndex = 4
        Me.LblSich2SichLw.Text = " Eingabe-Sicherungs-Ordner markieren ! "
        Me.LblSich2SichLw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSich2SichOrdnerLoe, Me.MnuAnsicht, Me.MnuSich2Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(733, 28)
        Me.MenuStrip2.TabIndex = 14
        '
        'MnuSich2SichOrdnerLoe
        '
        Me.MnuSich2SichOrdnerLoe.Name = "MnuSich2SichOrdnerLoe"
        Me.MnuSich2SichOrdnerLoe.Size = New System.Drawing.Size(257, 24)
        Me.MnuSich2SichOrdnerLoe.Text = "markierte Sicherungsordner löschen"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator11, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator12, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MnuSich2Ende
        '
        Me.MnuSich2Ende.Name = "MnuSich2Ende"
        Me.MnuSich2Ende.Size = New System.Drawing.Size(54, 24)
        Me.MnuSich2Ende.Text = "Ende"
        '
        'ButtonSich2Start
        '
        Me.ButtonSich2Start.BackColor = System.Drawing.Color.White
        Me.ButtonSich2Start.ForeColor = System.Drawing.Color.Black
        Me.ButtonSich2Start.Location = New System.Drawing.Point(468, 359)
        Me.ButtonSich2Start.Name = "ButtonSich2Start"
        Me.ButtonSich2Start.Size = New System.Drawing.Size(304, 26)
        Me.ButtonSich2Start.TabIndex = 16
        Me.ButtonSich2Start.Text = "Rücksicherung starten für alle Häuser"
        Me.ButtonSich2Start.UseVisualStyleBackColor = False
        '
        'LblSich2EchtLw3Hilfe
        '
        Me.LblSich2EchtLw3Hilfe.BackColor = System.Drawing.Color.White
        Me.LblSich2EchtLw3Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw3Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSich2EchtLw3Hilfe.Location = New System.Drawing.Point(702, 153)
        Me.LblSich2EchtLw3Hilfe.Name = "LblSich2EchtLw3Hilfe"
        Me.LblSich2EchtLw3Hilfe.Size = New System.Drawing.Size(31, 24)
        Me.LblSich2EchtLw3Hilfe.TabIndex = 17
        Me.LblSich2EchtLw3Hilfe.Text = "?"
        Me.LblSich2EchtLw3Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSich2SichLwHilfe
        '
        Me.LblSich2SichLwHilfe.BackColor = System.Drawing.Color.White
        Me.LblSich2SichLwHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2SichLwHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSich2SichLwHilfe.Location = New System.Drawing.Point(350, 62)
        Me.LblSich2SichLwHilfe.Name = "LblSich2SichLwHilfe"
        Me.LblSich2SichLwHilfe.Size = New System.Drawing.Size(39, 24)
        Me.LblSich2SichLwHilfe.TabIndex = 18
        Me.LblSich2SichLwHilfe.Text = "?"
        Me.LblSich2SichLwHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewSichDirHilfe
        '
        Me.LblListViewSichDirHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewSichDirHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewSichDirHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewSichDirHilfe.Location = New System.Drawing.Point(350, 156)
        Me.LblListViewSichDirHilfe.Name = "LblListViewSichDirHilfe"
        Me.LblListViewSichDirHilfe.Size = New System.Drawing.Size(39, 23)
        Me.LblListViewSichDirHilfe.TabIndex = 19
        Me.LblListViewSichDirHilfe.Text = "?"
        Me.LblListViewSichDirHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewSichObjNr
        '
        Me.ListViewSichObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewSichObjNr.GridLines = True
        Me.ListViewSichObjNr.HideSelection = False
        Me.ListViewSichObjNr.Location = New System.Drawing.Point(9, 356)
        Me.ListViewSichObjNr.MultiSelect = False
        Me.ListViewSichObjNr.Name = "ListViewSichObjNr"
        Me.ListViewSichObjNr.Size = New System.Drawing.Size(319, 59)
        Me.ListViewSichObjNr.TabIndex = 22
        Me.ListViewSichObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewSichObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewEchtObjNr
        '
        Me.ListViewEchtObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEchtObjNr.GridLines = True
        Me.ListViewEchtObjNr.HideSelection = False
        Me.ListViewEchtObjNr.Location = New System.Drawing.Point(492, 199)
        Me.ListViewEchtObjNr.MultiSelect = False
        Me.ListViewEchtObjNr.Name = "ListViewEchtObjNr"
        Me.ListViewEchtObjNr.Size = New System.Drawing.Size(191, 154)
        Me.ListViewEchtObjNr.TabIndex = 23
        Me.ListViewEchtObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEchtObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewSichLw
        '
        Me.ListViewSichLw.BackColor = System.Drawing.Color.White
        Me.ListViewSichLw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewSichLw.FullRowSelect = True
        Me.ListViewSichLw.GridLines = True
        Me.ListViewSichLw.HideSelection = False
        Me.ListViewSichLw.Location = New System.Drawing.Point(5, 102)
        Me.ListViewSichLw.MultiSelect = False
        Me.ListViewSichLw.Name = "ListViewSichLw"
        Me.ListViewSichLw.Size = New System.Drawing.Size(323, 34)
        Me.ListViewSichLw.TabIndex = 24
        Me.ListViewSichLw.UseCompatibleStateImageBehavior = False
        Me.ListViewSichLw.View = System.Windows.Forms.View.Details
        '
        'ListViewSichDir
        '
        Me.ListViewSichDir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewSichDir.FullRowSelect = True
        Me.ListViewSichDir.GridLines = True
        Me.ListViewSichDir.HideSelection = False
        Me.ListViewSichDir.Location = New System.Drawing.Point(0, 153)
        Me.ListViewSichDir.MultiSelect = False
        Me.ListViewSichDir.Name = "ListViewSichDir"
        Me.ListViewSichDir.Size = New System.Drawing.Size(328, 97)
        Me.ListViewSichDir.TabIndex = 25
        Me.ListViewSichDir.UseCompatibleStateImageBehavior = False
        Me.ListViewSichDir.View = System.Windows.Forms.View.Details
        '
        'LblSich2SichObjNr
        '
        Me.LblSich2SichObjNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2SichObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2SichObjNr.Location = New System.Drawing.Point(12, 326)
        Me.LblSich2SichObjNr.Name = "LblSich2SichObjNr"
        Me.LblSich2SichObjNr.Size = New System.Drawing.Size(316, 27)
        Me.LblSich2SichObjNr.TabIndex = 26
        Me.LblSich2SichObjNr.Text = "LblSich2SichObjNr"
        Me.LblSich2SichObjNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblListViewSichObjNrLeer
        '
        Me.LblListViewSichObjNrLeer.AutoSize = True
        Me.LblListViewSichObjNrLeer.BackColor = System.Drawing.Color.White
        Me.LblListViewSichObjNrLeer.Location = New System.Drawing.Point(122, 418)
        Me.LblListViewSichObjNrLeer.Name = "LblListViewSichObjNrLeer"
        Me.LblListViewSichObjNrLeer.Size = New System.Drawing.Size(195, 18)
        Me.LblListViewSichObjNrLeer.TabIndex = 29
        Me.LblListViewSichObjNrLeer.Text = "LblListViewSichObjNrLeer"
        Me.LblListViewSichObjNrLeer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewSichDirLeer
        '
        Me.LblListViewSichDirLeer.AutoSize = True
        Me.LblListViewSichDirLeer.BackColor = System.Drawing.Color.White
        Me.LblListViewSichDirLeer.Location = New System.Drawing.Point(94, 253)
        Me.LblListViewSichDirLeer.Name = "LblListViewSichDirLeer"
        Me.LblListViewSichDirLeer.Size = New System.Drawing.Size(174, 18)
        Me.LblListViewSichDirLeer.TabIndex = 30
        Me.LblListViewSichDirLeer.Text = "LblListViewSichDirLeer"
        Me.LblListViewSichDirLeer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PSich2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 528)
        Me.Controls.Add(Me.LblListViewSichDirLeer)
        Me.Controls.Add(Me.LblListViewSichObjNrLeer)
        Me.Controls.Add(Me.LblSich2SichObjNr)
        Me.Controls.Add(Me.ListViewSichDir)
        Me.Controls.Add(Me.ListViewSichLw)
        Me.Controls.Add(Me.ListViewEchtObjNr)
        Me.Controls.Add(Me.ListViewSichObjNr)
        Me.Controls.Add(Me.LblListViewSichDirHilfe)
        Me.Controls.Add(Me.LblSich2SichLwHilfe)
        Me.Controls.Add(Me.LblSich2EchtLw3Hilfe)
        Me.Controls.Add(Me.ButtonSich2Start)
        Me.Controls.Add(Me.LblSich2Ueb1)
        Me.Controls.Add(Me.LblSich2EchtLw3)
        Me.Controls.Add(Me.LblSich2EchtLw2)
        Me.Controls.Add(Me.LblSich2EchtLw1)
        Me.Controls.Add(Me.LblSich2SichLw)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(161, 164)
        Me.MinimizeBox = False
        Me.Name = "H5PSich2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PSich2  Rücksicherung"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSich2Start As System.Windows.Forms.Button
    Friend WithEvents LblSich2EchtLw3Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblSich2SichLwHilfe As System.Windows.Forms.Label
    Friend WithEvents LblListViewSichDirHilfe As System.Windows.Forms.Label
    Friend WithEvents ListViewSichObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewEchtObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewSichLw As System.Windows.Forms.ListView
    Friend WithEvents ListViewSichDir As System.Windows.Forms.ListView
    Friend WithEvents LblSich2SichObjNr As System.Windows.Forms.Label
    Friend WithEvents LblListViewSichObjNrLeer As System.Windows.Forms.Label
    Friend WithEvents LblListViewSichDirLeer As System.Windows.Forms.Label
    Friend WithEvents MnuSich2SichOrdnerLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
