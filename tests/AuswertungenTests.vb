Imports System.Reflection
Imports System.Drawing

''' <summary>
''' Auswertung der Zahlungen: the evaluations of the main window's menu "Auswertung der Zahlungen".
''' House 12 (last settlement 31.12.2025) has an expense with Vorsteuer and a second text, an
''' expense without, a tenant payment with MwSt, one without, an expense before the range and one
''' after today; house 7 has one expense with Vorsteuer.
''' </summary>
Public Class AuswertungenTests

    ''' <summary>Writes a payment through SubZalForm/SubZalPutH as the next record of H6DZALM;
    ''' ZAL61 takes betrag/steuer as HZalAus/HZalAusVSt, ZAL62 as cold rent and MwSt. As Zahlungen
    ''' erfassen stores them: gross amounts with the tax inside, expenses with a minus sign.</summary>
    Private Shared Sub Zahlung(skz As String, haus As Short, kto As Short, datum As String, text1 As String,
                               betrag As Decimal, steuer As Decimal, Optional text2 As String = "")
        ' The payment fields are shared state in H5PKonst. SubZalForm runs before they are set and
        ' SubZalPutH runs after, and that order is what makes the written record carry this call's
        ' values.
        SubZalForm()
        H5PKonst.HZalSKZ = skz
        H5PKonst.HZalObjNr = haus
        H5PKonst.HZalVKtoNr = kto
        H5PKonst.HZalDat = datum
        ' The billing month is the month-and-year part of the date: Mid from character 4 for 7
        ' characters turns "15.01.2026" into "01.2026".
        H5PKonst.HZalAbMo = Mid(datum, 4, 7)
        H5PKonst.HZalText1 = text1
        ' An empty text2 leaves HZalText2 unassigned here, so only the first Strom expense brings
        ' the second text row seen in the lists.
        If text2 <> "" Then H5PKonst.HZalText2 = text2
        ' Any SKZ other than ZAL61 takes the tenant branch; Daten passes only ZAL61 and ZAL62.
        If skz = "ZAL61" Then
            H5PKonst.HZalAus = betrag
            H5PKonst.HZalAusVSt = steuer
        Else
            ' Only tenant payments set HZalEhtNr1, and always to 1.
            H5PKonst.HZalEhtNr1 = 1
            H5PKonst.HZalMKMiete = betrag
            H5PKonst.HZalMMwSt = steuer
        End If
        SubZalOpen()
        ' Records are 500 bytes, so the next free number is the file length divided by 500 plus
        ' one. With only the blank record 1 present, 500 \ 500 + 1 gives 2. Daten writes that
        ' record before any Zahlung call, so FileLen always finds the file.
        H5PKonst.HZalSatzNr = CInt(FileLen(H5PKonst.HausMDatenLw & "H6DZALM") \ 500) + 1
        SubZalPutH()
        ' Closing here leaves no file open between two Zahlung calls or when the program is
        ' started on the data.
        DateienSchliessen()
    End Sub

    ''' <summary>
    ''' Builds the data the program starts on: administration 3, houses 12 and 7, accounts 1, 2 and
    ''' 32, a blank record 1 in H6DZALM and seven payments. Through Zahlung's length count, the
    ''' payments land in records 2 to 8.
    ''' </summary>
    Private Shared Sub Daten()
        NeueHausverwaltung(3, "Muster")
        NeuesHaus(12, "Gartenweg 5")
        NeuesHaus(7, "Lindenstr. 1")
        NeuesKonto(1, "Hausstrom", 1, 19)
        NeuesKonto(2, "Versicherung", 1)
        NeuesKonto(32, "Mieten", 32, 19)
        ' Record 1 is written right after SubZalForm with no fields set, which gives Zahlung a
        ' file to measure and keeps every test payment out of record 1.
        SubZalOpen()
        SubZalForm()
        H5PKonst.HZalSatzNr = 1
        SubZalPutH()
        DateienSchliessen()
        ' The payments cover each filter case. Strom alt (15.12.2025) lies before the range and
        ' Zukunft (2099) after today. Police and Miete Feb carry no tax, and Strom H7 belongs to
        ' house 7.
        Zahlung("ZAL61", 12, 1, "15.01.2026", "Strom", -119D, 19D, "Zaehler 4711")
        Zahlung("ZAL61", 12, 2, "10.02.2026", "Police", -300D, 0D)
        Zahlung("ZAL62", 12, 32, "03.01.2026", "Miete Jan", 595D, 95D)
        Zahlung("ZAL62", 12, 32, "03.02.2026", "Miete Feb", 400D, 0D)
        Zahlung("ZAL61", 12, 1, "15.12.2025", "Strom alt", -50D, 8D)
        Zahlung("ZAL61", 12, 2, "01.01.2099", "Zukunft", -70D, 0D)
        Zahlung("ZAL61", 7, 1, "20.01.2026", "Strom H7", -238D, 38D)
    End Sub

    ''' <summary>Starts the program on the test data and opens an evaluation from the main menu.</summary>
    Private Shared Function Oeffnen(menue As Func(Of ToolStripMenuItem)) As List(Of String)
        ' The menu item is fetched only inside Tu, after Starten has run. Oeffnen returns what Tu
        ' returns for the click.
        Starten(AddressOf Daten)
        Return Tu(Sub() menue().PerformClick())
    End Function

    ''' <summary>
    ''' Selects the row whose trimmed number column equals nr and deselects every other row, so
    ''' exactly one house is chosen. Numbers are padded in the list, e.g. " 12".
    ''' </summary>
    Private Shared Sub HausWaehlen(liste As Func(Of ListView), nr As String)
        Tu(Sub()
               For Each zeile As ListViewItem In liste().Items
                   zeile.Selected = (zeile.SubItems(1).Text.Trim() = nr)
               Next
           End Sub)
    End Sub

    ''' <summary>The rows of a list, each as its texts of the given columns, trimmed and joined by "|".</summary>
    Private Shared Function Zeilen(liste As Func(Of ListView), ParamArray spalten() As Integer) As List(Of String)
        ' Column indexes are SubItems indexes, so 0 is the item's own text and an index past the
        ' last subitem throws. Empty cells give empty parts, as in "|Summe EUR|595,00|95,00|".
        Return Hole(Function() liste().Items.Cast(Of ListViewItem).Select(
            Function(z) String.Join("|", spalten.Select(Function(s) z.SubItems(s).Text.Trim()))).ToList())
    End Function

    ''' <summary>
    ''' OnKeyDown is protected, so it is invoked through reflection to raise the list's KeyDown
    ''' handlers as a Delete key press would; callers wrap it in Tu.
    ''' </summary>
    Private Shared Sub TasteEntf(liste As ListView)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(liste, {New KeyEventArgs(Keys.Delete)})
    End Sub
    ''' <summary>
    ''' Only visible forms count, so a form that is hidden but still in OpenForms gives False.
    ''' </summary>
    Private Shared Function Offen(name As String) As Boolean
        Return Hole(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = name AndAlso f.Visible))
    End Function

    ''' <summary>A click on a control through its own Click event (labels have no PerformClick).</summary>
    Private Shared Sub Klick(c As Func(Of Control))
        ' The control is fetched inside Tu, at the moment the click runs.
        Tu(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c(), {EventArgs.Empty}))
    End Sub

    ''' <summary>
    ''' Reads the non-public field named "_" plus the menu name, ignoring case, so any form's menu
    ''' item can be reached from a string. For an unknown name GetField returns Nothing and the call
    ''' fails with a NullReferenceException.
    ''' </summary>
    Private Shared Function Menue(form As Form, name As String) As ToolStripMenuItem
        Return CType(form.GetType().GetField("_" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase).GetValue(form), ToolStripMenuItem)
    End Function

    <Fact>
    Public Sub MwStEinzelnachweisZeigtDieMieterzahlungenMitMwSt()
        Oeffnen(Function() F.HausMStart.MnuAusMwSt)
        HausWaehlen(Function() F.H5PMwSt.ListViewObjNr, "12")
        ' The start date defaults to 01.01.2026, the day after house 12's last settlement on
        ' 31.12.2025.
        Assert.Equal("01.01.2026", Hole(Function() F.H5PMwSt.DTPMwStVon.Value.ToString("dd.MM.yyyy")))
        ' Only the rent with MwSt appears: Miete Feb has no MwSt and no expense is listed. The
        ' totals row leaves the date and the account (column 16) empty.
        Assert.Equal({"03.01.2026|Miete Jan|595,00|95,00|32", "|Summe EUR|595,00|95,00|"},
                     Zeilen(Function() F.H5PMwSt.ListViewAnzeige, 1, 4, 6, 8, 16))
        ' sorting by MwSt. descending keeps the totals row last
        For n = 1 To 2
            ' OnColumnClick is protected, hence reflection. Two clicks on column 8 leave it sorted
            ' descending. With a single payment, the totals row still at index 1 shows it takes no
            ' part in the sort.
            Tu(Sub() GetType(ListView).GetMethod("OnColumnClick", BindingFlags.Instance Or BindingFlags.NonPublic).
                     Invoke(F.H5PMwSt.ListViewAnzeige, {New ColumnClickEventArgs(8)}))
        Next
        Assert.Equal("MwSt. EUR▼", Hole(Function() F.H5PMwSt.ListViewAnzeige.Columns(8).Text))
        Assert.Equal("Summe EUR", Hole(Function() F.H5PMwSt.ListViewAnzeige.Items(1).SubItems(4).Text))
    End Sub

    <Fact>
    Public Sub VorStEinzelnachweisZeigtDieAusgabenMitVorsteuerUndPrueftDenZeitraum()
        Oeffnen(Function() F.HausMStart.MnuAusVorSt)
        HausWaehlen(Function() F.H5PVorSt.ListViewObjNr, "12")
        ' Only Strom qualifies: Police has no Vorsteuer, Strom alt lies before the start date and
        ' Strom H7 is house 7's. Its second text gets a row of its own directly below, with empty
        ' date, amount and account.
        Assert.Equal({"15.01.2026|Strom|-119,00|19,00|1", "|Zaehler 4711|||", "|Summe EUR|-119,00|19,00|"},
                     Zeilen(Function() F.H5PVorSt.ListViewAnzeige, 1, 4, 6, 10, 16))
        ' A start date after the end date (01.06.2026 to 01.05.2026) makes the Neu button answer
        ' with a message and leaves the list empty instead of keeping the old rows.
        Tu(Sub() F.H5PVorSt.DTPVorStVon.Value = New Date(2026, 6, 1))
        Tu(Sub() F.H5PVorSt.DTPVorStBis.Value = New Date(2026, 5, 1))
        Dim meldungen = Tu(Sub() F.H5PVorSt.ButtonVorStAnzNeu.PerformClick())
        Assert.Equal({"Buchungsdatum von-bis prüfen !"}, meldungen)
        Assert.Equal(0, Hole(Function() F.H5PVorSt.ListViewAnzeige.Items.Count))
    End Sub

    <Fact>
    Public Sub JournalAlleHaeuserZaehltUndSummiertDenZeitraum()
        ' Row order is not asserted here, so expected and actual rows are both sorted before the
        ' comparison. Take(7) drops the rows after the payments, among them the totals row.
        Oeffnen(Function() F.HausMStart.MnuJourAlle)
        Assert.Equal({"03.01.2026|Miete Jan|12|32", "15.01.2026|Strom|12|1", "|Zaehler 4711||", "20.01.2026|Strom H7|7|1",
                      "03.02.2026|Miete Feb|12|32", "10.02.2026|Police|12|2", "15.12.2025|Strom alt|12|1"}.OrderBy(Function(s) s).ToList(),
                     Zeilen(Function() F.H5PJourAlle.ListViewAnzeige, 1, 4, 12, 16).Take(7).OrderBy(Function(s) s).ToList())
        ' Six payments are counted, since the Zaehler 4711 line is a text row. Zukunft
        ' (01.01.2099) lies after the end date and is counted separately.
        Assert.Equal("Anzahl Zahlungen 6", Hole(Function() F.H5PJourAlle.LblAnzahl.Text))
        Assert.Equal("Zahlungen nach dem bis-Datum 1", Hole(Function() F.H5PJourAlle.LblNachBisDatum.Text))
        ' The MwSt column totals 95 (Miete Jan only) and the Vorsteuer column 19 + 38 + 8 = 65.
        ' Strom alt is included because this journal's default range reaches 15.12.2025.
        Assert.Equal("Summe EUR|95,00|65,00", Zeilen(Function() F.H5PJourAlle.ListViewAnzeige, 4, 8, 10).Last())
        ' sorted by Betrag, up and down; the totals row stays last
        For Each richtung In {"Police|Strom alt|Miete Feb|Miete Jan|Summe EUR", "Miete Jan|Police|Summe EUR"}
            ' Column 6 is the amount. Ascending gives Police -300, Strom H7 -238, Strom -119 with
            ' its text row, Strom alt -50, Miete Feb 400, Miete Jan 595 and then the totals.
            ' Descending reverses the payments but keeps each text row under its payment, which
            ' puts Police at index 6 and the totals at 7. The If recognises the ascending case by
            ' "Police" and skips indexes 1 to 3 there.
            Tu(Sub() GetType(ListView).GetMethod("OnColumnClick", BindingFlags.Instance Or BindingFlags.NonPublic).
                     Invoke(F.H5PJourAlle.ListViewAnzeige, {New ColumnClickEventArgs(6)}))
            Dim texte = Zeilen(Function() F.H5PJourAlle.ListViewAnzeige, 4)
            Assert.Equal(richtung, String.Join("|", If(richtung.StartsWith("Police"), {texte(0)}.Concat(texte.Skip(4)), {texte(0), texte(6), texte(7)})))
        Next
        ' Moving the start to 01.01.2026 pushes Strom alt into the before-start count, and the
        ' payments drop from 6 to 5.
        Tu(Sub() F.H5PJourAlle.DTPVon.Value = New Date(2026, 1, 1))
        Tu(Sub() F.H5PJourAlle.ButtonAnzNeu.PerformClick())
        Assert.Equal("Zahlungen vor dem von-Datum 1", Hole(Function() F.H5PJourAlle.LblVorVonDatum.Text))
        Assert.Equal("Anzahl Zahlungen 5", Hole(Function() F.H5PJourAlle.LblAnzahl.Text))
    End Sub

    <Fact>
    Public Sub JournalEinHausLoeschtDieMarkierteZahlung()
        ' The start date excludes Strom alt, which is counted in LblJourHausVorVonDatum instead,
        ' and Zukunft is not listed. This journal's totals row leaves column 6 empty.
        Oeffnen(Function() F.HausMStart.MnuJourHaus)
        HausWaehlen(Function() F.H5PJourHaus.ListViewObjNr, "12")
        Assert.Equal({"03.01.2026|Miete Jan|595,00", "15.01.2026|Strom|-119,00", "|Zaehler 4711|", "03.02.2026|Miete Feb|400,00",
                      "10.02.2026|Police|-300,00", "|Summe EUR|"}, Zeilen(Function() F.H5PJourHaus.ListViewAnzeige, 1, 4, 6))
        Assert.Equal("Zahlungen vor dem von-Datum 1", Hole(Function() F.H5PJourHaus.LblJourHausVorVonDatum.Text))
        ' Column 31 holds the payment's record number. It is read before the delete, while row 4
        ' is still Police.
        Dim satz = Hole(Function() F.H5PJourHaus.ListViewAnzeige.Items(4).SubItems(31).Text)
        Tu(Sub() F.H5PJourHaus.ListViewAnzeige.Items(4).Selected = True)
        ' The Delete key asks once, with the number of marked payments, and Yes confirms.
        Dim meldungen = Tu(Sub() TasteEntf(F.H5PJourHaus.ListViewAnzeige), DialogResult.Yes)
        Assert.Equal({" 1 Zahlungen löschen ?"}, meldungen)
        Assert.Equal(5, Hole(Function() F.H5PJourHaus.ListViewAnzeige.Items.Count))
        ' Reading the record back shows it is still in H6DZALM with its SKZ changed to ZAL60, so
        ' the delete marks the payment instead of removing the record.
        H5PKonst.HZalSatzNr = CInt(satz)
        SubZalOpen() : SubZalGetH() : DateienSchliessen()
        Assert.Equal("ZAL60", H5PKonst.HZalSKZ)
    End Sub

    <Fact>
    Public Sub EinnahmenueberschussrechnungFasstDieKontenUndDieUmsatzsteuerZusammen()
        Oeffnen(Function() F.HausMStart.MnuAusEinUeb)
        ' Per account the columns are: count, income without and with MwSt, MwSt, expenses without
        ' and with Vorsteuer, Vorsteuer, and total. Hausstrom counts 1 because Strom alt is before
        ' the range and Strom H7 is house 7's.
        HausWaehlen(Function() F.H5PEinUeb.ListViewObjNr, "12")
        ' by hand: surplus 400 + 595 - 300 - 119 = 576; net income 595 - 95 = 500; net expenses -119 + 19 = -100
        Assert.Equal({"1|Hausstrom|1|0,00|0,00|0,00|0,00|-119,00|19,00|-119,00",
                      "2|Versicherung|1|0,00|0,00|0,00|-300,00|0,00|0,00|-300,00",
                      "32|Mieten|2|400,00|595,00|95,00|0,00|0,00|0,00|995,00",
                      "|Summe EUR|4|400,00|595,00|95,00|-300,00|-119,00|19,00|576,00"},
                     Zeilen(Function() F.H5PEinUeb.ListViewAnzeige, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10))
        ' The first column repeats the 400 received without MwSt. The last is 95 MwSt minus 19
        ' Vorsteuer = 76.
        Assert.Equal({"Summe EUR|400,00|500,00|95,00|-100,00|19,00|76,00"},
                     Zeilen(Function() F.H5PEinUeb.ListViewUSt, 1, 2, 3, 4, 5, 6, 7))
    End Sub

    <Fact>
    Public Sub AusgabenFuerEinHausZeigtEinKontoOderAlleKontenInBloecken()
        Oeffnen(Function() F.HausMStart.MnuAusObjAu)
        HausWaehlen(Function() F.H5PObjAu.ListViewObjNr, "12")
        ' Only house 12's expense accounts 1 and 2 are offered; the rent account 32 is not.
        Assert.Equal({"1", "2"}, Zeilen(Function() F.H5PObjAu.ListViewVKtoNr, 1))
        ' Each account forms a block: a header row, a row per payment, a row per second text and a
        ' sum row. Column 0 repeats the account number in every row.
        Assert.Equal({"1||", "1|15.01.2026|-119,00", "1||", "1||-119,00"}, Zeilen(Function() F.H5PObjAu.ListViewAnzeige, 0, 1, 4))
        ' The sum row's label sits in column 3, which the Zeilen call above leaves out.
        Assert.Equal("Summe EUR", Hole(Function() F.H5PObjAu.ListViewAnzeige.Items(3).SubItems(3).Text))
        Tu(Sub() F.H5PObjAu.RadioObjAuAlleKonten.Checked = True)
        ' With all accounts the blocks follow one another. Account 2 has no second text, so its
        ' block has three rows.
        Tu(Sub() F.H5PObjAu.ButtonObjAuDatumAnzNeu.PerformClick())
        Assert.Equal({"1||", "1|15.01.2026|-119,00", "1||", "1||-119,00", "2||", "2|10.02.2026|-300,00", "2||-300,00"},
                     Zeilen(Function() F.H5PObjAu.ListViewAnzeige, 0, 1, 4))
        ' billing months 02.2026 to 02.2026 leave only the expense of February
        Tu(Sub()
               ' The billing-month filter works on HZalAbMo. February 2026 keeps only Police
               ' ("02.2026" from 10.02.2026) and leaves account 1 as an empty block summing to
               ' 0,00.
               F.H5PObjAu.DTPObjAuAbMoVon.Value = New Date(2026, 2, 1)
               F.H5PObjAu.DTPObjAuAbMoBis.Value = New Date(2026, 2, 1)
           End Sub)
        Tu(Sub() F.H5PObjAu.ButtonObjAuAbMoAnzNeu.PerformClick())
        Assert.Equal({"1||", "1||0,00", "2||", "2|10.02.2026|-300,00", "2||-300,00"},
                     Zeilen(Function() F.H5PObjAu.ListViewAnzeige, 0, 1, 4))
        ' Deleting needs a selected date row; with nothing selected, this message is all that
        ' happens.
        Assert.Equal({"keine Zahlung zum Löschen markiert !" & vbCrLf & "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !"},
                     Tu(Sub() F.H5PObjAu.MnuObjAuLoe.PerformClick()))
        ' Index 3 is Police's date row in the filtered list. After the confirmed delete, account
        ' 2's block loses that row and sums to 0,00.
        Tu(Sub() F.H5PObjAu.ListViewAnzeige.Items(3).Selected = True)
        Tu(Sub() F.H5PObjAu.MnuObjAuLoe.PerformClick(), DialogResult.Yes)
        Assert.Equal({"1||", "1||0,00", "2||", "2||0,00"}, Zeilen(Function() F.H5PObjAu.ListViewAnzeige, 0, 1, 4))
        ' March as start with February as end is refused with a message.
        Tu(Sub() F.H5PObjAu.DTPObjAuAbMoVon.Value = New Date(2026, 3, 1))
        Assert.Equal({"Abrechnungsmonate von-bis prüfen !"}, Tu(Sub() F.H5PObjAu.ButtonObjAuAbMoAnzNeu.PerformClick()))
    End Sub

    <Fact>
    Public Sub DruckvorschauUndEndeGebenDieHausListeZurueck()
        Oeffnen(Function() F.HausMStart.MnuAusMwSt)
        HausWaehlen(Function() F.H5PMwSt.ListViewObjNr, "12")
        ' The single payment fits on one preview page.
        Dim seiten = Vorschau(Sub() F.H5PMwSt.Druckvorschau.PerformClick()).Count
        Assert.Equal(1, seiten)
        ' The heading is built during printing from the start date and today's date.
        Assert.Equal("Mehrwertsteuer Einzelnachweis, Buchungsdatum 01.01.2026 - " & Format(Today, "dd.MM.yyyy"), H5PKonst.HTextUeb1)
        ' Ende closes the evaluation. The main window again lists both houses, with house 12, the
        ' house chosen in the evaluation, selected.
        Tu(Sub() F.H5PMwSt.MnuMwStEnde.PerformClick())
        Assert.False(Hole(Function() Application.OpenForms.OfType(Of H5PMwSt).Any()))
        Assert.Equal(2, Hole(Function() F.HausMStart.ListViewObjNr.Items.Count))
        Assert.Equal("12", Hole(Function() F.HausMStart.ListViewObjNr.SelectedItems(0).SubItems(1).Text.Trim()))
    End Sub

    <Fact>
    Public Sub ZahlungenEinesAusgabenkontosAbDemMonatNachDerAbrechnung()
        Starten(AddressOf Daten)
        ' Items(1) is house 12, as the expected Strom amount of -119 shows.
        Tu(Sub() F.HausMStart.ListViewObjNr.Items(1).Selected = True)
        Tu(Sub() F.HausMStart.MnuBuchZahl.PerformClick())
        ' Account 1 is picked by its trimmed number, not by its position.
        Tu(Sub() F.H5PZahl.ListViewVKto1.Items.Cast(Of ListViewItem).First(Function(z) z.SubItems(1).Text.Trim() = "1").Selected = True)
        Tu(Sub() F.H5PZahl.MnuAnzObjAu.PerformClick())
        ' the settlement ends with 31.12.2025, so the bookings of January 2026 are the first shown
        Assert.Equal({"15.01.2026|-119,00|19,00", "|-119,00|19,00"}, Zeilen(Function() F.H5PObjAuAnz.ListViewAnzeige, 3, 6, 7))
        ' H5PZahl is enabled again once the display has closed.
        Tu(Sub() F.H5PObjAuAnz.MnuObjAuAnzEnde.PerformClick())
        Assert.True(Hole(Function() F.H5PZahl.Enabled))
    End Sub

    <Fact>
    Public Sub StammdatenAnsichtHilfeUndMenueJederAuswertung()
        Starten(AddressOf Daten)
        ' Counts the dialogs opened through MnuAnsichtBsFontFelder, one per evaluation.
        Dim dialoge = 0
        For Each auswertung In {"MnuJourAlle H5PJourAlle", "MnuJourHaus H5PJourHaus", "MnuAusObjAu H5PObjAu",
                                "MnuAusEinUeb H5PEinUeb", "MnuAusVorSt H5PVorSt", "MnuAusMwSt H5PMwSt"}
            ' Each entry is "menu form": the evaluation's own menu item and the name of the form
            ' it opens.
            Dim eigenes = auswertung.Split(" "c)(0), form = auswertung.Split(" "c)(1)
            ' A Func, so the form is looked up anew each time, because every navigation below
            ' closes it and it is reopened from the main window.
            Dim fenster As Func(Of Form) = Function() Application.OpenForms.Cast(Of Form).First(Function(f) f.Name = form)
            Tu(Sub() Menue(F.HausMStart, eigenes).PerformClick())
            ' Calling an evaluation's own menu from inside it only shows a message naming the
            ' running program (HProgBez).
            Assert.Equal({"Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & H5PKonst.HProgBez},
                         Tu(Sub() Menue(fenster(), eigenes).PerformClick()))
            If form <> "H5PJourAlle" Then
                ' Showing the house master data disables the evaluation until H5PObj1Anz is
                ' closed.
                Tu(Sub() Menue(fenster(), "MnuAnzStObj").PerformClick())
                Assert.False(Hole(Function() fenster().Enabled), form)
                Assert.True(Offen("H5PObj1Anz"), form)
                Tu(Sub() F.H5PObj1Anz.Close())
                Assert.True(Hole(Function() fenster().Enabled), form)
            End If
            ' The handler counts the dialog and cancels it.
            TuMit(Sub() Menue(fenster(), "MnuAnsichtBsFontFelder").PerformClick(),
                  Function(d)
                      dialoge += 1
                      d.DialogResult = DialogResult.Cancel
                      Return True
                  End Function)
            ' The "?" labels are collected into a list first and then clicked one at a time.
            For Each fragezeichen In Hole(Function() fenster().Controls.OfType(Of Label).Where(Function(l) l.Text = "?").ToList())
                Klick(Function() fragezeichen)
            Next
            For Each ziel In {"MnuStObj H5PObj1", "MnuStVKto H5PVKto1", "MnuStEht H5PEht1", "MnuStAnw H5PAnw", "MnuStAnz H5PAnzSt",
                              "MnuStTermigO H5PTermigO", "MnuStWordgO H5PWordgO", "MnuBuchZahl H5PZahl", "MnuBuchLoe H5PBuLoe",
                              "MnuJourAlle H5PJourAlle", "MnuJourHaus H5PJourHaus", "MnuAusEinz H5PEinz", "MnuAusObjAu H5PObjAu",
                              "MnuAusEinUeb H5PEinUeb", "MnuAusVorSt H5PVorSt", "MnuAusMwSt H5PMwSt", "MnuAbrManA H5PManA",
                              "MnuAbrAbr H5PAbr1", "MnuSichSich1 H5PSich1", "MnuSichSich2 H5PSich2"}
                Dim menu = ziel.Split(" "c)(0), zielForm = ziel.Split(" "c)(1)
                ' The own menu would only give the message checked above.
                If menu = eigenes Then Continue For
                ' The evaluation closes and the chosen program opens (and is closed again here).
                Dim offen = Hole(Function()
                                     ' The evaluation is opened anew from the main window, then
                                     ' the target's item is clicked on it. Visible form names are
                                     ' taken before the target form is disposed, so the next round
                                     ' starts without it.
                                     Menue(F.HausMStart, eigenes).PerformClick()
                                     Menue(fenster(), menu).PerformClick()
                                     Dim sichtbar = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name).ToList()
                                     Application.OpenForms.Cast(Of Form).First(Function(f) f.Name = zielForm).Dispose()
                                     Return sichtbar
                                 End Function)
                Assert.DoesNotContain(form, offen)
                Assert.Contains(zielForm, offen)
            Next
        Next
        ' One dialog for each of the six evaluations.
        Assert.Equal(6, dialoge)
    End Sub

    <Fact>
    Public Sub DruckerschriftUndVorschauBeiderListen()
        Oeffnen(Function() F.HausMStart.MnuAusEinUeb)
        HausWaehlen(Function() F.H5PEinUeb.ListViewObjNr, "12")
        Dim dialoge As New List(Of String)
        ' Records the class name of the object in the dialog form's non-public "owner" field
        ' (Nothing when there is none), then cancels.
        Dim abbrechen As Func(Of Form, Boolean) = Function(d)
                                                      dialoge.Add(d.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(d)?.GetType().Name)
                                                      d.DialogResult = DialogResult.Cancel
                                                      Return True
                                                  End Function
        ' (Seite einrichten needs an installed printer: its page settings end the program here.)
        TuMit(Sub() F.H5PEinUeb.Druckerschrift.PerformClick(), abbrechen)
        ' Druckerschrift opens exactly one dialog, a FontDialog.
        Assert.Equal({"FontDialog"}, dialoge)
        Assert.Equal(1, Vorschau(Sub() F.H5PEinUeb.Druckvorschau.PerformClick()).Count)
        Assert.StartsWith("Einnahmenüberschussrechnung, Buchungsdatum 01.01.2026 - ", H5PKonst.HTextUeb1)
        ' Ausgaben für ein Haus prints all accounts; every run starts with page 1
        Tu(Sub() F.H5PEinUeb.MnuAusObjAu.PerformClick())
        HausWaehlen(Function() F.H5PObjAu.ListViewObjNr, "12")
        ' Two runs in a row: a page count carried over from the first run would change the second,
        ' so both must give one page with SZ at 1.
        For n = 1 To 2
            Assert.Equal(1, Vorschau(Sub() F.H5PObjAu.DruckvorschauAlle.PerformClick()).Count)
            Assert.Equal(1, H5PKonst.SZ)
        Next
        ' Printing through DruckvorschauAlle leaves the all-accounts option checked.
        Assert.True(Hole(Function() F.H5PObjAu.RadioObjAuAlleKonten.Checked))
    End Sub

End Class
