' Holds the designer-side half of a partial Windows Forms form: labels, two list views and menu
' items declared WithEvents so handlers can bind to their events through Handles clauses. The
' constructor builds these controls before any other code can use them, and Dispose releases the
' shared component container.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents LblMwStUeb1 As System.Windows.Forms.Label
    Public WithEvents LblMwStBis As System.Windows.Forms.Label
    Public WithEvents LblMwStVon As System.Windows.Forms.Label
    Public WithEvents MnuMwStLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuMwStDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuMwStEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblMwStVonHilfe As System.Windows.Forms.Label
    Friend WithEvents LblListViewObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem

	''' <summary>
	''' Dim at class level makes these Private, so they are visible only inside this class,
	''' including its other partial parts; the height and count fields are Short, so values above
	''' 32767 cannot be held.
	''' </summary>
	Dim LVItemObjNr As ListViewItem
	Dim LVItemAnzeige As ListViewItem
	Dim HListViewObjNrHoeheVoll As Short
	Dim HListViewObjNrHoeheKlein As Short
	Dim HListViewObjNrMaxAnz As Short
	Dim HListViewEhtNrHoeheVoll As Short
	Dim HListViewEhtNrHoeheKlein As Short
	Dim HListViewEhtNrMaxAnz As Short

    ''' <summary>
    ''' InitializeComponent runs first so that every WithEvents control exists before any other code
    ''' touches it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, and the Nothing check
        ' avoids a null reference when no container was created.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in every case, so the form's own resources are still released when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
