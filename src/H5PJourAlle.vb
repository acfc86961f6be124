' Windows Forms dialog that declares its controls here: date labels, a list view with count and
' help labels, a button, menu items and a print preview dialog. It also declares private counters,
' a list item field and two decimal totals. The constructor builds the controls through
' InitializeComponent, and Dispose releases the component container before disposing the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PJourAlle
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the partial class bind directly to these controls'
    ''' events.
    ''' </summary>
    Public WithEvents LbUeb1 As System.Windows.Forms.Label
    Public WithEvents LblNachBisDatum As System.Windows.Forms.Label
    Public WithEvents LblVorVonDatum As System.Windows.Forms.Label
    Public WithEvents LblBis As System.Windows.Forms.Label
    Public WithEvents LblVon As System.Windows.Forms.Label
    Public WithEvents MnuJourAlleLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuJourAlleDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuJourAlleEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblVonHilfe As System.Windows.Forms.Label
    Friend WithEvents ButtonAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblAnzahl As System.Windows.Forms.Label
    Friend WithEvents LblListViewAnzeigeHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Int16 holds only -32768 to 32767, so assigning a count above 32767 raises an
    ''' OverflowException.
    ''' </summary>
    Private HAnzahlVorVonDatum As System.Int16
    Private HAnzahlNachBisDatum As System.Int16

    Private LVItemAnzeige As ListViewItem

    ''' <summary>
    ''' Decimal keeps base-10 fractions exact when summed, where Double would drift.
    ''' </summary>
    Private HSuMWStBetr As Decimal
    Private HSuVStBetr As Decimal

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False on the finalizer path, where managed objects must not be touched, so
        ' only the base call runs then.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
