' Partial Windows Forms class that declares the form's controls as WithEvents fields and a 501 by
' 1003 integer array, builds the form in its constructor and releases its components container in
' Dispose.
Partial Friend Class H5PEinz
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    'Verschiedenes
    Public WithEvents RadioEinzAbrj As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' WithEvents lets Handles clauses on methods subscribe to these controls' events.
    ''' </summary>
    Public WithEvents RadioEinzVorj As System.Windows.Forms.RadioButton
    Public WithEvents GroupEinzAbrjVorjAlle As System.Windows.Forms.GroupBox
    Public WithEvents LblEinzUeb1 As System.Windows.Forms.Label
    Public WithEvents MnuEinzDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEinzEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    ' --------------------------------------------------
    Private TWohZalSatzNr(500, 1002) As Integer
    ' --------------------------------------------------

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed resources are released only on an explicit Dispose, not from the finalizer, and
        ' components is checked because it may be Nothing.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in every case so the Form also frees its own handle and child
        ' controls.
        MyBase.Dispose(Disposing)
    End Sub

End Class
