Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents LblObj1Tab2Ueb2Zus17ObjSu As System.Windows.Forms.Label
    Public WithEvents TxtObj1Tab2KBezZus1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZus2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZus3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZus4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZus5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZus6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZus7 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2Zus1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2Zus2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2Zus3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2Zus4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2Zus5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2Zus6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2Zus7 As System.Windows.Forms.TextBox
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LblObj1Tab1Z15BezHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1StpAnzHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1GarAnzHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1NFlHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1QMHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1EhtAnzHilfe As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1EhtAnz As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1QM As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1NFl As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1GarAnz As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1StpAnz As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1KBezZ1 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1KBezZ2 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1KBezZ3 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1KBezZ4 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1KBezZ5 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1KBezZ123 As System.Windows.Forms.Label
End Class
