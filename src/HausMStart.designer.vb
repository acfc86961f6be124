Partial Class HausMStart
    Inherits System.Windows.Forms.Form

    Public WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAusEinz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAusMwSt As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip

End Class
