' Declares the designer-managed part of a Windows Forms window: fields for buttons, labels, text
' boxes, a list view, two menu strips with their items and separators, and printing components,
' plus a few private fields that carry form state between event handlers. The constructor does
' nothing but run InitializeComponent, so any setup of the declared controls comes from that call.
' Dispose releases the optional components container and then always hands over to the base Form.
' Option Explicit On makes every variable in the class require a declaration.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so Handles clauses can bind event code to it, and
    ''' assigning a different object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents ButtonVKto1Sp As System.Windows.Forms.Button
    Friend WithEvents LblVKto1Ueb1 As System.Windows.Forms.Label
    Friend WithEvents MnuVKto1DruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuVKto1Ende As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Two separate MenuStrip fields exist; which items belong to which strip is decided where the
    ''' controls are assembled, not by these declarations.
    ''' </summary>
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusMWSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblVKto1VerHilfe As System.Windows.Forms.Label
    Friend WithEvents LblVKto1MwStHilfe As System.Windows.Forms.Label
    Friend WithEvents TxtVKto1Bem As System.Windows.Forms.TextBox
    Friend WithEvents LblVKto1BemHilfe As System.Windows.Forms.Label
    Friend WithEvents LblVKto1SpEnde As System.Windows.Forms.Label
    ''' <summary>
    ''' Being WithEvents, this list view can raise selection and click events to handlers in the
    ''' form.
    ''' </summary>
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' The PrintDocument raises its printing events to this form through WithEvents, while the
    ''' three dialog fields only hold dialog objects for page setup, preview and printer choice.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonVKto1Abbruch As System.Windows.Forms.Button
    Friend WithEvents LblVKto1KurzHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtVKto1Markierung As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These Dim fields are private to the form and keep their values for as long as the form
    ''' instance lives, so handlers can share them. Without initializers the numeric ones start at
    ''' 0, the String at Nothing, and the ListViewItem at Nothing until code assigns one.
    ''' </summary>
    Dim HVKto1BuAnz As Short
    Dim LVItemVKtoNr As ListViewItem
    Dim HVKto1EinVer As Short
    Dim HVKto1AltVer As Short
    Dim HVKto1ErfAend As String
    ''' <summary>
    ''' This Long counter is set to 0 explicitly, which is also the default, so it starts at zero
    ''' for each new form instance.
    ''' </summary>
    Dim HZalGeloescht As Long = 0

    ''' <summary>
    ''' The attribute marks the constructor as non-user code, so the debugger steps over it by
    ''' default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose (disposing = True).
        ' When disposing is False, other managed objects must not be touched.
        If disposing Then
            ' The Nothing check covers forms whose container was never created, so Dispose works
            ' whether or not components was set.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the Form always releases its window handle and
        ' child controls even when no container exists.
        MyBase.Dispose(disposing)
    End Sub

End Class
