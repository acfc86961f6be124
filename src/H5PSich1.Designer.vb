<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PSich1
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents LblSich1Ueb1 As System.Windows.Forms.Label
	Public WithEvents LblSich1SichObj2 As System.Windows.Forms.Label
	Public WithEvents LblSich1EchtLw2 As System.Windows.Forms.Label
	Public WithEvents LblSich1EchtLw1 As System.Windows.Forms.Label
	Public WithEvents LblSich1SichObj1 As System.Windows.Forms.Label
	Public WithEvents LblSich1SichLw1 As System.Windows.Forms.Label
	Public WithEvents MnuSich1Ende As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblSich1Ueb1 = New System.Windows.Forms.Label
		Me.LblSich1SichObj2 = New System.Windows.Forms.Label
		Me.LblSich1EchtLw2 = New System.Windows.Forms.Label
		Me.LblSich1EchtLw1 = New System.Windows.Forms.Label
		Me.LblSich1SichObj1 = New System.Windows.Forms.Label
		Me.LblSich1SichLw1 = New System.Windows.Forms.Label
		Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
		Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
		Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
		Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
		Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
		Me.MnuSich1Ende = New System.Windows.Forms.ToolStripMenuItem
		Me.LblListViewEchtObjNrHilfe = New System.Windows.Forms.Label
		Me.LblSich1SichObj1Hilfe = New System.Windows.Forms.Label
		Me.ButtonSich1Start = New System.Windows.Forms.Button
		Me.LblSich1SichLw1Hilfe = New System.Windows.Forms.Label
		Me.ListViewEchtObjNr = New System.Windows.Forms.ListView
		Me.ListViewSichObjNr = New System.Windows.Forms.ListView
		Me.ListViewSichLw = New System.Windows.Forms.ListView
		Me.MenuStrip2.SuspendLayout()
		Me.SuspendLayout()
		Me.LblSich1Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1Ueb1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1Ueb1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1Ueb1.Location = New System.Drawing.Point(12, 35)
		Me.LblSich1Ueb1.Name = "LblSich1Ueb1"
		Me.LblSich1Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1Ueb1.Size = New System.Drawing.Size(697, 23)
		Me.LblSich1Ueb1.TabIndex = 14
		Me.LblSich1Ueb1.Text = "LblSich1Ueb1"
		Me.LblSich1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.LblSich1SichObj2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1SichObj2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichObj2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1SichObj2.ForeColor = System.Drawing.Color.Black
		Me.LblSich1SichObj2.Location = New System.Drawing.Point(373, 219)
		Me.LblSich1SichObj2.Name = "LblSich1SichObj2"
		Me.LblSich1SichObj2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1SichObj2.Size = New System.Drawing.Size(236, 19)
		Me.LblSich1SichObj2.TabIndex = 12
		Me.LblSich1SichObj2.Text = "LblSich1SichObj2"
		Me.LblSich1EchtLw2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1EchtLw2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1EchtLw2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1EchtLw2.ForeColor = System.Drawing.Color.Black
		Me.LblSich1EchtLw2.Location = New System.Drawing.Point(12, 81)
		Me.LblSich1EchtLw2.Name = "LblSich1EchtLw2"
		Me.LblSich1EchtLw2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1EchtLw2.Size = New System.Drawing.Size(290, 27)
		Me.LblSich1EchtLw2.TabIndex = 10
		Me.LblSich1EchtLw2.Text = "LblSich1EchtLw2"
		Me.LblSich1EchtLw1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1EchtLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1EchtLw1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1EchtLw1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1EchtLw1.Location = New System.Drawing.Point(12, 58)
		Me.LblSich1EchtLw1.Name = "LblSich1EchtLw1"
		Me.LblSich1EchtLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1EchtLw1.Size = New System.Drawing.Size(290, 23)
		Me.LblSich1EchtLw1.TabIndex = 7
		Me.LblSich1EchtLw1.Text = "LblSich1EchtLw1 "
		Me.LblSich1SichObj1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1SichObj1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichObj1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1SichObj1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1SichObj1.Location = New System.Drawing.Point(373, 200)
		Me.LblSich1SichObj1.Name = "LblSich1SichObj1"
		Me.LblSich1SichObj1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1SichObj1.Size = New System.Drawing.Size(236, 19)
		Me.LblSich1SichObj1.TabIndex = 6
		Me.LblSich1SichObj1.Text = "LblSich1SichObj1"
		Me.LblSich1SichLw1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1SichLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichLw1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1SichLw1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1SichLw1.Location = New System.Drawing.Point(371, 64)
		Me.LblSich1SichLw1.Name = "LblSich1SichLw1"
		Me.LblSich1SichLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1SichLw1.Size = New System.Drawing.Size(276, 35)
		Me.LblSich1SichLw1.TabIndex = 4
		Me.LblSich1SichLw1.Text = "LblSich1SichLw1"
		Me.MenuStrip2.AutoSize = False
		Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
		Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsicht, Me.MnuSich1Ende})
		Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip2.Name = "MenuStrip2"
		Me.MenuStrip2.ShowItemToolTips = True
		Me.MenuStrip2.Size = New System.Drawing.Size(763, 28)
		Me.MenuStrip2.TabIndex = 15
		Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator11, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator12, Me.MnuAnsichtBsFontMenus})
		Me.MnuAnsicht.Name = "MnuAnsicht"
		Me.MnuAnsicht.Size = New System.Drawing.Size(69, 24)
		Me.MnuAnsicht.Text = "Ansicht"
		Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
		Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
		Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
		Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
		Me.ToolStripSeparator11.Size = New System.Drawing.Size(327, 6)
		Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
		Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
		Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
		Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
		Me.ToolStripSeparator12.Size = New System.Drawing.Size(327, 6)
		Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
		Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
		Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
		Me.MnuSich1Ende.Name = "MnuSich1Ende"
		Me.MnuSich1Ende.Size = New System.Drawing.Size(58, 24)
		Me.MnuSich1Ende.Text = "Ende "
		Me.LblListViewEchtObjNrHilfe.BackColor = System.Drawing.Color.White
		Me.LblListViewEchtObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblListViewEchtObjNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblListViewEchtObjNrHilfe.Location = New System.Drawing.Point(308, 122)
		Me.LblListViewEchtObjNrHilfe.Name = "LblListViewEchtObjNrHilfe"
		Me.LblListViewEchtObjNrHilfe.Size = New System.Drawing.Size(19, 22)
		Me.LblListViewEchtObjNrHilfe.TabIndex = 16
		Me.LblListViewEchtObjNrHilfe.Text = "?"
		Me.LblListViewEchtObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.LblSich1SichObj1Hilfe.BackColor = System.Drawing.Color.White
		Me.LblSich1SichObj1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichObj1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblSich1SichObj1Hilfe.Location = New System.Drawing.Point(636, 201)
		Me.LblSich1SichObj1Hilfe.Name = "LblSich1SichObj1Hilfe"
		Me.LblSich1SichObj1Hilfe.Size = New System.Drawing.Size(39, 18)
		Me.LblSich1SichObj1Hilfe.TabIndex = 18
		Me.LblSich1SichObj1Hilfe.Text = "?"
		Me.LblSich1SichObj1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ButtonSich1Start.BackColor = System.Drawing.Color.White
		Me.ButtonSich1Start.Location = New System.Drawing.Point(218, 412)
		Me.ButtonSich1Start.Name = "ButtonSich1Start"
		Me.ButtonSich1Start.Size = New System.Drawing.Size(315, 27)
		Me.ButtonSich1Start.TabIndex = 3
		Me.ButtonSich1Start.Text = "&Sicherung starten für alle Häuser"
		Me.ButtonSich1Start.UseVisualStyleBackColor = False
		Me.LblSich1SichLw1Hilfe.BackColor = System.Drawing.Color.White
		Me.LblSich1SichLw1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichLw1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblSich1SichLw1Hilfe.Location = New System.Drawing.Point(656, 62)
		Me.LblSich1SichLw1Hilfe.Name = "LblSich1SichLw1Hilfe"
		Me.LblSich1SichLw1Hilfe.Size = New System.Drawing.Size(39, 22)
		Me.LblSich1SichLw1Hilfe.TabIndex = 19
		Me.LblSich1SichLw1Hilfe.Text = "?"
		Me.LblSich1SichLw1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ListViewEchtObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewEchtObjNr.GridLines = True
		Me.ListViewEchtObjNr.HideSelection = False
		Me.ListViewEchtObjNr.Location = New System.Drawing.Point(12, 122)
		Me.ListViewEchtObjNr.MultiSelect = False
		Me.ListViewEchtObjNr.Name = "ListViewEchtObjNr"
		Me.ListViewEchtObjNr.Size = New System.Drawing.Size(290, 97)
		Me.ListViewEchtObjNr.TabIndex = 5
		Me.ListViewEchtObjNr.UseCompatibleStateImageBehavior = False
		Me.ListViewEchtObjNr.View = System.Windows.Forms.View.Details
		Me.ListViewSichObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewSichObjNr.GridLines = True
		Me.ListViewSichObjNr.HideSelection = False
		Me.ListViewSichObjNr.Location = New System.Drawing.Point(373, 241)
		Me.ListViewSichObjNr.MultiSelect = False
		Me.ListViewSichObjNr.Name = "ListViewSichObjNr"
		Me.ListViewSichObjNr.Size = New System.Drawing.Size(236, 44)
		Me.ListViewSichObjNr.TabIndex = 23
		Me.ListViewSichObjNr.UseCompatibleStateImageBehavior = False
		Me.ListViewSichObjNr.View = System.Windows.Forms.View.Details
		Me.ListViewSichLw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewSichLw.FullRowSelect = True
		Me.ListViewSichLw.GridLines = True
		Me.ListViewSichLw.HideSelection = False
		Me.ListViewSichLw.Location = New System.Drawing.Point(373, 102)
		Me.ListViewSichLw.MultiSelect = False
		Me.ListViewSichLw.Name = "ListViewSichLw"
		Me.ListViewSichLw.Size = New System.Drawing.Size(274, 52)
		Me.ListViewSichLw.TabIndex = 24
		Me.ListViewSichLw.UseCompatibleStateImageBehavior = False
		Me.ListViewSichLw.View = System.Windows.Forms.View.Details
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(763, 487)
		Me.Controls.Add(Me.ListViewSichLw)
		Me.Controls.Add(Me.ListViewSichObjNr)
		Me.Controls.Add(Me.ListViewEchtObjNr)
		Me.Controls.Add(Me.LblSich1SichLw1Hilfe)
		Me.Controls.Add(Me.ButtonSich1Start)
		Me.Controls.Add(Me.MenuStrip2)
		Me.Controls.Add(Me.LblSich1SichObj1Hilfe)
		Me.Controls.Add(Me.LblListViewEchtObjNrHilfe)
		Me.Controls.Add(Me.LblSich1Ueb1)
		Me.Controls.Add(Me.LblSich1SichObj2)
		Me.Controls.Add(Me.LblSich1EchtLw2)
		Me.Controls.Add(Me.LblSich1EchtLw1)
		Me.Controls.Add(Me.LblSich1SichObj1)
		Me.Controls.Add(Me.LblSich1SichLw1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(196, 230)
		Me.MinimizeBox = False
		Me.Name = "H5PSich1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "H5PSich1  Sicherung"
		Me.MenuStrip2.ResumeLayout(False)
		Me.MenuStrip2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents LblListViewEchtObjNrHilfe As System.Windows.Forms.Label
	Friend WithEvents LblSich1SichObj1Hilfe As System.Windows.Forms.Label
	Friend WithEvents ButtonSich1Start As System.Windows.Forms.Button
	Friend WithEvents LblSich1SichLw1Hilfe As System.Windows.Forms.Label
	Friend WithEvents ListViewEchtObjNr As System.Windows.Forms.ListView
	Friend WithEvents ListViewSichObjNr As System.Windows.Forms.ListView
	Friend WithEvents ListViewSichLw As System.Windows.Forms.ListView
	Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
