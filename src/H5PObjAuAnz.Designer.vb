<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PObjAuAnz
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuObjAuAnzEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblObjAuAnzUeb1 = New System.Windows.Forms.Label()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.LblObjAuAnzUeb2 = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        'MenuStrip2
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuObjAuAnzEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(9, 2, 0, 2)
        Me.MenuStrip2.Size = New System.Drawing.Size(1018, 31)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        'MnuObjAuAnzEnde
        Me.MnuObjAuAnzEnde.Name = "MnuObjAuAnzEnde"
        Me.MnuObjAuAnzEnde.Size = New System.Drawing.Size(79, 27)
        Me.MnuObjAuAnzEnde.Text = "Schließen"
        'LblObjAuAnzUeb1
        Me.LblObjAuAnzUeb1.BackColor = System.Drawing.Color.White
        Me.LblObjAuAnzUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuAnzUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblObjAuAnzUeb1.Location = New System.Drawing.Point(13, 46)
        Me.LblObjAuAnzUeb1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuAnzUeb1.Name = "LblObjAuAnzUeb1"
        Me.LblObjAuAnzUeb1.Size = New System.Drawing.Size(848, 33)
        Me.LblObjAuAnzUeb1.TabIndex = 5
        Me.LblObjAuAnzUeb1.Text = "LblObjAuAnzUeb1"
        Me.LblObjAuAnzUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ListViewAnzeige
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(13, 134)
        Me.ListViewAnzeige.MultiSelect = False
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(849, 144)
        Me.ListViewAnzeige.TabIndex = 112
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        'LblObjAuAnzUeb2
        Me.LblObjAuAnzUeb2.BackColor = System.Drawing.Color.White
        Me.LblObjAuAnzUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuAnzUeb2.ForeColor = System.Drawing.Color.Black
        Me.LblObjAuAnzUeb2.Location = New System.Drawing.Point(12, 91)
        Me.LblObjAuAnzUeb2.Name = "LblObjAuAnzUeb2"
        Me.LblObjAuAnzUeb2.Size = New System.Drawing.Size(850, 24)
        Me.LblObjAuAnzUeb2.TabIndex = 115
        Me.LblObjAuAnzUeb2.Text = "LblObjAuAnzUeb2"
        Me.LblObjAuAnzUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'H5PObjAuAnz
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 634)
        Me.Controls.Add(Me.LblObjAuAnzUeb2)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.LblObjAuAnzUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "H5PObjAuAnz"
        Me.Text = "H5PObjAuAnz  Ausgaben für das Haus"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuObjAuAnzEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblObjAuAnzUeb1 As System.Windows.Forms.Label
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblObjAuAnzUeb2 As System.Windows.Forms.Label
End Class
