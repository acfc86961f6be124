<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PObj1Anz
#Region "Vom Windows Form-Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub
	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
	Public WithEvents LstObj1Anzeige As System.Windows.Forms.ListBox
	Public WithEvents LblObj1AnzUeb1 As System.Windows.Forms.Label
	Public WithEvents MnuObj1AnzEnde As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PObj1Anz))
        Me.LstObj1Anzeige = New System.Windows.Forms.ListBox()
        Me.LblObj1AnzUeb1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuObj1AnzEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LblObj1AnzUeb2 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstObj1Anzeige
        '
        Me.LstObj1Anzeige.BackColor = System.Drawing.SystemColors.Window
        Me.LstObj1Anzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstObj1Anzeige.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstObj1Anzeige.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstObj1Anzeige.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstObj1Anzeige.HorizontalScrollbar = True
        Me.LstObj1Anzeige.ItemHeight = 20
        Me.LstObj1Anzeige.Location = New System.Drawing.Point(21, 90)
        Me.LstObj1Anzeige.Name = "LstObj1Anzeige"
        Me.LstObj1Anzeige.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LstObj1Anzeige.Size = New System.Drawing.Size(627, 242)
        Me.LstObj1Anzeige.TabIndex = 0
        '
        'LblObj1AnzUeb1
        '
        Me.LblObj1AnzUeb1.BackColor = System.Drawing.Color.White
        Me.LblObj1AnzUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1AnzUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1AnzUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblObj1AnzUeb1.Location = New System.Drawing.Point(21, 37)
        Me.LblObj1AnzUeb1.Name = "LblObj1AnzUeb1"
        Me.LblObj1AnzUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1AnzUeb1.Size = New System.Drawing.Size(629, 22)
        Me.LblObj1AnzUeb1.TabIndex = 3
        Me.LblObj1AnzUeb1.Text = "LblObj1AnzUeb1"
        Me.LblObj1AnzUeb1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuObj1AnzEnde})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(697, 28)
        Me.MenuStrip1.TabIndex = 4
        '
        'MnuObj1AnzEnde
        '
        Me.MnuObj1AnzEnde.Name = "MnuObj1AnzEnde"
        Me.MnuObj1AnzEnde.Size = New System.Drawing.Size(84, 24)
        Me.MnuObj1AnzEnde.Text = "Schließen"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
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
        'LblObj1AnzUeb2
        '
        Me.LblObj1AnzUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1AnzUeb2.Location = New System.Drawing.Point(21, 59)
        Me.LblObj1AnzUeb2.Name = "LblObj1AnzUeb2"
        Me.LblObj1AnzUeb2.Size = New System.Drawing.Size(627, 25)
        Me.LblObj1AnzUeb2.TabIndex = 5
        Me.LblObj1AnzUeb2.Text = "LblObj1AnzUeb2"
        Me.LblObj1AnzUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PObj1Anz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(697, 459)
        Me.Controls.Add(Me.LblObj1AnzUeb2)
        Me.Controls.Add(Me.LstObj1Anzeige)
        Me.Controls.Add(Me.LblObj1AnzUeb1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(205, 210)
        Me.MinimizeBox = False
        Me.Name = "H5PObj1Anz"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PObj1Anz  Haus-Stammdaten anzeigen "
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
	Friend WithEvents LblObj1AnzUeb2 As System.Windows.Forms.Label
#End Region
End Class
