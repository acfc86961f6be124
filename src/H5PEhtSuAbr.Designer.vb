<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PEhtSuAbr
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
        Me.MnuEhtSuAbrEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblEhtSuAbrUeb1 = New System.Windows.Forms.Label()
        Me.LblEhtSuAbrUeb2 = New System.Windows.Forms.Label()
        Me.ListViewEhtSuAbr = New System.Windows.Forms.ListView()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEhtSuAbrEnde})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MnuEhtSuAbrEnde.Name = "MnuEhtSuAbrEnde"
        Me.MnuEhtSuAbrEnde.Text = "Schließen"
        Me.LblEhtSuAbrUeb1.Name = "LblEhtSuAbrUeb1"
        Me.LblEhtSuAbrUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEhtSuAbrUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblEhtSuAbrUeb2.Name = "LblEhtSuAbrUeb2"
        Me.LblEhtSuAbrUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEhtSuAbrUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ListViewEhtSuAbr.Name = "ListViewEhtSuAbr"
        Me.ListViewEhtSuAbr.FullRowSelect = True
        Me.ListViewEhtSuAbr.GridLines = True
        Me.ListViewEhtSuAbr.HideSelection = False
        Me.ListViewEhtSuAbr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtSuAbr.View = System.Windows.Forms.View.Details
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.ListViewEhtSuAbr)
        Me.Controls.Add(Me.LblEhtSuAbrUeb2)
        Me.Controls.Add(Me.LblEhtSuAbrUeb1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.KeyPreview = True
        Me.Name = "H5PEhtSuAbr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PEhtSuAbr"
        Me.MenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuEhtSuAbrEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblEhtSuAbrUeb1 As System.Windows.Forms.Label
    Friend WithEvents LblEhtSuAbrUeb2 As System.Windows.Forms.Label
    Friend WithEvents ListViewEhtSuAbr As System.Windows.Forms.ListView
End Class
