' A Windows Forms dialog's designer part, declaring its radio buttons, group box, view menu items,
' name labels and text boxes, and cancel button as WithEvents fields so handlers can attach via
' Handles clauses. The constructor calls InitializeComponent, and Dispose releases the component
' container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAnw
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents RadioAnwNk As System.Windows.Forms.RadioButton
    Public WithEvents RadioAnwBk As System.Windows.Forms.RadioButton
    Public WithEvents GroupAnwBkNk As System.Windows.Forms.GroupBox
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblAnwName3 As System.Windows.Forms.Label
    Friend WithEvents LblAnwName4 As System.Windows.Forms.Label
    Friend WithEvents TxtAnwName3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnwName4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAnwAbbruch As System.Windows.Forms.Button

    ''' <summary>
    ''' Private per-form state kept beside the controls, reachable only from this class.
    ''' </summary>
    Private LVItemAnwNr As ListViewItem
    Private HAnwErfAend As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' True only on an explicit Dispose call, not from the finalizer, so managed components are
        ' released just then.
        If disposing Then
            ' Stays Nothing if no container was ever assigned, hence the check.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
