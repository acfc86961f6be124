Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents LblObj1Tab1KBezZ234 As Label
    Public WithEvents LblObj1Tab1KBezZ345 As Label
    Public WithEvents LblObj1Tab1Ueb1 As Label
    Public WithEvents LblObj1Tab1Ueb2AbrSchl As Label
    Public WithEvents LblObj1Tab1Ueb2Z15Bez As Label
    Public WithEvents LblObj1Tab1Ueb2AbrObjSu As Label
    Public WithEvents LblObj1Tab1Ueb2 As Label
    Public WithEvents TxtObj1Tab1EhtAnz As TextBox
    Public WithEvents TxtObj1Tab1QM As TextBox
    Public WithEvents TxtObj1Tab1NFl As TextBox
    Public WithEvents TxtObj1Tab1GarAnz As TextBox
    Public WithEvents TxtObj1Tab1StpAnz As TextBox
    Public WithEvents TxtObj1Tab1KBezZ1 As TextBox
    Public WithEvents TxtObj1Tab1KBezZ2 As TextBox
    Public WithEvents TxtObj1Tab1KBezZ3 As TextBox
    Public WithEvents TxtObj1Tab1KBezZ4 As TextBox
    Public WithEvents TxtObj1Tab1KBezZ5 As TextBox
    Public WithEvents TxtObj1Tab1KBezZ123 As TextBox
    Public WithEvents TxtObj1Tab1KBezZ234 As TextBox
    Public WithEvents TxtObj1Tab1KBezZ345 As TextBox
    Public WithEvents TabPage0 As TabPage
    Friend WithEvents LblObj1Tab0Termi1Hilfe As Label
    Friend WithEvents LblObj1Tab0UStIdNrHilfe As Label
    Friend WithEvents LblObj1Tab0EigenHilfe As Label
    Friend WithEvents LblObj1Tab0Ort As Label
    Friend WithEvents LblObj1Tab0EigenOrt As Label
    Friend WithEvents LblObj1Tab0EigenPLZ As Label
    Friend WithEvents LblObj1Tab0ObjNrHilfe As Label
    Friend WithEvents DTPObj1Tab0Termi3 As DateTimePicker
    Friend WithEvents DTPObj1Tab0Termi2 As DateTimePicker
    Friend WithEvents DTPObj1Tab0Termi1 As DateTimePicker
    Friend WithEvents DTPObj1Tab0lNKAbr As DateTimePicker
    Public WithEvents LblObj1Tab0ObjNr As Label
    Public WithEvents LblObj1Tab0Str As Label
    Public WithEvents LblObj1Tab0PLZ As Label
    Public WithEvents LblObj1Tab0Eigen1 As Label
    Public WithEvents LblObj1Tab0Eigen2 As Label
End Class
