' Declares the controls and working fields of a Windows Forms window: two menu strips with many
' menu items and separators, a set of print components, three list views, radio buttons and date
' pickers in group boxes, and private Decimal, Integer-array, String and Int16 fields. Every
' control is declared Friend WithEvents, so handler methods in the class can bind to its events
' through Handles clauses, and assigning a new instance to the field moves those handlers to it.
' Option Explicit On makes every variable need a declaration, so a misspelled field name fails at
' compile time.
Option Explicit On

Imports System.Type
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These four print components act as one chain: PrintDocument raises PrintPage once per page,
    ''' while PageSetupDialog, PrintDialog and PrintPreviewDialog each act on whatever PrintDocument
    ''' is assigned to their Document property, and do nothing useful until one is assigned.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Because the items are fields and not locals, each Click event can be handled by name; the
    ''' order of these declarations says nothing about which strip or submenu an item appears in,
    ''' since that is set when items are added to a DropDownItems collection.
    ''' </summary>
    Friend WithEvents MnuObjAuLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuObjAuDruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuObjAuEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusMWSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupObjAuAnzeige As System.Windows.Forms.GroupBox
    Friend WithEvents LblObjAuUeb1 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons that share a container are mutually exclusive, so checking one clears the
    ''' others in that container and CheckedChanged fires on both the newly checked and the cleared
    ''' button.
    ''' </summary>
    Friend WithEvents RadioObjAuAlleKonten As System.Windows.Forms.RadioButton
    Friend WithEvents RadioObjAuEinKonto As System.Windows.Forms.RadioButton
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruStart1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Drucken1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruStartAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckvorschauAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Each ListView shows only items added to its Items collection; in Details view, subitems
    ''' appear only if matching columns exist.
    ''' </summary>
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupObjAuDatumAbMo As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonObjAuAbMoAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ButtonObjAuDatumAnzNeu As System.Windows.Forms.Button
    Friend WithEvents LblObjAuAbMoBisHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObjAuDatumBisHilfe As System.Windows.Forms.Label
    ''' <summary>
    ''' Each picker holds its own DateTime Value; the pair does not on its own keep the start date
    ''' before the end date, and a reversed pair is accepted by the controls.
    ''' </summary>
    Friend WithEvents DTPObjAuAbMoBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblObjAuAbMoBis As System.Windows.Forms.Label
    Friend WithEvents DTPObjAuAbMoVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObjAuDatumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblObjAuDatumBis As System.Windows.Forms.Label
    Friend WithEvents DTPObjAuDatumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioObjAuAbMo As System.Windows.Forms.RadioButton
    Friend WithEvents RadioObjAuDatum As System.Windows.Forms.RadioButton
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' ListViewItem fields start as Nothing, so one must be created with New before its Text or
    ''' SubItems are set, and a single item instance can belong to only one ListView at a time.
    ''' </summary>
    Private LVItemObjNr As ListViewItem
    Private LVItemVKtoNr As ListViewItem
    Private LVItemAnzeige As ListViewItem
    ''' <summary>
    ''' Decimal keeps amounts in base ten, so sums such as 0.10 + 0.20 come out as exactly 0.30,
    ''' with none of the binary rounding that Double would add.
    ''' </summary>
    Private HSuVKtoBetr As Decimal
    Private HSuVKtoVSt As Decimal
    Private HSuArbeit2 As Decimal
    Private HSuArbeit3 As Decimal
    Private HSuArbeit4 As Decimal
    ''' <summary>
    ''' The two-dimensional array is Nothing until it is sized with ReDim or New; ReDim Preserve may
    ''' only change its last dimension, so growing the first dimension means copying into a new
    ''' array.
    ''' </summary>
    Private TVKtoZALSatzNr(,) As Integer
    ''' <summary>
    ''' String fields default to Nothing until assigned.
    ''' </summary>
    Private HVKtoNrSortAuf As String
    Private HVKtoNrSortAb As String
    ''' <summary>
    ''' Int16 holds -32768 to 32767, and VB checks integer overflow by default, so adding two Int16
    ''' heights of 20000 gives 40000 and raises OverflowException, not a wrapped value.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Int16
    Private HListViewObjNrHoeheKlein As Int16
    Private HListViewObjNrMaxAnz As Int16
    Private HListViewVKtoNrHoeheVoll As Int16
    Private HListViewVKtoNrHoeheKlein As Int16
    Private HListViewVKtoNrMaxAnz As Int16
End Class
