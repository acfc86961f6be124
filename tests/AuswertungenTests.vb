Imports System.Reflection
Imports System.Drawing

''' <summary>
''' Auswertung der Zahlungen: the evaluations of the main window's menu "Auswertung der Zahlungen".
''' House 12 (last settlement 31.12.2025) has an expense with Vorsteuer and a second text, an
''' expense without, a tenant payment with MwSt, one without, an expense before the range and one
''' after today; house 7 has one expense with Vorsteuer.
''' </summary>
Public Class AuswertungenTests

    Private Shared Sub Konto(nr As Short, kurz As String, ver As Short, mwst As Decimal)
        H5PKonst.HVKtoSatzNr = nr
        SubVKtoMForm()
        H5PKonst.HVKtoSKZ = "KTO61"
        H5PKonst.HVKtoKurz = kurz
        H5PKonst.HVKtoVer = ver
        H5PKonst.HVKtoMwStProz = mwst
        SubVKtoMPutH()
    End Sub

    ''' <summary>Writes a payment through SubZalForm/SubZalPutH as the next record of H6DZALM;
    ''' ZAL61 takes betrag/steuer as HZalAus/HZalAusVSt, ZAL62 as cold rent and MwSt.</summary>
    Private Shared Sub Zahlung(skz As String, haus As Short, kto As Short, datum As String, text1 As String,
                               betrag As Decimal, steuer As Decimal, Optional text2 As String = "")
        SubZalForm()
        H5PKonst.HZalSKZ = skz
        H5PKonst.HZalObjNr = haus
        H5PKonst.HZalVKtoNr = kto
        H5PKonst.HZalDat = datum
        H5PKonst.HZalAbMo = Mid(datum, 4, 7)
        H5PKonst.HZalText1 = text1
        If text2 <> "" Then H5PKonst.HZalText2 = text2
        If skz = "ZAL61" Then
            H5PKonst.HZalAus = betrag
            H5PKonst.HZalAusVSt = steuer
        Else
            H5PKonst.HZalEhtNr1 = 1
            H5PKonst.HZalMKMiete = betrag
            H5PKonst.HZalMMwSt = steuer
        End If
        SubZalOpen()
        H5PKonst.HZalSatzNr = CInt(FileLen(H5PKonst.HausMDatenLw & "H6DZALM") \ 500) + 1
        SubZalPutH()
        DateienSchliessen()
    End Sub

    Private Shared Sub Daten()
        NeueHausverwaltung(3, "Muster")
        NeuesHaus(12, "Gartenweg 5")
        NeuesHaus(7, "Lindenstr. 1")
        SubVKtoMOpen()
        For nr As Short = 1 To 99
            H5PKonst.HVKtoSatzNr = nr
            SubVKtoMForm()
            SubVKtoMPutH()
        Next
        Konto(1, "Hausstrom", 1, 19)
        Konto(2, "Versicherung", 1, 0)
        Konto(32, "Mieten", 32, 19)
        DateienSchliessen()
        SubZalOpen()
        SubZalForm()
        H5PKonst.HZalSatzNr = 1
        SubZalPutH()
        DateienSchliessen()
        Zahlung("ZAL61", 12, 1, "15.01.2026", "Strom", 119D, 19D, "Zaehler 4711")
        Zahlung("ZAL61", 12, 2, "10.02.2026", "Police", 300D, 0D)
        Zahlung("ZAL62", 12, 32, "03.01.2026", "Miete Jan", 500D, 95D)
        Zahlung("ZAL62", 12, 32, "03.02.2026", "Miete Feb", 400D, 0D)
        Zahlung("ZAL61", 12, 1, "15.12.2025", "Strom alt", 50D, 8D)
        Zahlung("ZAL61", 12, 2, "01.01.2099", "Zukunft", 70D, 0D)
        Zahlung("ZAL61", 7, 1, "20.01.2026", "Strom H7", 238D, 38D)
    End Sub

    ''' <summary>Starts the program on the test data and opens an evaluation from the main menu.</summary>
    Private Shared Function Oeffnen(menue As Func(Of ToolStripMenuItem)) As List(Of String)
        Starten(AddressOf Daten)
        Return Tu(Sub() menue().PerformClick())
    End Function

    Private Shared Sub HausWaehlen(liste As Func(Of ListView), nr As String)
        Tu(Sub()
               For Each zeile As ListViewItem In liste().Items
                   zeile.Selected = (zeile.SubItems(1).Text.Trim() = nr)
               Next
           End Sub)
    End Sub

    ''' <summary>The rows of a list, each as its texts of the given columns, trimmed and joined by "|".</summary>
    Private Shared Function Zeilen(liste As Func(Of ListView), ParamArray spalten() As Integer) As List(Of String)
        Return Hole(Function() liste().Items.Cast(Of ListViewItem).Select(
            Function(z) String.Join("|", spalten.Select(Function(s) z.SubItems(s).Text.Trim()))).ToList())
    End Function

    Private Shared Sub TasteEntf(liste As ListView)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(liste, {New KeyEventArgs(Keys.Delete)})
    End Sub

    ''' <summary>Opens a print preview and draws its pages through the document's BeginPrint and
    ''' PrintPage, as the preview does where a printer is installed; returns the number of pages.</summary>
    Private Shared Function Vorschau(aktion As Action) As Integer
        Dim seiten = 0
        TuMit(aktion,
              Function(dialog As Form)
                  If Not TypeOf dialog Is PrintPreviewDialog Then Return False
                  Dim dokument = DirectCast(dialog, PrintPreviewDialog).Document
                  ' Without a printer Mono's preview shows "No printers are installed." from its
                  ' paint and again on every repaint; without a document it draws nothing.
                  DirectCast(dialog, PrintPreviewDialog).Document = Nothing
                  Dim seitenEreignis = GetType(Drawing.Printing.PrintDocument).GetMethod("OnPrintPage", BindingFlags.Instance Or BindingFlags.NonPublic)
                  GetType(Drawing.Printing.PrintDocument).GetMethod("OnBeginPrint", BindingFlags.Instance Or BindingFlags.NonPublic).
                      Invoke(dokument, {New Drawing.Printing.PrintEventArgs()})
                  Using bild As New Drawing.Bitmap(827, 1169), g = Drawing.Graphics.FromImage(bild)
                      Dim seite As Drawing.Printing.PrintPageEventArgs
                      Do
                          seite = New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(50, 50, 727, 1069),
                                                                  New Drawing.Rectangle(0, 0, 827, 1169), Nothing)
                          seitenEreignis.Invoke(dokument, {seite})
                          seiten += 1
                      Loop While seite.HasMorePages AndAlso seiten < 20
                  End Using
                  dialog.DialogResult = DialogResult.Cancel
                  Return True
              End Function)
        Return seiten
    End Function

    <Fact>
    Public Sub MwStEinzelnachweisZeigtDieMieterzahlungenMitMwSt()
        Oeffnen(Function() F.HausMStart.MnuAusMwSt)
        HausWaehlen(Function() F.H5PMwSt.ListViewObjNr, "12")
        Assert.Equal("01.01.2026", Hole(Function() F.H5PMwSt.DTPMwStVon.Value.ToString("dd.MM.yyyy")))
        Assert.Equal({"03.01.2026|Miete Jan|500,00|95,00|32", "|Summe EUR|500,00|95,00|"},
                     Zeilen(Function() F.H5PMwSt.ListViewAnzeige, 1, 4, 6, 8, 16))
        ' sorting by MwSt. descending keeps the totals row last
        For klick = 1 To 2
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
        Assert.Equal({"15.01.2026|Strom|119,00|19,00|1", "|Zaehler 4711|||", "|Summe EUR|119,00|19,00|"},
                     Zeilen(Function() F.H5PVorSt.ListViewAnzeige, 1, 4, 6, 10, 16))
        Tu(Sub() F.H5PVorSt.DTPVorStVon.Value = New Date(2026, 6, 1))
        Tu(Sub() F.H5PVorSt.DTPVorStBis.Value = New Date(2026, 5, 1))
        Dim meldungen = Tu(Sub() F.H5PVorSt.ButtonVorStAnzNeu.PerformClick())
        Assert.Equal({"Buchungsdatum von-bis prüfen !"}, meldungen)
        Assert.Equal(0, Hole(Function() F.H5PVorSt.ListViewAnzeige.Items.Count))
    End Sub

    <Fact>
    Public Sub JournalAlleHaeuserZaehltUndSummiertDenZeitraum()
        Oeffnen(Function() F.HausMStart.MnuJourAlle)
        Assert.Equal({"03.01.2026|Miete Jan|12|32", "15.01.2026|Strom|12|1", "|Zaehler 4711||", "20.01.2026|Strom H7|7|1",
                      "03.02.2026|Miete Feb|12|32", "10.02.2026|Police|12|2", "15.12.2025|Strom alt|12|1"}.OrderBy(Function(s) s).ToList(),
                     Zeilen(Function() F.H5PJourAlle.ListViewAnzeige, 1, 4, 12, 16).Take(7).OrderBy(Function(s) s).ToList())
        Assert.Equal("Anzahl Zahlungen 6", Hole(Function() F.H5PJourAlle.LblAnzahl.Text))
        Assert.Equal("Zahlungen nach dem bis-Datum 1", Hole(Function() F.H5PJourAlle.LblNachBisDatum.Text))
        Assert.Equal("Summe EUR|95,00|65,00", Zeilen(Function() F.H5PJourAlle.ListViewAnzeige, 4, 8, 10).Last())
        Tu(Sub() F.H5PJourAlle.DTPVon.Value = New Date(2026, 1, 1))
        Tu(Sub() F.H5PJourAlle.ButtonAnzNeu.PerformClick())
        Assert.Equal("Zahlungen vor dem von-Datum 1", Hole(Function() F.H5PJourAlle.LblVorVonDatum.Text))
        Assert.Equal("Anzahl Zahlungen 5", Hole(Function() F.H5PJourAlle.LblAnzahl.Text))
    End Sub

    <Fact>
    Public Sub JournalEinHausLoeschtDieMarkierteZahlung()
        Oeffnen(Function() F.HausMStart.MnuJourHaus)
        HausWaehlen(Function() F.H5PJourHaus.ListViewObjNr, "12")
        Assert.Equal({"03.01.2026|Miete Jan|500,00", "15.01.2026|Strom|119,00", "|Zaehler 4711|", "03.02.2026|Miete Feb|400,00",
                      "10.02.2026|Police|300,00", "|Summe EUR|"}, Zeilen(Function() F.H5PJourHaus.ListViewAnzeige, 1, 4, 6))
        Assert.Equal("Zahlungen vor dem von-Datum 1", Hole(Function() F.H5PJourHaus.LblJourHausVorVonDatum.Text))
        Dim satz = Hole(Function() F.H5PJourHaus.ListViewAnzeige.Items(4).SubItems(31).Text)
        Tu(Sub() F.H5PJourHaus.ListViewAnzeige.Items(4).Selected = True)
        Dim meldungen = Tu(Sub() TasteEntf(F.H5PJourHaus.ListViewAnzeige), DialogResult.Yes)
        Assert.Equal({" 1 Zahlungen löschen ?"}, meldungen)
        Assert.Equal(5, Hole(Function() F.H5PJourHaus.ListViewAnzeige.Items.Count))
        H5PKonst.HZalSatzNr = CInt(satz)
        SubZalOpen() : SubZalGetH() : DateienSchliessen()
        Assert.Equal("ZAL60", H5PKonst.HZalSKZ)
    End Sub

    <Fact>
    Public Sub EinnahmenueberschussrechnungFasstDieKontenUndDieUmsatzsteuerZusammen()
        Oeffnen(Function() F.HausMStart.MnuAusEinUeb)
        HausWaehlen(Function() F.H5PEinUeb.ListViewObjNr, "12")
        Assert.Equal({"1|Hausstrom|1|0,00|0,00|0,00|0,00|119,00|19,00|-119,00",
                      "2|Versicherung|1|0,00|0,00|0,00|300,00|0,00|0,00|-300,00",
                      "32|Mieten|2|400,00|595,00|95,00|0,00|0,00|0,00|995,00",
                      "|Summe EUR|4|400,00|595,00|95,00|300,00|119,00|19,00|576,00"},
                     Zeilen(Function() F.H5PEinUeb.ListViewAnzeige, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10))
        Assert.Equal({"Summe EUR|400,00|500,00|95,00|100,00|19,00|76,00"},
                     Zeilen(Function() F.H5PEinUeb.ListViewUSt, 1, 2, 3, 4, 5, 6, 7))
    End Sub

    <Fact>
    Public Sub AusgabenFuerEinHausZeigtEinKontoOderAlleKontenInBloecken()
        Oeffnen(Function() F.HausMStart.MnuAusObjAu)
        HausWaehlen(Function() F.H5PObjAu.ListViewObjNr, "12")
        Assert.Equal({"1", "2"}, Zeilen(Function() F.H5PObjAu.ListViewVKtoNr, 1))
        Assert.Equal({"1||", "1|15.01.2026|119,00", "1||", "1||119,00"}, Zeilen(Function() F.H5PObjAu.ListViewAnzeige, 0, 1, 4))
        Assert.Equal("Summe EUR", Hole(Function() F.H5PObjAu.ListViewAnzeige.Items(3).SubItems(3).Text))
        Tu(Sub() F.H5PObjAu.RadioObjAuAlleKonten.Checked = True)
        Tu(Sub() F.H5PObjAu.ButtonObjAuDatumAnzNeu.PerformClick())
        Assert.Equal({"1||", "1|15.01.2026|119,00", "1||", "1||119,00", "2||", "2|10.02.2026|300,00", "2||300,00"},
                     Zeilen(Function() F.H5PObjAu.ListViewAnzeige, 0, 1, 4))
        ' billing months 02.2026 to 02.2026 leave only the expense of February
        Tu(Sub()
               F.H5PObjAu.DTPObjAuAbMoVon.Value = New Date(2026, 2, 1)
               F.H5PObjAu.DTPObjAuAbMoBis.Value = New Date(2026, 2, 1)
           End Sub)
        Tu(Sub() F.H5PObjAu.ButtonObjAuAbMoAnzNeu.PerformClick())
        Assert.Equal({"1||", "1||0,00", "2||", "2|10.02.2026|300,00", "2||300,00"},
                     Zeilen(Function() F.H5PObjAu.ListViewAnzeige, 0, 1, 4))
    End Sub

    <Fact>
    Public Sub DruckvorschauUndEndeGebenDieHausListeZurueck()
        Oeffnen(Function() F.HausMStart.MnuAusMwSt)
        HausWaehlen(Function() F.H5PMwSt.ListViewObjNr, "12")
        Dim seiten = Vorschau(Sub() F.H5PMwSt.Druckvorschau.PerformClick())
        Assert.Equal(1, seiten)
        Assert.Equal("Mehrwertsteuer Einzelnachweis, Buchungsdatum 01.01.2026 - " & Format(Today, "dd.MM.yyyy"), H5PKonst.HTextUeb1)
        Tu(Sub() F.H5PMwSt.MnuMwStEnde.PerformClick())
        Assert.False(Hole(Function() Application.OpenForms.OfType(Of H5PMwSt).Any()))
        Assert.Equal(2, Hole(Function() F.HausMStart.ListViewObjNr.Items.Count))
        Assert.Equal("12", Hole(Function() F.HausMStart.ListViewObjNr.SelectedItems(0).SubItems(1).Text.Trim()))
    End Sub

End Class
