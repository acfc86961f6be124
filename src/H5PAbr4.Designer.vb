Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Public WithEvents MnuAbr4ZusZ5 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ123 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ234 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ345 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZaehl15 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusAnz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
