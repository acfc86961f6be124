Partial Class H5PManA
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents ButtonManASp As System.Windows.Forms.Button
    Public WithEvents TxtManAEhtVStBetr As System.Windows.Forms.TextBox
    Public WithEvents TxtManAEhtAnteil As System.Windows.Forms.TextBox
    Public WithEvents LblManAUeb1 As System.Windows.Forms.Label
    Public WithEvents LblManAVStBetr As System.Windows.Forms.Label
    Public WithEvents LblManAAnteil As System.Windows.Forms.Label
    Public WithEvents LblManABereits As System.Windows.Forms.Label
    Public WithEvents LblManARest As System.Windows.Forms.Label
    Public WithEvents LblManABis As System.Windows.Forms.Label
    Public WithEvents LblManAVon As System.Windows.Forms.Label
    Public WithEvents LblManASu As System.Windows.Forms.Label
    Public WithEvents MnuManADruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuManAEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
