' Designer-generated part of a Windows Forms form that declares its labels, list views and print
' and view menu items, plus private Decimal totals, a Decimal table and list view height settings.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public WithEvents lets code outside the form reach these labels while event handlers still
    ''' bind through Handles clauses.
    ''' </summary>
    Public WithEvents LblDatumBis As Label
    Public WithEvents LblUeb1 As Label
    Friend WithEvents ListViewAnzeige As ListView
    Friend WithEvents LblListViewAnzeigeHilfe As Label
    Friend WithEvents ListViewUSt As ListView
    Friend WithEvents LblListViewUStHilfe As Label
    Friend WithEvents LblListViewObjNrHilfe As Label
    Friend WithEvents SeiteEinrichten As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As ToolStripSeparator
    Friend WithEvents Druckerschrift As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As ToolStripSeparator
    Friend WithEvents Druckvorschau As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As ToolStripSeparator
    Friend WithEvents Drucken As ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As ToolStripMenuItem
    Friend WithEvents LblDatumVon As Label
    Friend WithEvents MnuJourHaus As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents MnuAnsicht As ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As ToolStripMenuItem

    ''' <summary>
    ''' Both ListViewItem fields share one Dim and start as Nothing.
    ''' </summary>
    Dim LVItemObjNr, LVItemAnzeige As ListViewItem

    ''' <summary>
    ''' These Decimal fields start at zero until assigned.
    ''' </summary>
    Dim HSuBruStFrei As Decimal
    Dim HSuBruStPfli As Decimal
    Dim HSuMWStBetr As Decimal
    Dim HSuVStBetr As Decimal
    Dim HSuVStBru As Decimal

    ''' <summary>
    ''' VB upper bounds are inclusive, so this holds 100 rows (0 to 99) by 11 columns (0 to 10),
    ''' 1100 zeroed values.
    ''' </summary>
    Dim TAus(99, 10) As Decimal

    Dim HListViewObjNrHoeheVoll As Short ' ''       Für 4 Objekte  (130, 720-130-2*70 und Höhe Titelzeile
    Dim HListViewObjNrHoeheKlein As Short ' ''      Für 3 Objekte
    Dim HListViewObjNrMaxAnz As Short

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, so the container is released only
        ' then, never from the finalizer.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in every case, freeing the form's own resources.
        MyBase.Dispose(Disposing)
    End Sub

End Class
