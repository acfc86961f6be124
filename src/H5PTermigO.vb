' A designer-generated Windows Forms form whose menu items, button and date picker are WithEvents
' fields, so event handlers in the partial class can attach to them with Handles. The constructor
' builds the controls through InitializeComponent, and Dispose releases the components container
' before calling the base form's Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These menu items and the strip are Public, so code outside the assembly can reach them,
    ''' while the Friend fields below are visible only within this assembly.
    ''' </summary>
    Public WithEvents MnuTermigODruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuTermigOEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ButtonAnzNeuaO As System.Windows.Forms.Button
    Friend WithEvents DTPTermiaOBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Until assigned, these form-level fields hold their defaults: Nothing for the items, a zero
    ''' Date, and 0 for the Short values.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem
    Dim HTermiBisDate As Date
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short

    ''' <summary>
    ''' InitializeComponent has to run first, because every control field stays Nothing until it is
    ''' created there.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' When Disposing is False, the call comes from finalization, so managed components are
        ' skipped and only the base call runs.
        If Disposing Then
            ' components stays Nothing unless it is assigned, and this check keeps Dispose from
            ' throwing.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs on both paths, so the form's own resources are released either
        ' way.
        MyBase.Dispose(Disposing)
    End Sub
End Class
