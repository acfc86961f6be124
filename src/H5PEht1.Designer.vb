Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        HZalGeloescht = 0L
        HWohGeloescht = 0
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents ButtonEht1Sp As System.Windows.Forms.Button
    Public WithEvents LblEht1Tab0Name1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Name2 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Str As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Land As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Anrede1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Anrede2 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Tele12 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Handy12 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Code As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0VBeg As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0VEnd As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Bem1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Bem2 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0LeerJN As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Lage As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0EhtArt As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0EhtNr2 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0EhtNr2b As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0EhtNr1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0EhtNr1b As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab0Ueb1 As System.Windows.Forms.Label
    Public WithEvents RadioEht1Tab0LeerN As System.Windows.Forms.RadioButton
    Public WithEvents RadioEht1Tab0LeerJ As System.Windows.Forms.RadioButton
    Public WithEvents TxtEht1Tab0Name1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Name2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Str As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Land As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0PLZ As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Ort As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Anrede1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Anrede2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Tele1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Tele2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Handy1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0EMail1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0Code As System.Windows.Forms.TextBox
End Class
