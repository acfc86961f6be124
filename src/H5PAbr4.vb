' Declares the controls and form-level working state of a Windows Forms form. The controls are
' group boxes, list views with their labels, buttons, a text box, radio buttons, a panel, menu
' items with separators, and printing components: two PrintDocument objects alongside one
' PrintDialog, one PrintPreviewDialog and one PageSetupDialog. WithEvents lets handler methods
' attach to any of these fields through Handles clauses. The working fields are flags, line
' counters, Decimal sums, texts, arrays and ListViewItem holders. They keep their values for the
' life of the form object, start at False, 0 or Nothing, and the arrays stay Nothing until sized.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these GroupBox fields are WithEvents, assigning a new control to one moves every
    ''' Handles-bound handler to the new instance. Being Friend, they are reachable from any code in
    ''' the same assembly.
    ''' </summary>
    Friend WithEvents GroupAbr4LohnanteileJN As System.Windows.Forms.GroupBox
    Friend WithEvents GroupAbr4IhreZaehlerJN As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAbr4Zurueck As System.Windows.Forms.Button
    Friend WithEvents GroupAbr4IhrAnsprechDruJN As System.Windows.Forms.GroupBox
    Friend WithEvents GroupAbr4NeueVorausJN As System.Windows.Forms.GroupBox
    Friend WithEvents GroupAbr4IhreEinzJN As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each ToolStripMenuItem raises Click. WithEvents lets a method bind to it with Handles
    ''' instead of calling AddHandler by hand.
    ''' </summary>
    Friend WithEvents MnuAbr4ZusKontrolleSummen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr4ZusKontrolleWoh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr4ZusListeAbrErgebnisse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr4ZusPersTage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr4ZusZ1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr4ZusZ2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr4ZusZ3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr4ZusZ4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' A PrintDocument raises PrintPage once per page for as long as the handler sets HasMorePages
    ''' to True. Two documents let two different page layouts be handled by separate methods.
    ''' </summary>
    Friend WithEvents PrintDocumentZus As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' A PrintPreviewDialog renders whatever PrintDocument is assigned to its Document property by
    ''' running that document's PrintPage handling, so preview and printer output come from the same
    ''' code path.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' A PageSetupDialog edits the PageSettings of the document or settings object it is given
    ''' before it is shown.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents MnuAbr4DruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators only divide menu items visually. WithEvents on them matters only if some Handles
    ''' clause names them.
    ''' </summary>
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr4DruStartZus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckvorschauZus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenZus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocumentAbr As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr4DruStartAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckvorschauAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenAbr1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenAbrA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' In Details view, a ListViewItem's own text fills the first column and its SubItems fill the
    ''' following columns in order.
    ''' </summary>
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewNKAbr As System.Windows.Forms.ListView
    Friend WithEvents ListViewIhreEinz As System.Windows.Forms.ListView
    Friend WithEvents ListViewLohnanteileAnstellungen As System.Windows.Forms.ListView
    Friend WithEvents ListViewLohnanteileDienstleistungen As System.Windows.Forms.ListView
    Friend WithEvents ListViewLohnanteileHandwerker As System.Windows.Forms.ListView
    Friend WithEvents LblListViewLohnanteileAnstellungen As System.Windows.Forms.Label
    Friend WithEvents LblListViewLohnanteileDienstleistungen As System.Windows.Forms.Label
    Friend WithEvents LblListViewLohnanteileHandwerker As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets this button's Click event be bound with Handles, like the other buttons.
    ''' </summary>
    Friend WithEvents ButtonListViewZusEnde As System.Windows.Forms.Button
    Friend WithEvents LblListViewZus As System.Windows.Forms.Label
    Friend WithEvents ListViewZus As System.Windows.Forms.ListView
    ''' <summary>
    ''' These labels are plain Label controls declared next to the group boxes and fields whose
    ''' names they share.
    ''' </summary>
    Friend WithEvents LblAbr4FraNeueVorausJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr4FraIhreZaehlerJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr4FraIhreEinzJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr4FraLohnanteileJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr4TxtZ1Hilfe As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel clips its child controls to its bounds, and hiding it hides all of them together.
    ''' </summary>
    Friend WithEvents PanelAbr4Anzeige As System.Windows.Forms.Panel
    Friend WithEvents LblListViewIhreEinz As System.Windows.Forms.Label
    Friend WithEvents LblListViewNKAbr As System.Windows.Forms.Label
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblAbr4IhrAnsprechDruJNHilfe As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr4ZusNeueVoraus As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' RadioButtons in the same container are mutually exclusive, so checking RadioAbr4RechNrJ
    ''' clears RadioAbr4RechNrN and the reverse. Each change raises CheckedChanged on both buttons.
    ''' </summary>
    Friend WithEvents GroupAbr4RechNrJN As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text is always a String. Storing it in a numeric field such as HRechNr needs a
    ''' conversion, and converting empty or non-numeric text to Long throws InvalidCastException.
    ''' </summary>
    Friend WithEvents TxtAbr4RechNr As System.Windows.Forms.TextBox
    Friend WithEvents LblAbr4RechNr As System.Windows.Forms.Label
    Friend WithEvents LblAbr4RechNrJNHilfe As System.Windows.Forms.Label
    Friend WithEvents RadioAbr4RechNrN As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAbr4RechNrJ As System.Windows.Forms.RadioButton
    Friend WithEvents LblAbr4Oben1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The MnuAnsicht items are ToolStripMenuItems like the other menu entries and can be bound
    ''' with Handles in the same way.
    ''' </summary>
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem

#Region "Deklarationen"
    '################################################################################################ Deklarationen

    '----------------------------------------------------------------------------------------------'Form
    Dim HFehlKzEhtNrFuellen As Boolean     'Wird gesetzt, wenn Werte von Z3 fehlen,
    '                                                       die von KtoNr zk4 verwendet werden sollen

    '-----------------------------------------------------------------------------------------------Zusammenfassung drucken
    Dim HDruNKAbrJN As Boolean      'wird auf,M' gesetzt; wenn Liste, auch bei ,N' gedruckt werden soll
    ''' <summary>
    ''' Class-level Boolean fields start False when the form object is created, so each of these
    ''' flags stays False until code sets it.
    ''' </summary>
    Dim HDruIhreEinzJN As Boolean   'Wird auf ,M' gesetzt; wenn IhreEinz aufgedruckt werden soll
    Dim HDruLohnanteileA As Boolean  'Wird auf ,M' gesetzt; wenn LohnanteileA aufgedruckt werden soll
    Dim HDruLohnanteileD As Boolean  'Wird auf ,M' gesetzt; wenn LohnanteileD aufgedruckt werden soll
    Dim HDruLohnanteileH As Boolean  'Wird auf ,M' gesetzt; wenn LohnanteileH aufgedruckt werden soll

    ''' <summary>
    ''' These counters are fields, not locals, so they keep their values between separate PrintPage
    ''' calls. They also carry over into a later print run unless set back to 0.
    ''' </summary>
    Dim HDruZZNKAbr As Integer          'Anzahl der gedruckten Zeilen bei NKAbr
    Dim HDruZZIhreEinz As Integer       'Anzahl der gedruckten Zeilen bei IhreEinz
    Dim HDruZZLohnanteileA As Integer    'Anzahl der gedruckten Zeilen bei LohnanteileA
    Dim HDruZZLohnanteileD As Integer    'Anzahl der gedruckten Zeilen bei LohnanteileD
    Dim HDruZZLohnanteileH As Integer    'Anzahl der gedruckten Zeilen bei LohnanteileH

    ''' <summary>
    ''' Being a field, this flag survives from one PrintPage call to the next. That is where a page
    ''' handler can read what the previous page left behind.
    ''' </summary>
    Dim HDruWeiter As Boolean       'Wird auf ,M' gesetzt; wenn weitere Zeilen auf der nächsten Seite gedruckt werden sollen

    ''' <summary>
    ''' String fields start as Nothing. Concatenation with &amp; treats Nothing as an empty string,
    ''' but calling a method such as Length or Trim on it throws NullReferenceException.
    ''' </summary>
    Dim HTextUebNKAbrVonBis As String    'Von Bis auf ... in NKAbr

    Dim HTextUebZus As String       'Text über der Zusammenfassung

    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------DefErstellen

    'Vorbelegungen von Konten
    'Wohneinheit,Satznummer zum Konto; Werte
    Dim TWohZalSatzNr(,) As Integer    'Werte von Z3 EhtNr 1...10
    'Konto Satznummer     Ehteit 1...4
    Dim TVKtoEht(,) As Decimal    'Array für die Verteilung der NKAbr in 4 Summen für die NKAbr-Gruppe, ein Konto je 4  Ehteit
    ''' <summary>
    ''' A one-dimensional Decimal array that is Nothing until sized. After ReDim without Preserve,
    ''' every element is 0.
    ''' </summary>
    Dim TVKtoAbr3() As Decimal   'Werte von Z3 EhtNr 5

    ''' <summary>
    ''' Unlike the Dim fields, which are Private, this array is Public, so any code in the assembly
    ''' can read it or replace it. The class itself is Friend, which keeps it out of reach from
    ''' other assemblies.
    ''' </summary>
    Public TVKtoAbrL() As Decimal
    '####################################################################################################################################################DefErstellen-Ende
    '####################################################################################################################################################################

    '-----------------------------------------------------------------------------------------------------------DefErstellen

    'In diesem Array werden Konten als Auftragskonten eingelesen
    Dim TAuftVKtoNr5() As Short    'Konto-Nummern für die Summen 1...5 je Auftragskonto
    ''' <summary>
    ''' The existing comment pairs these sums with TAuftVKtoNr5, so any resizing of the two arrays
    ''' is meant to keep them in step.
    ''' </summary>
    Dim TAuftVKtoSu5() As Decimal  'Konto-Summen 1...5 je auftragskonto

    ''' <summary>
    ''' Decimal keeps these amounts free of binary rounding, so 0.1D + 0.2D is exactly 0.3D.
    ''' </summary>
    Dim HWEinMNkHz As Decimal
    Dim HWEinMNkHzMwSt As Decimal

    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------LV
    'Definitionen für die Listeview Listen
    Dim LVItemEhtNr As System.Windows.Forms.ListViewItem
    Dim LVItemNKAbr As System.Windows.Forms.ListViewItem
    Dim LVItemAbschluss As System.Windows.Forms.ListViewItem
    Dim LVItemIhreZaehler As System.Windows.Forms.ListViewItem
    Dim LVItemIhreEinz As System.Windows.Forms.ListViewItem
    Dim LVItemLohnanteileAnstellungen As System.Windows.Forms.ListViewItem
    Dim LVItemLohnanteileDienstleistungen As System.Windows.Forms.ListViewItem
    Dim LVItemLohnanteileHandwerker As System.Windows.Forms.ListViewItem
    Dim LVItemZus As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' A non-generic IEnumerator returns Current as Object. MoveNext must be called once before
    ''' Current is valid, and it throws if the underlying collection was changed after the
    ''' enumerator was created.
    ''' </summary>
    Dim EnumEhtNr As IEnumerator
    Dim HTextSpalte1 As String
    Dim HTextTK8 As String

    'ende BLDefinitionen
    '################################################################################################################################################################################


    '-----H1NAbr1Z1Eht
    '---------------------------------------------------------------------------------------h30SummenPers
    '####################################################################################################

    '--------------------------------------------------------------------------------------------------------------h5DruckZusammenfassung

    Dim HRechNr As Long

    ''' <summary>
    ''' Starts False like the other flags and keeps its value until reset.
    ''' </summary>
    Dim HMitDruckHWB1 As Boolean        'wird auf ,M' gesetzt, wenn mit Druck Haus, WE, Bank1 durchgeführt werden soll

    '---------------------------------------------------------------------h5DruZusammenfassung
    Dim HAnzeigeZusZaehler As Short

    ''' <summary>
    ''' Decimal field, 0 at creation, kept between calls.
    ''' </summary>
    Dim Hilf1VSt As Decimal

    '---------------------------------------------------------------------------------------------------------------------h5NAbr1Z4ObjekteH
    Dim HWSu0 As Decimal
    Dim HWSu1 As Decimal
    Dim HWSu2 As Decimal

    ''' <summary>
    ''' Short field, 0 when the form is created.
    ''' </summary>
    Dim H35aArt As Short

    'H5KostenOportunityUebersichtEWr-------------------------------------------------------------------------------
    Dim HSuLohnanteileAnstellungenAusgaben As Decimal
    Dim HSuLohnanteileAnstellungenLohnanteil As Decimal
    Dim HSuLohnanteileAnstellungenIhrAnteil As Decimal
    Dim HSuLohnanteileDienstleistungenAusgaben As Decimal
    Dim HSuLohnanteileDienstleistungenLohnanteil As Decimal
    Dim HSuLohnanteileDienstleistungenIhrAnteil As Decimal
    Dim HSuLohnanteileHandwerkerAusgaben As Decimal
    Dim HSuLohnanteileHandwerkerLohnanteil As Decimal
    Dim HSuLohnanteileHandwerkerIhrAnteil As Decimal
    ''' <summary>
    ''' Like the group sums above, this Decimal begins at 0.
    ''' </summary>
    Dim HArbeitIhrAnteil As Decimal
    '---------------------------------------------------------------------------------------h5NAbr1Satz1Ueb

    Dim HWohPersTT As Integer       'Personentage je Wohnung
    Dim HWohAbrTT As Integer        'Tage der Abrechung aus vu

    ''' <summary>
    ''' The a, b and c fields follow the same three-way pattern for groups 1 to 3. The comments on
    ''' group 1 describe the three variants.
    ''' </summary>
    Dim HEhtPers1aTT As Integer     'aus Z3-Einheitensatz, HVEhtPers
    Dim HEhtPers1bTT As Integer     'berechnet überlappend
    Dim HEhtPers1cTT As Integer     'berechnet ohne Überlappung

    Dim HEhtPers2aTT As Integer     'Personentage
    Dim HEhtPers2bTT As Integer     'Personentage
    Dim HEhtPers2cTT As Integer     'Personentage

    Dim HEhtPers3aTT As Integer     'Personentage
    Dim HEhtPers3bTT As Integer     'Personentage
    Dim HEhtPers3cTT As Integer     'Personentage

    ''' <summary>
    ''' One Integer per group. All start at 0 and keep their values until reassigned.
    ''' </summary>
    Dim HEhtSuPers1TT As Integer    'Personentage für alle Gruppen
    Dim HEhtSuPers2TT As Integer    'Personentage für alle Gruppen
    Dim HEhtSuPers3TT As Integer    'Personentage für alle Gruppen

    ''' <summary>
    ''' Declared in Anf/End pairs for Z1 to Z5 and for the combinations Z123, Z234 and Z345. All are
    ''' Decimal and start at 0.
    ''' </summary>
    Dim HEhtSuZ1Anf As Decimal
    Dim HEhtSuZ1End As Decimal
    Dim HEhtSuZ2Anf As Decimal
    Dim HEhtSuZ2End As Decimal
    Dim HEhtSuZ3Anf As Decimal
    Dim HEhtSuZ3End As Decimal
    Dim HEhtSuZ4Anf As Decimal
    Dim HEhtSuZ4End As Decimal
    Dim HEhtSuZ5Anf As Decimal
    Dim HEhtSuZ5End As Decimal
    Dim HEhtSuZ123Anf As Decimal
    Dim HEhtSuZ123End As Decimal
    Dim HEhtSuZ234Anf As Decimal
    Dim HEhtSuZ234End As Decimal
    Dim HEhtSuZ345Anf As Decimal
    Dim HEhtSuZ345End As Decimal

    ''' <summary>
    ''' Integer count, 0 until assigned.
    ''' </summary>
    Dim HEhtMonateAnzahl As Integer

    ''' <summary>
    ''' Short fields like this one can express control heights in pixels, up to 32767.
    ''' </summary>
    Dim HListViewEhtNrHoeheVoll As Short
    'wenn keine Zl. 6 gezeichnet werden soll wird dieses KTo genommen
    Dim HListViewEhtNrHoeheKlein As Short
    ''' <summary>
    ''' As a Short, this maximum cannot exceed 32767. Assigning a larger value throws
    ''' OverflowException.
    ''' </summary>
    Dim HListViewEhtNrMaxAnz As Short
    'm30Save------------------------------------------------------------------------------------------------------------------------------------------------m30SaveEnde


#End Region
End Class
