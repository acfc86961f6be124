Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtEht1Tab0Bem1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Bem2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Lage As System.Windows.Forms.TextBox
    Public WithEvents CboEht1Tab0EhtArt As System.Windows.Forms.ComboBox
    Public WithEvents TxtEht1Tab0EhtNr2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0EhtNr1 As System.Windows.Forms.TextBox
    Public WithEvents TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents RadioEht1Tab1GewerbeMwStN As System.Windows.Forms.RadioButton
    Public WithEvents RadioEht1Tab1GewerbeMwStJ As System.Windows.Forms.RadioButton
    Public WithEvents LblEht1Tab1Ueb1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1GewerbeMwStJN As System.Windows.Forms.Label
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TxtEht1Tab2Z5End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z4End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z3End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z2End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z1End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z5Anf As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z4Anf As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z3Anf As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z2Anf As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z1Anf As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z5Nr As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z4Nr As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z3Nr As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z2Nr As System.Windows.Forms.TextBox
End Class
