' Declares a designer-marked partial Windows Forms window class. Its fields hold the form's list
' views, labels, menu items and separators, plus private state for list items, mouse size, decimal
' amounts and list view sizing. Because the controls are declared WithEvents, any Handles clauses
' in the class bind to whichever instance the field currently holds, and assigning a new control
' to a field moves those handlers to it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents LblManAUeb2 As System.Windows.Forms.Label
    Friend WithEvents LblManAAlphaCodeAnzeige As System.Windows.Forms.Label
    Friend WithEvents LblManAAlphaCode As System.Windows.Forms.Label
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblManAVonHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzObjAu As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes these fields Private, so these item holders are visible only inside
    ''' this form. They hold Nothing until an item is assigned.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem
    Dim LVItemVKtoNr As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    Dim MouseBreiteX As Integer     'Breite Mouse
    Dim MouseHoeheY As Integer      'Höhe Mouse
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so sums and percentages do not pick up binary rounding
    ''' errors. All three start at zero.
    ''' </summary>
    Private HManABruBetr As Decimal
    Private HManAVStBetr As Decimal
    Private HManAVStProz As Decimal
    ''' <summary>
    ''' Short caps these values at 32767, and they stay zero until set. Assigning one to a control's
    ''' Integer Height widens without loss.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short         'Höhe bei 5 Eintragungen
    Dim HListViewObjNrHoeheKlein As Short        'Höhe bei 1 Eintragungen 
    Dim HListViewObjNrMaxAnz As Short            'Anzahl der Zeilen akt. 04.01.10 5 
    ''' <summary>
    ''' These are the same two sizes and row count as above, kept separately for ListViewVKtoNr.
    ''' </summary>
    Dim HListViewVKtoNrHoeheVoll As Short        'Höhe bei 5 Eintragungen
    Dim HListViewVKtoNrHoeheKlein As Short       'Höhe bei 1 Eintragungen 
    Dim HListViewVKtoNrMaxAnz As Short           'Anzahl der Zeilen akt. 04.01.10 5 
End Class
