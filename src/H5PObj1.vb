' Declares the controls and private state fields of a Windows Forms form: a list view, menu items
' split by separators, labels and text boxes, and the four printing components. No logic runs
' here. The Imports let code in this file use members of the listed modules without qualifying
' them.
Imports H30Test.CErrString
Imports System.Math
Imports System.IO
Imports H30Test.ErrWerte
Imports H30Test.Freigabe
Imports H30Test.WinNrCheck
Imports H30Test.WngWinFill
Imports H30Test.WngWinLoe

Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring each control WithEvents lets any method in the class attach to its events with a
    ''' Handles clause instead of calling AddHandler.
    ''' </summary>
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The print dialog, print document, preview dialog and page setup dialog are separate objects,
    ''' so each one's events, such as PrintPage on PrintDocument1, can be handled on its own.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents LblListViewObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab0ObjNr2 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1Ueb2Z15 As System.Windows.Forms.Label
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblObj1Tab0BkIBAN As System.Windows.Forms.Label
    Friend WithEvents TxtObj1Tab0BkIBAN As System.Windows.Forms.TextBox
    Friend WithEvents LblObj1Tab0BkBIC As System.Windows.Forms.Label
    Friend WithEvents TxtObj1Tab0BkBIC As System.Windows.Forms.TextBox
    Friend WithEvents LblObj1Tab0BkKtoInhHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab0BkBICHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' As a Short this field holds only -32768 to 32767, and it starts at 0 until assigned.
    ''' </summary>
    Private ZObj1BevBank As Short

    Private LVItemObjNr As ListViewItem

    ''' <summary>
    ''' This field is Nothing until a FileInfo is assigned, so any member read on it before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private HFileInfo As System.IO.FileInfo

    ''' <summary>
    ''' Declared Long, a 64-bit integer, so a count here will not overflow where an Integer would.
    ''' </summary>
    Private HZalGeloescht As Long

    ''' <summary>
    ''' A Boolean field starts False, so code that tests it sees False until something sets it.
    ''' </summary>
    Private H1Durchl As Boolean

    Private HObjErfAend As String        '2012-01-01 Akt Erfassung-Drucken-Ändern

    ''' <summary>
    ''' These three Short fields start at 0 until assigned, which any size or count derived from
    ''' them must allow for.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short        '2015-06-13
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short

End Class
