' Declares the controls and shared fields of a Windows Forms start window: labels, list views,
' menu items, separators, buttons, a list box and an embedded web browser. The constructor builds
' them through InitializeComponent, and Dispose releases the designer's component container before
' the base form cleans up. Option Strict Off in this file allows late binding and implicit
' narrowing conversions, so type errors here surface at run time rather than at compile time.
Option Explicit On
Option Strict Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class HausMStart
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach handlers with Handles clauses, and
    ''' reassigning the field moves those handlers to the new object. Public has no effect beyond
    ''' the assembly because the class itself is Friend.
    ''' </summary>
    Public WithEvents LblUeb1 As System.Windows.Forms.Label
    Public WithEvents LblAnwNr As System.Windows.Forms.Label
    ''' <summary>
    ''' Public like the two labels above it, while most later controls are Friend, which has the
    ''' same reach here because the class is Friend.
    ''' </summary>
    Public WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblBsFontFelder As System.Windows.Forms.Label
    Friend WithEvents LblDruSchriftFontStandard As System.Windows.Forms.Label
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Menu items declared in this class are reachable only through this field's item tree once
    ''' they are added to the strip.
    ''' </summary>
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBestellung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblAnwNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHilf1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonWebBrowser1Ende As System.Windows.Forms.Button
    ''' <summary>
    ''' The button declared just above sits next to this browser. Only the pairing of their names
    ''' links them, so no handler is shown.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents MnuHandbuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblBsFontMenus As System.Windows.Forms.Label
    Friend WithEvents LblTestUeb1 As System.Windows.Forms.Label
    Friend WithEvents LblTestUeb2 As System.Windows.Forms.Label
    Friend WithEvents LblTestBestellungINet As System.Windows.Forms.Label
    Friend WithEvents MnuHandbuchDownload As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Both list views are paired with the item fields declared further down, which can hold one
    ''' selected or current row each.
    ''' </summary>
    Friend WithEvents ListViewAnwNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents LblObjNr As System.Windows.Forms.Label
    Friend WithEvents LblDruSchriftFontBold As System.Windows.Forms.Label
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonTestEndeOben As System.Windows.Forms.Button
    Friend WithEvents LstTestAnzeige As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStTestDatenCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These labels carry colours and fonts by name, so other code can read a colour or font from a
    ''' control property instead of hard-coding it.
    ''' </summary>
    Friend WithEvents LblFarbeGruenHMLogo As System.Windows.Forms.Label
    Friend WithEvents LblFarbeGelbHMLogo As System.Windows.Forms.Label
    Friend WithEvents LblFarbeGainsboro As System.Windows.Forms.Label
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblColorEnter As System.Windows.Forms.Label
    Friend WithEvents LblColorLeave As System.Windows.Forms.Label

#Region "Globale Variable"

    ''' <summary>
    ''' Fixed message text, compiled into each use and impossible to change at run time.
    ''' </summary>
    Const HHausMObjNein As String = "Haus wird nicht übernommen !"
    ''' <summary>
    ''' Dim at class level makes this field Private, and it starts as False until code assigns it.
    ''' </summary>
    Dim HTestVersionTF As Boolean
    ''' <summary>
    ''' These four are Public fields rather than properties, so any code in the assembly can replace
    ''' them without notification.
    ''' </summary>
    Public HDirectoryInfoDaten As System.IO.DirectoryInfo
    Public HDirectoryInfoProg As System.IO.DirectoryInfo
    Public HFileInfoDaten As System.IO.FileInfo
    Public HFileInfoProg As System.IO.FileInfo

    ''' <summary>
    ''' Both start as Nothing, so any reader must check for Nothing before using them.
    ''' </summary>
    Public LVItemObjNr As System.Windows.Forms.ListViewItem
    Public LVItemAnwNr As System.Windows.Forms.ListViewItem

#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor, so breakpoints inside it
    ''' may be skipped.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when called from the finalizer. Managed objects must not be touched
        ' then, so the container is released only on an explicit Dispose.
        If Disposing Then
            ' Skipping the call when no container was created avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This call runs whether Disposing is True or False, so the base form still releases its
        ' window handle and child controls.
        MyBase.Dispose(Disposing)
    End Sub

End Class
