Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblEht1Tab4Ueb2ObjSuHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab4Ueb2EhtHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab4Ueb2ObjBezHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3Ueb1Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebZ15BezHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1SpEnde As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebVerteiler As System.Windows.Forms.Label
    Friend WithEvents ButtonEht1Abbruch As System.Windows.Forms.Button
    Friend WithEvents LblEht1Tab3UebPers3SchlHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2SchlHilfe As System.Windows.Forms.Label
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents LblListViewObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblListViewEhtNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1LastAbrJN As System.Windows.Forms.Label
    Friend WithEvents RadioEht1Tab1LastAbrN As System.Windows.Forms.RadioButton
    Friend WithEvents RadioEht1Tab1LastAbrJ As System.Windows.Forms.RadioButton
    Friend WithEvents LblEht1Tab1LastAbrJNHilfe As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1LastBkBez As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1LastBkBez As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1LastBkIBAN As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1LastBkIBAN As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1LastBkInh As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1LastBkInh As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1LastBkBIC As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1LastBkBIC As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0Termi2Hilfe As System.Windows.Forms.Label
    Friend WithEvents PanelEht1Tab0LeerJN As System.Windows.Forms.Panel
    Friend WithEvents PanelEht1Tab1LastAbrJN As System.Windows.Forms.Panel
    Friend WithEvents PanelEht1Tab1GewerbeMwStJN As System.Windows.Forms.Panel
    Public WithEvents MnuEht1Erf As System.Windows.Forms.ToolStripMenuItem
End Class
