' Declares the controls and private state of a Windows Forms dialog: buttons, labels, text boxes,
' date pickers, list views, and two menu strips whose items and separators form a nested menu.
' Every control is a Friend WithEvents field, so any handler in this partial class that names one
' in a Handles clause is attached when the field is assigned and detached when it is replaced or
' set to Nothing. The private fields after the controls hold ListViewItem references, Short layout
' values and scratch strings that persist between calls on the same form instance. Option Explicit
' On requires every variable in the file to be declared before use.
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly read this button and hook its events.
    ''' WithEvents turns the field into a property whose setter moves Handles-clause handlers from
    ''' the old control to the new one.
    ''' </summary>
    Friend WithEvents ButtonZahlSp As System.Windows.Forms.Button
    Friend WithEvents LblZahlUeb1 As System.Windows.Forms.Label
    Friend WithEvents LblZahlTexte As System.Windows.Forms.Label
    Friend WithEvents LblZahlDatum As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring a menu item or separator creates no object. It only shows once it is added to a
    ''' MenuStrip's Items or to a parent item's DropDownItems.
    ''' </summary>
    Friend WithEvents MnuZahlLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuZahlEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Setting Value in code outside the picker's MinDate to MaxDate range throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents DTPZahlDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblAusgabeBetrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlVStProzHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlVStBetrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlArbeit24Hilfe As System.Windows.Forms.Label
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMWSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LblZahlSpEnde As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListView shows only what is in its Items collection. In Details view, each item's SubItems
    ''' fill the columns after the first.
    ''' </summary>
    Friend WithEvents ListViewZahlAlt As System.Windows.Forms.ListView
    Friend WithEvents LblListViewZahlAltHilfe As System.Windows.Forms.Label
    Friend WithEvents ListViewBuTexte As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents DTPZahlAbMo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblZahlAbMo As System.Windows.Forms.Label
    Friend WithEvents LblZahlAbMoHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlVStProz As System.Windows.Forms.Label
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblZahlLKMiete As System.Windows.Forms.Label
    ''' <summary>
    ''' The box accepts free text, so any numeric use of its Text needs a parse that can fail on
    ''' blank or non-numeric input.
    ''' </summary>
    Friend WithEvents TxtZahlLKMiete As System.Windows.Forms.TextBox
    Friend WithEvents LblZahlLKMieteHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlLGSMiete As System.Windows.Forms.Label
    Friend WithEvents TxtZahlLGSMiete As System.Windows.Forms.TextBox
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents ButtonZahlVKtoNr As System.Windows.Forms.Button
    Friend WithEvents ButtonZahlObjNr As System.Windows.Forms.Button
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ButtonListViewEhtNr As System.Windows.Forms.Button
    Friend WithEvents LblZahlSumme As System.Windows.Forms.Label
    Friend WithEvents LblZahlSummeBetr As System.Windows.Forms.Label
    Friend WithEvents ListViewVKto1 As System.Windows.Forms.ListView
    Friend WithEvents LblZahlVNK As System.Windows.Forms.Label
    Friend WithEvents TxtZahlVNK As System.Windows.Forms.TextBox
    Friend WithEvents LblZahlVNKHilfe As System.Windows.Forms.Label
    Friend WithEvents ButtonZahlAbbruch As System.Windows.Forms.Button

	''' <summary>
	''' Each of these starts as Nothing. Removing the referenced item from its ListView does not
	''' clear the field, which then still points to the detached item.
	''' </summary>
	Private LVItemObjNr As ListViewItem
	Private LVItemVKtoNr As ListViewItem
	Private LVItemZahlAlt As ListViewItem
	Private LVItemEhtNr As ListViewItem
	Private LVItemBuTexte As ListViewItem
	Private HZahlOW As String
	''' <summary>
	''' Short holds -32768 to 32767. Assigning a larger Integer index to this field raises
	''' OverflowException under VB's default overflow checking.
	''' </summary>
	Private IndBuTexte As Short
	''' <summary>
	''' Control Height and Top are Integer in Windows Forms. These Short values widen without loss
	''' when assigned there, but storing a control's measured height back here narrows it and
	''' overflows above 32767.
	''' </summary>
	Private HListViewBuTexteHoeheVoll As Short
	Private HListViewBuTexteHoeheKlein As Short
	Private HListViewObjNrHoeheVoll As Short
	Private HListViewObjNrHoeheKlein As Short
    ''' <summary>
    ''' Like the other Short fields, this starts at 0 until assigned.
    ''' </summary>
    Private HListViewObjNrMaxAnz As Short
	Private HListViewVKto1HoeheVoll As Short
	Private HListViewVKto1HoeheKlein As Short
	Private HListViewEhtNrTopVoll As Short
	Private HListViewEhtNrHoeheVoll As Short
	Private HListViewEhtNrTopKlein As Short
	Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short
	''' <summary>
	''' This starts at 0, which is also the index of the first row in a ListView.
	''' </summary>
	Private HListViewZahlAltIndex As Short
	''' <summary>
	''' Both strings start as Nothing, so calling a String method such as Trim on them before they
	''' are assigned throws NullReferenceException.
	''' </summary>
	Private HZwString1 As String
	Private HZwString2 As String
	''' <summary>
	''' Unlike the Short fields above, this is an Integer, the same type ListView column indexes
	''' use, so it can be assigned from them without conversion.
	''' </summary>
	Private HMarkierteSpalte As Integer

End Class
