' Partial definition of a Windows Forms dialog that declares its menu items, labels and radio
' buttons as WithEvents fields, so event handlers can attach to them with Handles clauses. It also
' holds private working fields: ListViewItem references, Decimal values, strings and Short
' counters. The constructor calls InitializeComponent, and Dispose releases the components
' container before passing control to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call, so the components container is
        ' never touched from the finalizer path.
        If Disposing Then
            ' components stays Nothing when no component was ever added, and this check prevents a
            ' NullReferenceException in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base Form always releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls through Handles clauses, and reassigning a
    ''' field moves those bindings to the new object.
    ''' </summary>
    Public WithEvents LblAnzStUeb2 As System.Windows.Forms.Label
    Public WithEvents MnuAnzStDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzStEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Public WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RadioAnzStAlleObj As System.Windows.Forms.RadioButton
    Friend WithEvents LblListViewObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioAnzStMieterAkt As System.Windows.Forms.RadioButton
    Friend WithEvents LblAnzStUeb1 As System.Windows.Forms.Label
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioAnzStMieterAlle As System.Windows.Forms.RadioButton
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioAnzStMieterBetr As System.Windows.Forms.RadioButton

#Region "Declarations"

    ''' <summary>
    ''' Both start as Nothing, so code must assign them before reading their members.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem

    ''' <summary>
    ''' Decimal keeps exact base-ten values for the sums and starts at 0.
    ''' </summary>
    Dim HEhtMKMiete As Decimal
    Dim HEhtMGSMiete As Decimal
    Dim HEhtMNK As Decimal
    Dim HEhtSuMKMiete As Decimal
    Dim HEhtSuMGSMiete As Decimal
    Dim HEhtSuMNK As Decimal
    ''' <summary>
    ''' These start as Nothing, not as empty strings.
    ''' </summary>
    Dim HZwEhtVBegSortAuf As String
    Dim HZwEhtVBegSortAb As String
    Dim HZwEhtVEndSortAuf As String
    Dim HZwEhtVEndSortAb As String
    Dim HZwEhtName1SortAb As String
    Dim HZwEhtAlphaCodeSortAb As String
    Dim HZwEhtLageSortAb As String
    ''' <summary>
    ''' Short limits these to the range -32768 to 32767, and each starts at 0.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
    Dim ZTele As Short
    Dim ZHandy As Short
    Dim ZEMail As Short


#End Region

End Class
