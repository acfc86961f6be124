Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents LblObj1Tab0EigenLand As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0lNKAbr As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0lNKAbrHilfe As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Bem1 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Bem2 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Bem3 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0EigenStr As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0UStIdNr As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Ueb1 As System.Windows.Forms.Label

    Public WithEvents TxtObj1Tab0ObjNr As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Str As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0PLZ As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Ort As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Eigen1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Eigen2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenLand As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenPLZ As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenOrt As System.Windows.Forms.TextBox

    Public WithEvents TxtObj1Tab0Bem1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Bem2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Bem3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenStr As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0UStIdNr As System.Windows.Forms.TextBox

    Public WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents LblObj1Tab0EigenTele12 As System.Windows.Forms.Label
    Friend WithEvents TxtObj1Tab0EigenHandy2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab0EigenHandy1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab0EigenTele2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab0EigenTele1 As System.Windows.Forms.TextBox
    Friend WithEvents LblObj1Tab0EigenHandy12 As System.Windows.Forms.Label
    Friend WithEvents LblObj1SpEnde As System.Windows.Forms.Label
    Friend WithEvents ButtonObj1Abbruch As System.Windows.Forms.Button
End Class
