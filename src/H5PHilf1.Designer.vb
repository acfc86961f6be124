<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PHilf1
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuHilf1Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblHilf1Ueb1 = New System.Windows.Forms.Label()
        Me.TxtHilf1 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHilf1Ende})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MnuHilf1Ende.Name = "MnuHilf1Ende"
        Me.MnuHilf1Ende.Text = "Ende"
        Me.LblHilf1Ueb1.Name = "LblHilf1Ueb1"
        Me.LblHilf1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHilf1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TxtHilf1.Name = "TxtHilf1"
        Me.TxtHilf1.Multiline = True
        Me.TxtHilf1.ReadOnly = True
        Me.TxtHilf1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtHilf1.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.TxtHilf1)
        Me.Controls.Add(Me.LblHilf1Ueb1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.KeyPreview = True
        Me.Name = "H5PHilf1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PHilf1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuHilf1Ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblHilf1Ueb1 As System.Windows.Forms.Label
    Friend WithEvents TxtHilf1 As System.Windows.Forms.TextBox
End Class
