' Declares the controls of the partial Windows Forms class H5PEinz, with private fields for list
' view items and for Short-typed height and count values of two list views; nothing here runs, so
' each field starts as Nothing or zero until other code in the class sets it.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PEinz
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these controls WithEvents lets methods elsewhere in the class handle their events
    ''' through Handles clauses, so renaming or removing a control here breaks those clauses.
    ''' </summary>
    Friend WithEvents LblEinzVorjHilfe As System.Windows.Forms.Label
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents MnuEinzLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblEinzAbrjVorjHilfe As System.Windows.Forms.Label
    Friend WithEvents RadioEinzAbrjVorj As System.Windows.Forms.RadioButton
    Friend WithEvents GroupEinzAlleEineEht As System.Windows.Forms.GroupBox
    Friend WithEvents RadioEinzAlleEht As System.Windows.Forms.RadioButton
    Friend WithEvents RadioEinzEineEht As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonAnzNeuAbMo As System.Windows.Forms.Button
    Friend WithEvents ButtonAnzNeuDatum As System.Windows.Forms.Button
    ''' <summary>
    ''' The date pickers come in Von and Bis pairs, and each pair is a separate control, so code
    ''' reading both ends must take them from the matching pair.
    ''' </summary>
    Friend WithEvents DTPEinzAbMoBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPEinzAbMoVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPEinzDatumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPEinzDatumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem

    '*** Subgruppen-Variablen für diese Form ***
    'Der Formular-Symbolname ist: H'Ebene & P für Protokoll' + Eb + Name
    'H5PEnEinz = H5(Ebene) + PEn (Daten) + Einz (Formularnamen)

#Region "====================     H5PEinz-Form - Deklarations-Teil   ====================  "

    ' Hier widmen wir uns speziell der Einzelliste

    ' Listview-Elemente
    Private LVItemObjNr As System.Windows.Forms.ListViewItem
    Private LVItemEhtNr As System.Windows.Forms.ListViewItem
    Private LVItemAnzeige As System.Windows.Forms.ListViewItem

    ' Höhen und Anzahl der ListViews
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short

#End Region
End Class
