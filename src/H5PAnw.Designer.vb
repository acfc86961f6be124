Partial Class H5PAnw
    Inherits System.Windows.Forms.Form

    Public WithEvents ButtonAnwSp As System.Windows.Forms.Button
    Public WithEvents TxtAnwName1 As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwNr As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwOrt As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwTel As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwStr As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwPLZ As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwName2 As System.Windows.Forms.TextBox
    Public WithEvents LblAnwUeb2 As System.Windows.Forms.Label
    Public WithEvents LblAnwUeb1 As System.Windows.Forms.Label
    Public WithEvents LblAnwStr As System.Windows.Forms.Label
    Public WithEvents LblAnwNr As System.Windows.Forms.Label
    Public WithEvents LblAnwTel As System.Windows.Forms.Label
    Public WithEvents LblAnwPLZOrt As System.Windows.Forms.Label
    Public WithEvents LblAnwName2 As System.Windows.Forms.Label
    Public WithEvents LblAnwName1 As System.Windows.Forms.Label
End Class
