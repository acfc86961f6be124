Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblEht1Tab0Ort As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0PLZ As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab0EMail2 As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab0EMail2 As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab0Handy2 As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab0EMail1 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0EhtNr2Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0EhtNr1Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0EhtArtHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0LeerJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0VEndHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0VBegHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0CodeHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0Termi1Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1GewerbeMwStJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebEhtLinksHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebObjSuLinksHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebZ15VerbrauchHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1Bis As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1Von As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1Anz As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1Schl As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers3Bis As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers3Von As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers3Anz As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers3Schl As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Bis As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Von As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Anz As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Schl As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1SchlHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1BisHilfe As System.Windows.Forms.Label
End Class
