Imports System.Reflection

''' <summary>
''' Overviews: "Anzeige der Stammdaten für Häuser und Mieter" (H5PAnzSt), "Termine anzeigen"
''' (H5PTermigO), "Mieterdaten an WORD übergeben" (H5PWordgO) and the Ansicht/Druckerschrift
''' dialogs (H5PComDia1), each started from the main window.
''' </summary>
Public Class UebersichtenTests

#Region "Daten und Hilfen"

    ''' <summary>Writes house nr with a date and remark, owner and kind (M = Mietshaus).</summary>
    Private Shared Sub Haus(nr As Short, strasse As String, Optional termi1 As String = Nothing, Optional bem1 As String = Nothing,
                            Optional eigen1 As String = "Eigentümer", Optional em As String = "M")
        ' The house number is set first and SubObjForm runs before any field is assigned, so
        ' SubObjPutH writes the fixed postcode, town and settlement date and the given owner and
        ' kind for house nr.
        H5PKonst.H6ObjNr = nr
        SubObjForm()
        H5PKonst.HObjStr = strasse
        H5PKonst.HObjPLZ = "12345" : H5PKonst.HObjOrt = "Musterstadt"
        H5PKonst.HObjlNKAbr = "31.12.2025"
        H5PKonst.HObjEigen1 = eigen1 : H5PKonst.HObjEM = em
        ' In a one-line If every statement after Then belongs to it, so the remark is only set
        ' together with a date.
        If termi1 IsNot Nothing Then H5PKonst.HObjTermi1 = termi1 : H5PKonst.HObjBem1 = bem1
        SubObjOpen()
        SubObjPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Appends a tenant record (EHT61) of unit nr1/nr2 to house haus through the
    ''' program's own routines; mehr sets further fields.</summary>
    Private Shared Sub Mieter(haus As Short, nr1 As Short, nr2 As Short, code As String, name As String, vBeg As String,
                              Optional mehr As Action = Nothing)
        ' There is one tenant file per house, named by the house number padded to three digits;
        ' house 1 gives H6D001.EHT.
        Dim datei As New FileInfo(Ordner & "H6D" & Format(haus, "000") & ".EHT")
        H5PKonst.H6ObjNr = haus
        SubEhtForm()
        ' The next record number counts whole 10000-byte blocks of the existing file plus one: no
        ' file gives 1 and a 20000-byte file gives 3; the integer division drops any shorter
        ' remainder.
        H5PKonst.HEhtSatzNr = If(datei.Exists, CInt(datei.Length \ 10000), 0) + 1
        H5PKonst.HEhtSKZ = "EHT61"
        H5PKonst.HEhtNr1 = nr1 : H5PKonst.HEhtNr2 = nr2
        H5PKonst.HEhtAlphaCode = code : H5PKonst.HEhtName1 = name
        H5PKonst.HEhtStr = "Hauptstr. 1" : H5PKonst.HEhtPLZ = "12345" : H5PKonst.HEhtOrt = "Musterstadt"
        H5PKonst.HEhtLage = "EG links"
        H5PKonst.HEhtVBeg = vBeg
        ' mehr runs after the defaults above and before the write, so it can override them, as
        ' Cramer's "1. OG" replaces "EG links".
        If mehr IsNot Nothing Then mehr()
        SubEhtOpen()
        SubEhtPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>House 1 with two current tenants, a former tenant and a vacancy, house 2 with one
    ''' tenant; the dates 2024 are due, the one of 2099 is not.</summary>
    Private Shared Sub Daten()
        NeueHausverwaltung(1, "Verwaltung")
        ' Without an account the overview refuses to open with a message (see
        ' OhneKontenBleibtDieHauslisteDesHauptfensters), so the shared data include one.
        NeuesKonto(1, "Miete", 32)
        ' Both house dates lie in 2024, so they are due for any cut-off date after them.
        Haus(1, "Gartenweg 5", "01.01.2024", "Dach prüfen", "Meier")
        Haus(2, "Lindenstr. 1", "01.02.2024", "Heizung warten", "Albrecht")
        ' Albers pays rent 500 and extra costs 100 on 50 m², which the amount list shows as a
        ' total of 600 and 10,00 per m²; the 2099 date lies beyond today's cut-off.
        Mieter(1, 1, 0, "ALBE", "Albers", "01.01.2020", Sub()
                                                             H5PKonst.HEhtMKMiete1 = 500 : H5PKonst.HEhtMLNK = 100 : H5PKonst.HEhtQM = 50
                                                             H5PKonst.HEhtTermi1 = "01.06.2099" : H5PKonst.HEhtBem1 = "Vertrag prüfen"
                                                             H5PKonst.HEhtTele1 = "0123 4567"
                                                         End Sub)
        ' Becker's contract ended in 2022, so Becker is missing from the current lists. Becker is
        ' still listed under all tenants and, through the 2024 date, among the due dates.
        Mieter(1, 2, 0, "BECK", "Becker", "01.01.2019", Sub()
                                                             H5PKonst.HEhtVEnd = "31.12.2022" : H5PKonst.HEhtMKMiete1 = 400
                                                             H5PKonst.HEhtTermi1 = "15.03.2024" : H5PKonst.HEhtBem1 = "Zähler ablesen"
                                                         End Sub)
        ' Unit 2/1 is flagged as vacant, so it appears in the vacancy list and the full tenant
        ' list but not among the Word addresses.
        Mieter(1, 2, 1, "LEER", "Leerstand", "01.01.2023", Sub()
                                                               H5PKonst.HEhtVEnd = "28.02.2023" : H5PKonst.HEhtLeerJN = True
                                                           End Sub)
        ' Cramer pays 600 plus 50 on 60 m², a total of 650 and again 10,00 per m².
        Mieter(1, 3, 0, "CRAM", "Cramer", "01.03.2023", Sub()
                                                             H5PKonst.HEhtMKMiete1 = 600 : H5PKonst.HEhtMGMiete1 = 50 : H5PKonst.HEhtQM = 60
                                                             H5PKonst.HEhtLage = "1. OG"
                                                         End Sub)
        ' House 2 gets only Dorn, so marking it turns the tenant list into a single block.
        Mieter(2, 1, 0, "DORN", "Dorn", "01.01.2021")
    End Sub

    ''' <summary>
    ''' Builds one string per row from the chosen subitem columns, each trimmed and joined by "|";
    ''' columns 1 and 3 of Albers give "1/ 0|Albers". The list view is fetched inside the Hole call,
    ''' so all reading happens on the UI thread.
    ''' </summary>
    Private Shared Function Zeilen(lv As Func(Of ListView), ParamArray spalten() As Integer) As List(Of String)
        Return Hole(Function() lv().Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", spalten.Select(Function(s) i.SubItems(s).Text.Trim()))).ToList())
    End Function

    ''' <summary>A control of a window by its name (the WithEvents field).</summary>
    Private Shared Function Feld(form As Form, name As String) As Object
        ' Reads the private instance field named "_" plus the given name, so "MnuStAnz" reads
        ' "_MnuStAnz". This lets the tests reach controls of a form whose type they only know as
        ' Form.
        Return form.GetType().GetField("_" & name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    ''' <summary>
    ''' A field of another type makes the CType throw an InvalidCastException.
    ''' </summary>
    Private Shared Function Menue(form As Form, name As String) As ToolStripMenuItem
        Return CType(Feld(form, name), ToolStripMenuItem)
    End Function

    Private Shared Sub Klick(radio As Func(Of RadioButton))
        ' The radio button is resolved inside the UI-thread action, and PerformClick checks it
        ' through the same path as a user's click.
        Tu(Sub() radio().PerformClick())
    End Sub

    ''' <summary>Answers the dialog of H5PComDia1 or the save dialog: sets the colour or font and
    ''' closes it with OK, or types the file name and clicks "Speichern" (Mono's file dialog
    ''' cancels when it is closed otherwise; its overwrite question is a message box).</summary>
    Private Shared Sub SystemdateiLesen()
        ' Reads the system record back through the program's own open, read and close routines on
        ' the UI thread, so the shared H5PKonst fields show what a dialog has just stored.
        Tu(Sub()
               SubSys6Open()
               SubSys6GetH()
               DateienSchliessen()
           End Sub)
    End Sub

    Private Shared Sub AnzStOeffnen()
        ' Starts with the Daten folder and opens the master data overview through the main
        ' window's menu.
        Starten(AddressOf Daten)
        Tu(Sub() F.HausMStart.MnuStAnz.PerformClick())
    End Sub

#End Region

#Region "H5PAnzSt"

    <Fact>
    Public Sub MietbetraegeDerAktuellenMieterMitSummenzeileUndSortierung()
        AnzStOeffnen()
        ' Choosing the amounts list replaces both the list contents and the second heading.
        Klick(Function() F.H5PAnzSt.RadioAnzStMieterBetr)
        Assert.Equal("Mieterliste Mietbeträge", Hole(Function() F.H5PAnzSt.LblAnzStUeb2.Text))
        ' Only current tenants appear. The total row sums 500 + 600 = 1.100 rent, 600 + 650 =
        ' 1.250 in all and 50 + 60 = 110 m², and 1.100 / 110 gives 10,00 per m², as for each
        ' tenant.
        Assert.Equal({"1/ 0|ALBE|500,00|0,00|100,00|600,00|50,00|10,00",
                      "3/ 0|CRAM|600,00|50,00|0,00|650,00|60,00|10,00",
                      "|Summe EUR|1.100,00|50,00|100,00|1.250,00|110,00|10,00"},
                     Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1, 2, 3, 4, 5, 6, 7, 8))
        ' Miete ascending, then descending; the total row stays last
        Tu(Sub() HaeuserTests.Spalte(F.H5PAnzSt.ListViewAnzeige, 3))
        ' The second click on the same column turns the order, so 3/ 0 with 600 now precedes 1/ 0
        ' with 500.
        Tu(Sub() HaeuserTests.Spalte(F.H5PAnzSt.ListViewAnzeige, 3))
        Assert.Equal({"3/ 0", "1/ 0", ""}, Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1))
        ' The sorted column's header carries ▼ for descending, while the unsorted unit column
        ' keeps its plain text.
        Assert.Equal("Miete EUR▼", Hole(Function() F.H5PAnzSt.ListViewAnzeige.Columns(3).Text))
        Assert.Equal("Woh.", Hole(Function() F.H5PAnzSt.ListViewAnzeige.Columns(1).Text))
    End Sub

    <Fact>
    Public Sub MieterlistenZeigenEinenBlockJeMieter()
        AnzStOeffnen()
        Klick(Function() F.H5PAnzSt.RadioAnzStMieterAkt)
        ' Each tenant fills a block: unit, code and name, then postcode and town, street, the
        ' phone only when one is stored (Albers but not Cramer), and an empty row closing the
        ' block. Column 15 stays empty because no contract end is set.
        Assert.Equal({"1/ 0|ALBE|Albers|", "||12345 Musterstadt|", "||Hauptstr. 1|", "||0123 4567|", "|||",
                      "3/ 0|CRAM|Cramer|", "||12345 Musterstadt|", "||Hauptstr. 1|", "|||"},
                     Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1, 2, 3, 15))
        ' all tenants: the former tenant and the vacancy with their end dates; descending units
        ' keep x/0 after x/1
        Klick(Function() F.H5PAnzSt.RadioAnzStMieterAlle)
        ' Continuation rows have an empty unit column and so start with "|"; dropping them leaves
        ' one row per block.
        Dim erste = Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1, 3, 15).Where(Function(z) Not z.StartsWith("|")).ToList()
        Assert.Equal({"1/ 0|Albers|", "2/ 0|Becker|31.12.2022", "2/ 1|Leerstand|28.02.2023", "3/ 0|Cramer|"}, erste)
        ' A single click on the unit column here already puts 3/ 0 first.
        Tu(Sub() HaeuserTests.Spalte(F.H5PAnzSt.ListViewAnzeige, 1))
        Dim ab = Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1).Where(Function(z) z <> "").ToList()
        Assert.Equal({"3/ 0", "2/ 1", "2/ 0", "1/ 0"}, ab)
        ' house 2 marked: the list follows the mark
        Tu(Sub() F.H5PAnzSt.ListViewObjNr.Items(1).Selected = True)
        ' The list is rebuilt for house 2, whose only tenant, Dorn, now heads it.
        Assert.Equal("Dorn", Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 3)(0))
        ' The menu item names the marked house number.
        Assert.Equal("Stammdaten für das Haus Nr. 2 anzeigen", Hole(Function() F.H5PAnzSt.MnuAnzStObj.Text))
    End Sub

    <Fact>
    Public Sub KurzlisteAllerHaeuserUndLeerstaendeSortierbar()
        AnzStOeffnen()
        Klick(Function() F.H5PAnzSt.RadioAnzStAlleObj)
        ' All houses appear one line each, with number, street, postcode with town and owner,
        ' ordered by house number.
        Assert.Equal({"1|Gartenweg 5|12345 Musterstadt|Meier", "2|Lindenstr. 1|12345 Musterstadt|Albrecht"},
                     Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1, 2, 3, 4))
        ' Column 4 holds the owner: the first click sorts Albrecht before Meier, and the second
        ' reverses that.
        Tu(Sub() HaeuserTests.Spalte(F.H5PAnzSt.ListViewAnzeige, 4))
        Assert.Equal({"Albrecht", "Meier"}, Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 4))
        Tu(Sub() HaeuserTests.Spalte(F.H5PAnzSt.ListViewAnzeige, 4))
        Assert.Equal({"Meier", "Albrecht"}, Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 4))
        ' the marked house stays the one for "Stammdaten Haus anzeigen"
        Assert.Equal(1S, H5PKonst.H6ObjNr)

        ' The vacancy list spans all houses and joins house number and street in its first column.
        Klick(Function() F.H5PAnzSt.RadioAnzStLeerstand)
        Assert.Equal("Leerstände aller Wohnungen", Hole(Function() F.H5PAnzSt.LblAnzStUeb2.Text))
        ' Only unit 2/1 is vacant; the row shows its location, then contract start 01.01.2023 and
        ' end 28.02.2023 as the vacancy's from and to dates.
        Assert.Equal({"1 Gartenweg 5|2/ 1|EG links|01.01.2023|28.02.2023"}, Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1, 2, 3, 4, 5))
        Tu(Sub() HaeuserTests.Spalte(F.H5PAnzSt.ListViewAnzeige, 5))
        ' A first click on a column not yet sorted sorts ascending and marks the header with ▲.
        Assert.Equal("Leerstand bis▲", Hole(Function() F.H5PAnzSt.ListViewAnzeige.Columns(5).Text))
    End Sub

    <Fact>
    Public Sub ListeDruckenMitDruckerschriftVorschauUndDruckdialog()
        AnzStOeffnen()
        Klick(Function() F.H5PAnzSt.RadioAnzStMieterBetr)
        Dim seiten As New List(Of Integer)
        ' Vorschau fills seiten, which the next lines require to hold one positive value. Messages
        ' equal to KeinDrucker are ignored; any other message fails the test.
        Assert.Empty(TuMit(Sub() F.H5PAnzSt.Druckvorschau.PerformClick(), Function(f) HaeuserTests.Vorschau(f, seiten)).Where(Function(m) m <> HaeuserTests.KeinDrucker))
        Assert.Equal(1, seiten.Count)
        Assert.True(seiten(0) > 0)
        ' The preview sets the print title to the list's heading.
        Assert.Equal("Mieterliste Mietbeträge", H5PKonst.HTextUeb1)
        Assert.Equal(1, H5PKonst.SZ)
        ' (Seite einrichten needs an installed printer: its page settings end the program here.)
        TuMit(Sub() F.H5PAnzSt.Druckerschrift.PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 8)))
        Assert.Equal(8.0F, Hole(Function() F.HausMStart.LblDruSchriftFontStandard.Font.Size))
        ' Reading the system record back shows that size 8 was stored, not only applied.
        SystemdateiLesen()
        Assert.Equal(8.0F, CSng(H5PKonst.HSysDruFontSize))
        Dim dialoge As New List(Of String)
        ' The handler records the type of the object held in the dialog form's private owner field
        ' and returns False, so DialogeSchliessen cancels the dialog and nothing is printed. The
        ' ?. adds Nothing instead of throwing when a form lacks that field.
        TuMit(Sub() F.H5PAnzSt.Drucken.PerformClick(), Function(f)
                                                           dialoge.Add(f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)?.GetType().Name)
                                                           Return False
                                                       End Function)
        ' Exactly one modal dialog opened, and it belongs to a PrintDialog.
        Assert.Equal({"PrintDialog"}, dialoge)
    End Sub

    <Fact>
    Public Sub StammdatenHausUndVerteilerschluesselGebenDieAnzeigeWiederFrei()
        AnzStOeffnen()
        ' Opening the house master data disables the overview until that window is ended.
        Tu(Sub() F.H5PAnzSt.MnuAnzStObj.PerformClick())
        Assert.False(Hole(Function() F.H5PAnzSt.Enabled))
        Assert.True(Hole(Function() F.H5PObj1Anz.Visible))
        Tu(Sub() F.H5PObj1Anz.MnuObj1AnzEnde.PerformClick())
        Assert.True(Hole(Function() F.H5PAnzSt.Enabled))
        ' The distribution keys open for the marked house, handed over in HUebergabeObjNr, and
        ' again disable the overview until they are closed.
        Tu(Sub() F.H5PAnzSt.MnuAnzEhtSuAbr.PerformClick())
        Assert.False(Hole(Function() F.H5PAnzSt.Enabled))
        Assert.Equal(1S, H5PKonst.HUebergabeObjNr)
        Assert.True(Hole(Function() F.H5PEhtSuAbr.Visible))
        Tu(Sub() F.H5PEhtSuAbr.MnuEhtSuAbrEnde.PerformClick())
        Assert.True(Hole(Function() F.H5PAnzSt.Enabled))
    End Sub

    <Fact>
    Public Sub OhneKontenBleibtDieHauslisteDesHauptfensters()
        Starten(Sub() Haus(1, "Gartenweg 5"))
        ' With a house but no account, only the account-missing message comes; the overview is
        ' then ended through its own menu.
        Assert.Equal({"Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !"},
                     Tu(Sub() F.HausMStart.MnuStAnz.PerformClick()))
        Tu(Sub() F.H5PAnzSt.MnuAnzStEnde.PerformClick())
        Assert.False(Hole(Function() F.H5PAnzSt.Visible))
        ' Ending the overview gives the main window back its house list with the one house.
        Assert.Equal(1, Hole(Function() F.HausMStart.ListViewObjNr.Items.Count))
    End Sub

#End Region

#Region "H5PTermigO"

    <Fact>
    Public Sub TermineDesMarkiertenHausesUndAllerHaeuserBisZumDatum()
        Starten(AddressOf Daten)
        ' The window opens with today's date as cut-off (the print title below shows it). So the
        ' 2024 dates of the marked house 1 are listed, and Albers' 2099 date is not.
        Tu(Sub() F.HausMStart.MnuStTermigO.PerformClick())
        ' on opening: the due dates of the marked house, house and tenant dates with remarks
        Assert.Equal({"01.01.2024|Gartenweg 5|||Dach prüfen", "15.03.2024|Gartenweg 5|2/ 0|BECK|Zähler ablesen"},
                     Zeilen(Function() F.H5PTermigO.ListViewAnzeige, 1, 2, 3, 4, 5))
        ' a later date shows the later dates too, after "Anzeige neu"
        Tu(Sub() F.H5PTermigO.DTPTermigOBis.Value = New Date(2099, 12, 31))
        Tu(Sub() F.H5PTermigO.ButtonAnzNeugO.PerformClick())
        ' Up to 31.12.2099 the tenant date 01.06.2099 joins, after the 2024 ones in date order.
        Assert.Equal({"01.01.2024", "15.03.2024", "01.06.2099"}, Zeilen(Function() F.H5PTermigO.ListViewAnzeige, 1))
        ' all houses up to their own date, sorted by date; then by street descending
        Tu(Sub() F.H5PTermigO.DTPTermiaOBis.Value = New Date(2025, 1, 1))
        ' For all houses up to 01.01.2025, house 2's 01.02.2024 falls between the two dates of
        ' house 1, because rows are ordered by date, not by house.
        Tu(Sub() F.H5PTermigO.ButtonAnzNeuaO.PerformClick())
        Assert.Equal({"01.01.2024|Gartenweg 5", "01.02.2024|Lindenstr. 1", "15.03.2024|Gartenweg 5"}, Zeilen(Function() F.H5PTermigO.ListViewAnzeige, 1, 2))
        Tu(Sub() HaeuserTests.Spalte(F.H5PTermigO.ListViewAnzeige, 2))
        ' The second click on the street column sorts descending, so Lindenstr. 1 leads.
        Tu(Sub() HaeuserTests.Spalte(F.H5PTermigO.ListViewAnzeige, 2))
        Assert.Equal("Lindenstr. 1", Zeilen(Function() F.H5PTermigO.ListViewAnzeige, 2)(0))
        ' no due date
        Tu(Sub() F.H5PTermigO.DTPTermiaOBis.Value = New Date(2020, 1, 1))
        ' With a cut-off before every stored date, the list stays empty and only this message
        ' comes.
        Assert.Equal({"keine Termine gefunden !"}, Tu(Sub() F.H5PTermigO.ButtonAnzNeuaO.PerformClick()))
    End Sub

    <Fact>
    Public Sub TermineDruckenStammdatenUndEnde()
        Starten(AddressOf Daten)
        Tu(Sub() F.HausMStart.MnuStTermigO.PerformClick())
        Dim seiten As New List(Of Integer)
        Assert.Empty(TuMit(Sub() F.H5PTermigO.Druckvorschau.PerformClick(), Function(f) HaeuserTests.Vorschau(f, seiten)).Where(Function(m) m <> HaeuserTests.KeinDrucker))
        Assert.Equal(1, seiten.Count)
        Assert.True(seiten(0) > 0)
        ' The title embeds the marked-house cut-off, today's date at opening, in dd.MM.yyyy form.
        Assert.Equal("Termine anzeigen für das markierte Haus bis zum " & Format(Today, "dd.MM.yyyy"), H5PKonst.HTextUeb1)
        TuMit(Sub() F.H5PTermigO.Druckerschrift.PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)))
        ' The printer font chosen in this window also goes to the main window's label.
        Assert.Equal(10.0F, Hole(Function() F.HausMStart.LblDruSchriftFontStandard.Font.Size))
        Tu(Sub() F.H5PTermigO.MnuAnzStObj.PerformClick())
        Assert.False(Hole(Function() F.H5PTermigO.Enabled))
        Tu(Sub() F.H5PObj1Anz.MnuObj1AnzEnde.PerformClick())
        Assert.True(Hole(Function() F.H5PTermigO.Enabled))
        ' House 2 is marked here before ending, to check which house the main window receives.
        Tu(Sub() F.H5PTermigO.ListViewObjNr.Items(1).Selected = True)
        Tu(Sub() F.H5PTermigO.MnuTermigOEnde.PerformClick())
        Assert.False(Hole(Function() F.H5PTermigO.Visible))
        ' the main window gets its list back with the house marked here
        Assert.True(Hole(Function() F.HausMStart.ListViewObjNr.Items(1).Selected))
    End Sub

#End Region

#Region "H5PWordgO"

    <Fact>
    Public Sub MieterdatenAlsDatenquelleFuerDenSerienbriefSchreiben()
        Starten(AddressOf Daten)
        Tu(Sub() F.HausMStart.MnuStWordgO.PerformClick())
        ' all tenants (no vacancy), then the current ones only
        Assert.Equal({"1/ 0|Albers", "2/ 0|Becker", "3/ 0|Cramer"}, Zeilen(Function() F.H5PWordgO.ListViewAnzeige, 1, 2))
        ' The count label matches the three rows; the vacancy is left out even of the full list.
        Assert.Equal("Anzahl = 3", Hole(Function() F.H5PWordgO.LblWordgOAnzahl.Text))
        ' Setting Checked directly, without a click, already refreshes the list to the current
        ' tenants Albers and Cramer.
        Tu(Sub() F.H5PWordgO.RadioWordgOAkt.Checked = True)
        Assert.Equal({"1/ 0|Albers", "3/ 0|Cramer"}, Zeilen(Function() F.H5PWordgO.ListViewAnzeige, 1, 2))
        ' the marked tenant; an older, longer file is replaced
        Dim datei = Ordner & "serienbrief.doc"
        ' A 5000-character file of x is put in place beforehand, longer than what the export
        ' writes.
        File.WriteAllText(datei, New String("x"c, 5000))
        ' Row 1 is Cramer, so the marked export holds Cramer only.
        Tu(Sub() F.H5PWordgO.ListViewAnzeige.Items(1).Selected = True)
        ' Waehle supplies the file name for the save dialog, and Yes answers the overwrite
        ' question box. The last message is the confirmation with the count and the path.
        Assert.Equal("1 Anschriften an die Datei " & vbCrLf & datei & vbCrLf & "übergeben !",
                     TuMit(Sub() F.H5PWordgO.ButtonUebergabeMarkierteEht.PerformClick(), Waehle(datei), DialogResult.Yes).Last())
        ' the file is written in the one-byte code page Word reads a data source in
        Dim inhalt = File.ReadAllLines(datei, Text.Encoding.GetEncoding("iso-8859-1"))
        ' The file holds a header line plus one line for the one tenant.
        Assert.Equal(2, inhalt.Length)
        Assert.StartsWith("ObjektNr;ObjektStr;ObjektPLZ;ObjektOrt;Einheit;Name1;Name2;Strasse;Land;PLZ;Ort;Lage;Anrede1;Anrede2;Zähler1Nr;", inhalt(0))
        Dim felder = inhalt(1).Split(";"c)
        ' Each data line has 30 fields separated by ";". The first eight are house number, street,
        ' postcode and town, then the unit, the two name fields and the tenant's street.
        Assert.Equal(30, felder.Length)
        Assert.Equal({"1", "Gartenweg 5", "12345", "Musterstadt", "3/ 0", "Cramer", "", "Hauptstr. 1"}, felder.Take(8).Select(Function(t) t.Trim()))
        ' all listed tenants
        Assert.StartsWith("2 Anschriften", TuMit(Sub() F.H5PWordgO.ButtonUebergabeAlleEht.PerformClick(), Waehle(datei), DialogResult.Yes).Last())
        ' The two current tenants give a header and two lines, three in all.
        Assert.Equal(3, File.ReadAllLines(datei).Length)
        ' cancelled save dialog: nothing written
        File.Delete(datei)
        ' With no handler, DialogeSchliessen cancels the save dialog, so there is no message and
        ' no file.
        Assert.Empty(Tu(Sub() F.H5PWordgO.ButtonUebergabeAlleEht.PerformClick()))
        Assert.False(File.Exists(datei))
    End Sub

    <Fact>
    Public Sub OhneMieterUndOhneMarkierungGibtEsDieMeldungen()
        Starten(Sub()
                    NeuesKonto(1, "Miete", 32)
                    Haus(1, "Gartenweg 5")
                End Sub)
        Tu(Sub() F.HausMStart.MnuStWordgO.PerformClick())
        ' With no tenant stored, the export of all tenants gives only this message.
        Assert.Equal({"keine Mieter vorhanden !"}, Tu(Sub() F.H5PWordgO.ButtonUebergabeAlleEht.PerformClick()))
        ' The marked export first checks for listed rows and asks for a new display.
        Assert.Equal({"keine Mieter angezeigt !" & vbCrLf & "'Anzeige neu' starten!"}, Tu(Sub() F.H5PWordgO.ButtonUebergabeMarkierteEht.PerformClick()))
        Tu(Sub() F.H5PWordgO.MnuStAnz.PerformClick())
        Klick(Function() F.H5PAnzSt.RadioAnzStMieterBetr)
        ' Even with no tenant, the amounts list keeps its total row, with 0,00 rent.
        Assert.Equal({"|Summe EUR|0,00"}, Zeilen(Function() F.H5PAnzSt.ListViewAnzeige, 1, 2, 3))
        Tu(Sub() F.H5PAnzSt.MnuStTermigO.PerformClick())
        Assert.Equal({"keine Termine gefunden !"}, Tu(Sub() F.H5PTermigO.ButtonAnzNeugO.PerformClick()))
        Tu(Sub() F.H5PTermigO.MnuTermigOEnde.PerformClick())
        ' no house at all: the main window refuses the three overviews
        Starten()
        For Each menu In {"MnuStAnz", "MnuStTermigO", "MnuStWordgO"}
            Assert.StartsWith("Noch kein Haus gespeichert !", Tu(Sub() Menue(F.HausMStart, menu).PerformClick()).Single())
        Next
    End Sub

    <Fact>
    Public Sub MenuepunkteSchliessenUndOeffnenDasGewaehlteProgramm()
        Starten(AddressOf Daten)
        ' This is the expected refusal when a window's menu points to the program already open,
        ' named by HProgBez.
        Dim falsch = Function(programm As String) {"Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & programm}
        Tu(Sub() F.HausMStart.MnuStAnz.PerformClick())
        Assert.Equal(falsch(H5PKonst.HProgBez), Tu(Sub() F.H5PAnzSt.MnuStAnz.PerformClick()))
        ' Choosing another overview from the menu hides the current window.
        Tu(Sub() F.H5PAnzSt.MnuStTermigO.PerformClick())
        Assert.False(Hole(Function() F.H5PAnzSt.Visible))
        Assert.Equal(falsch(H5PKonst.HProgBez), Tu(Sub() F.H5PTermigO.MnuStTermigO.PerformClick()))
        Tu(Sub() F.H5PTermigO.MnuStWordgO.PerformClick())
        Assert.False(Hole(Function() F.H5PTermigO.Visible))
        Tu(Sub() F.H5PWordgO.MnuStAnz.PerformClick())
        Assert.False(Hole(Function() F.H5PWordgO.Visible))
        ' each item: window (from the main menu), menu item, program it opens
        For Each ziel In {"MnuStAnz MnuStObj H5PObj1", "MnuStAnz MnuStVKto H5PVKto1", "MnuStAnz MnuStEht H5PEht1", "MnuStAnz MnuStAnw H5PAnw",
                          "MnuStAnz MnuStWordgO H5PWordgO", "MnuStAnz MnuBuchZahl H5PZahl", "MnuStAnz MnuBuchLoe H5PBuLoe",
                          "MnuStAnz MnuJourAlle H5PJourAlle", "MnuStAnz MnuJourHaus H5PJourHaus", "MnuStAnz MnuAusEinz H5PEinz",
                          "MnuStAnz MnuAusObjAu H5PObjAu", "MnuStAnz MnuAusEinUeb H5PEinUeb", "MnuStAnz MnuAusVorSt H5PVorSt",
                          "MnuStAnz MnuAusMwSt H5PMwSt", "MnuStAnz MnuAbrManA H5PManA", "MnuStAnz MnuAbrAbr H5PAbr1",
                          "MnuStAnz MnuSichSich1 H5PSich1", "MnuStAnz MnuSichSich2 H5PSich2",
                          "MnuStTermigO MnuStObj H5PObj1", "MnuStTermigO MnuStVKto H5PVKto1"}
            ' Each entry holds the main-window menu, the menu item in the window it opens, and the
            ' name of the form that item must show.
            Dim teile = ziel.Split(" "c)
            ' Each entry starts afresh, so a window left open by the previous entry can't be
            ' picked up as the source.
            Starten(AddressOf Daten)
            Tu(Sub() Menue(F.HausMStart, teile(0)).PerformClick())
            ' The source is the last visible form other than the main window in
            ' Application.OpenForms.
            Dim quelle = Hole(Function() Application.OpenForms.Cast(Of Form).Last(Function(f) f.Visible AndAlso f.Name <> "HausMStart"))
            ' Any non-message dialog is cancelled because the handler returns False, and the first
            ' message box gets Cancel. So only the switch between windows is checked.
            TuMit(Sub() Menue(quelle, teile(1)).PerformClick(), Function(d) False, DialogResult.Cancel)
            Assert.False(Hole(Function() quelle.Visible), ziel)
            Assert.True(Hole(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = teile(2) AndAlso f.Visible)), ziel)
        Next
    End Sub

#End Region

#Region "H5PComDia1"

    <Fact>
    Public Sub AnsichtAusJedemFensterWirdGespeichertUndAngewendet()
        Starten(AddressOf Daten)
        ' groesse runs 8, 9, 10 over the three windows and is also the blue part of the colour, so
        ' each window stores values different from the previous one's.
        Dim groesse = 8.0F
        For Each fenster In {"MnuStAnz", "MnuStTermigO", "MnuStWordgO"}
            Tu(Sub() Menue(F.HausMStart, fenster).PerformClick())
            Dim form = Hole(Function() Application.OpenForms.Cast(Of Form).Last(Function(f) f.Visible AndAlso f.Name <> "HausMStart"))
            Dim menu = Function(name As String) Menue(form, name)
            Dim farbe = System.Drawing.Color.FromArgb(10, 20, CInt(groesse))
            ' The colour dialog is answered with (10, 20, groesse), blue 9 in the second window,
            ' and the window takes the colour at once.
            TuMit(Sub() menu("MnuAnsichtBsBackColor").PerformClick(), Waehle(farbe))
            Assert.Equal(farbe.ToArgb(), Hole(Function() form.BackColor.ToArgb()))
            TuMit(Sub() menu("MnuAnsichtBsFontFelder").PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, groesse)))
            ' The field font goes to the window's list view, read through its private field
            ' because the form is only known as Form.
            Assert.Equal(groesse, Hole(Function() CType(Feld(form, "ListViewAnzeige"), ListView).Font.Size))
            TuMit(Sub() menu("MnuAnsichtBsFontMenus").PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 9)))
            Assert.Equal(9.0F, Hole(Function() CType(Feld(form, "MenuStrip1"), MenuStrip).Font.Size))
            ' Reading the record back proves that the colour, the field size and menu size 9 were
            ' saved, not merely applied.
            SystemdateiLesen()
            Assert.Equal({10, 20, CInt(groesse)}, {CInt(H5PKonst.HSysBsBackColorR), CInt(H5PKonst.HSysBsBackColorG), CInt(H5PKonst.HSysBsBackColorB)})
            Assert.Equal(groesse, CSng(H5PKonst.HSysBsFontSizeFelder))
            Assert.Equal(9.0F, CSng(H5PKonst.HSysBsFontSizeMenus))
            ' Closing the window means the next round's lookup finds only the newly opened one.
            Tu(Sub() form.Close())
            groesse += 1
        Next
    End Sub

#End Region

End Class
