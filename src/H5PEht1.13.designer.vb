Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Public WithEvents MnuEht1Loe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEht1DruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckerSchrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEht1Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtEht1Tab1LKMiete As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1LKMiete As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1LGSMiete As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1SummeBetr As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1Summe As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1LNK As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1LNK As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1LGSMiete As System.Windows.Forms.TextBox
    Friend WithEvents TxtEht1Tab1VNK As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1VNK As System.Windows.Forms.Label
End Class
