''' <summary>
''' The yearly settlement (H5PAbr1 -> H5PAbr4) on a small house worked out by hand:
''' house 5, period 01.01.2025 - 31.12.2025 (365 days), 100 QM, 2 flats.
''' Tenant A (flat 1/1): 60 QM, 2 persons, the whole year, manual share 80,00, advance 1.200,00.
''' Tenant B (flat 12/1): 40 QM, 1 person, from 01.07.2025 (184 days), advances 2 x 250,00.
''' Expenses: Grundsteuer 1.000 (QM), Müllabfuhr 300 (Wohnungen), Wasser 900 (Personen 1),
''' Hausmeister 200 (manuell); a Grundsteuer of 12.2024 lies outside the period.
''' </summary>
Public Class AbrechnungTests

    ''' <summary>
    ''' Writes one payment record for house 5 under the record number satz. SubZalForm runs first,
    ''' and the fields set below then replace whatever it assigned.
    ''' </summary>
    Private Shared Sub Zahlung(satz As Integer, skz As String, kto As Short, abMo As String, Optional aus As Decimal = 0,
                               Optional eht1 As Short = 0, Optional mnk As Decimal = 0, Optional arbeit2 As Decimal = 0,
                               Optional vst As Decimal = 0)
        H5PKonst.HZalSatzNr = satz
        SubZalForm()
        H5PKonst.HZalSKZ = skz
        H5PKonst.HZalObjNr = 5
        H5PKonst.HZalVKtoNr = kto
        ' The payment date is the 15th of the given month: "03.2025" gives "15.03.2025".
        H5PKonst.HZalDat = "15." & abMo
        H5PKonst.HZalAbMo = abMo
        H5PKonst.HZalText1 = If(skz = "ZAL61", "Rechnung", "Miete")
        H5PKonst.HZalAus = aus
        ' vst is routed by kind: input VAT for a ZAL61 invoice, the rent's VAT for a ZAL62
        ' advance. The second tenant number is 1 only when a tenant is given.
        H5PKonst.HZalAusVSt = If(skz = "ZAL61", vst, 0)
        H5PKonst.HZalMMwSt = If(skz = "ZAL62", vst, 0)
        H5PKonst.HZalArbeit2 = arbeit2
        H5PKonst.HZalEhtNr1 = eht1
        H5PKonst.HZalEhtNr2 = If(eht1 = 0, 0S, 1S)
        H5PKonst.HZalMNK = mnk
        SubZalPutH()
    End Sub

    ''' <summary>
    ''' Writes one tenant record. The persons of group 1 begin with the lease.
    ''' </summary>
    Private Shared Sub Mieter(satz As Integer, nr1 As Short, name As String, qm As Decimal, pers As Decimal, beg As String, manA As Decimal, z1Anf As Decimal, z1End As Decimal,
                              Optional gewerbe As Boolean = False)
        H5PKonst.HEhtSatzNr = satz
        SubEhtForm()
        H5PKonst.HEhtSKZ = "EHT61"
        H5PKonst.HEhtNr1 = nr1
        H5PKonst.HEhtNr2 = 1
        H5PKonst.HEhtName1 = name
        ' The alpha code is the first four characters of the name, so a name shorter than four
        ' characters makes Substring throw.
        H5PKonst.HEhtAlphaCode = name.Substring(0, 4)
        H5PKonst.HEhtVBeg = beg
        H5PKonst.HEhtQM = qm
        H5PKonst.HEhtEhtAnz = 1
        H5PKonst.HEhtPers1aAnz = pers
        H5PKonst.HEhtPers1aBeg = beg
        H5PKonst.HEhtManAAbrB04 = manA
        H5PKonst.HEhtMGewerbeMwStJN = gewerbe
        H5PKonst.HEhtMLNK = 100
        ' The meter number is "W" plus the flat number, so flat 12 gets "W12", as the meter list
        ' test expects.
        H5PKonst.HEhtZ1Nr = "W" & nr1
        H5PKonst.HEhtZ1Anf = z1Anf
        H5PKonst.HEhtZ1End = z1End
        SubEhtPutH()
    End Sub

    ''' <summary>Writes the house, its accounts, tenants and payments; B may be a commercial
    ''' tenant (VAT: 159,66 in the Grundsteuer, 47,50 in each of B's advances); optionally a repair
    ''' without distribution (account 6) with a wage share.</summary>
    Private Shared Sub Haus(Optional gewerbeB As Boolean = False, Optional reparatur As Boolean = False)
        ' The last settlement date 31.12.2024 sits the day before the period the tests expect,
        ' 01.01.2025 to 31.12.2025.
        NeueHausverwaltung(1, "Muster Verwaltung")
        H5PKonst.H6ObjNr = 5
        SubObjForm()
        H5PKonst.HObjStr = "Gartenweg 5"
        H5PKonst.HObjlNKAbr = "31.12.2024"
        H5PKonst.HObjQM = 100
        H5PKonst.HObjEhtAnz = 2
        H5PKonst.HObjKBezZ1 = "Wasser"
        H5PKonst.HObjTextAbrZ1 = "Zahlbar bis 31.03.2026"
        H5PKonst.HObjIhrAnsprechDruJN = True
        H5PKonst.HObjIhrAnsprechZ1 = "Frau Berg"
        SubObjOpen()
        SubObjPutH()
        ' The third argument chooses the distribution. In the tests, 3 shows as QM, 1 as Wohnung,
        ' 5 as Person 1, 27 as manuell and 6 as Person 2.
        NeuesKonto(1, "Grundsteuer", 3)
        NeuesKonto(2, "Müllabfuhr", 1)
        NeuesKonto(3, "Wasser", 5)
        NeuesKonto(4, "Hausmeister", 27)
        NeuesKonto(10, "Vorauszahlung", 32)
        If reparatur Then NeuesKonto(6, "Reparatur", 40)
        SubEhtOpen()
        Mieter(1, 1, "Anna Alt", 60, 2, "01.01.2020", 80, 100, 160)
        Mieter(2, 12, "Bernd Neu", 40, 1, "01.07.2025", 0, 50, 70, gewerbeB)
        SubZalOpen()
        Zahlung(1, "ZAL61", 1, "03.2025", 1000, vst:=If(gewerbeB, 159.66D, 0))
        Zahlung(2, "ZAL61", 2, "06.2025", 300)
        Zahlung(3, "ZAL61", 3, "09.2025", 900)
        Zahlung(4, "ZAL61", 4, "12.2025", 200, arbeit2:=150)
        Zahlung(5, "ZAL61", 1, "12.2024", 500)
        ' A pays one advance of 1.200,00 and B pays two of 250,00, which make the 500,00 in B's
        ' settlement.
        Zahlung(6, "ZAL62", 10, "01.2025", eht1:=1, mnk:=1200)
        Zahlung(7, "ZAL62", 10, "07.2025", eht1:=12, mnk:=250, vst:=If(gewerbeB, 47.5D, 0))
        Zahlung(8, "ZAL62", 10, "10.2025", eht1:=12, mnk:=250, vst:=If(gewerbeB, 47.5D, 0))
        If reparatur Then Zahlung(9, "ZAL61", 6, "11.2025", 400, arbeit2:=100)
        DateienSchliessen()
    End Sub

    ''' <summary>Starts the settlement from the main window for house 5; returns the messages of
    ''' the tenant list's checks.</summary>
    Private Shared Function Abrechnen(Optional gewerbeB As Boolean = False, Optional reparatur As Boolean = False) As List(Of String)
        ' The house data is written first, then the settlement is opened from the main menu. The
        ' start click's list holds the check messages.
        Starten(Sub() Haus(gewerbeB, reparatur))
        Tu(Sub() F.HausMStart.MnuAbrAbr.PerformClick())
        Return Tu(Sub() F.H5PAbr1.ButtonAbr1Start.PerformClick())
    End Function

    Private Shared Function Zeilen(lv As Func(Of ListView)) As List(Of String)
        ' SubItems(0) is the item's own text, so rows whose first cell is blank begin with "|".
        ' Each cell is trimmed and its whitespace runs are collapsed, so "Anna   Alt " compares as
        ' "Anna Alt".
        Return Hole(Function() lv().Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) Text.RegularExpressions.Regex.Replace(s.Text.Trim(), "\s+", " ")))).ToList())
    End Function

    Private Shared Sub Waehle(zeile As Integer)
        ' zeile is the zero-based row of the tenant list.
        Tu(Sub() F.H5PAbr4.ListViewEhtNr.Items(zeile).Selected = True)
    End Sub

    ''' <summary>
    ''' Checks B's days: July to December is 31+31+30+31+30+31 = 184.
    ''' </summary>
    <Fact>
    Public Sub MieterlisteDesZeitraumsMitPruefungDerTage()
        Dim meldungen = Abrechnen()
        Assert.True(Hole(Function() F.H5PAbr4.Visible))
        Assert.Contains("Gartenweg 5", Hole(Function() F.H5PAbr4.LblAbr4Oben1.Text))
        Dim mieter = Zeilen(Function() F.H5PAbr4.ListViewEhtNr)
        Assert.Equal(2, mieter.Count)
        Assert.StartsWith("|1/ 1|1|1|ANNA|Anna Alt||1|01.01.2025|31.12.2025|365|", mieter(0))
        Assert.StartsWith("|12/ 1|12|1|BERN|Bernd Neu||2|01.07.2025|31.12.2025|184|", mieter(1))
        ' flat 2 is empty until 30.06.: its days do not fill the period
        Assert.Equal(1, meldungen.Count)
        Assert.Contains("Wohnung der Nr. 12 werden 184 Tage", meldungen(0))
        Assert.Equal("Zahlbar bis 31.03.2026", Hole(Function() F.H5PAbr4.TxtAbr4Z1.Text))
        Assert.True(Hole(Function() F.H5PAbr4.RadioAbr4IhrAnsprechDruJ.Checked))
        Assert.Equal("Frau Berg", Hole(Function() F.H5PAbr4.TxtAbr4IhrAnsprechZ1.Text))
        ' The list of extra evaluations stays hidden until one of them is chosen.
        Assert.False(Hole(Function() F.H5PAbr4.ListViewZus.Visible))
    End Sub

    <Fact>
    Public Sub AbrechnungDerMieterStimmtMitDerHandrechnung()
        Abrechnen()
        Waehle(0)
        ' A: Grundsteuer 1000*60/100, Müll 300*1/2, Wasser 900*730/914 person-days, manual 80
        Assert.Equal({"Grundsteuer|1.000,00|100,00|QM|60,00|365|600,00|",
                      "Müllabfuhr|300,00|2,00|Wohnung|1,00|365|150,00|",
                      "Wasser|900,00|914,00|Person 1|730,00|365|718,82|",
                      "Hausmeister|200,00||manuell||365|80,00|",
                      "Summe Ihrer Kosten||||||1.548,82|",
                      "abzüglich Ihre Vorauszahlungen||||||1.200,00|",
                      "Nachzahlung||||||348,82|"}, Zeilen(Function() F.H5PAbr4.ListViewNKAbr))
        Assert.Equal({"15.01.2025|Miete|01.2025|1.200,00|0,00|", "|Summe 1.200,00||1.200,00|0,00|"}, Zeilen(Function() F.H5PAbr4.ListViewIhreEinz))
        Assert.Contains("Anna Alt", Hole(Function() F.H5PAbr4.LblListViewNKAbr.Text))
        ' B from 01.07.: flat keys weighted by 184/365 days, water by 184 of 914 person-days
        Waehle(1)
        ' B's sums: 201,64 + 75,62 + 181,18 + 0,00 = 458,44, less 500,00 in advances, gives a
        ' credit of 41,56. For A, 600 + 150 + 718,82 + 80 = 1.548,82 and 1.548,82 - 1.200,00 =
        ' 348,82.
        Assert.Equal({"Grundsteuer|1.000,00|100,00|QM|40,00|184|201,64|",
                      "Müllabfuhr|300,00|2,00|Wohnung|1,00|184|75,62|",
                      "Wasser|900,00|914,00|Person 1|184,00|184|181,18|",
                      "Hausmeister|200,00||manuell||184|0,00|",
                      "Summe Ihrer Kosten||||||458,44|",
                      "abzüglich Ihre Vorauszahlungen||||||500,00|",
                      "Guthaben||||||41,56|"}, Zeilen(Function() F.H5PAbr4.ListViewNKAbr))
        ' The "►" marks only the row of the settlement shown, and the previous row's mark is
        ' cleared.
        Assert.Equal("►", Hole(Function() F.H5PAbr4.ListViewEhtNr.Items(1).Text))
        Assert.Equal("", Hole(Function() F.H5PAbr4.ListViewEhtNr.Items(0).Text))
    End Sub

    ''' <summary>
    ''' The new monthly advance is the cost spread over the tenant's months: A 1.548,82 / 12 =
    ''' 129,07. The meter consumption is 160 - 100 = 60.
    ''' </summary>
    <Fact>
    Public Sub GewaehlteZeilenNeueVorauszahlungZaehlerUndLohnanteile()
        Abrechnen(reparatur:=True)
        Tu(Sub()
               F.H5PAbr4.RadioAbr4NeueVorausJ.Checked = True
               F.H5PAbr4.RadioAbr4IhreZaehlerJ.Checked = True
               F.H5PAbr4.RadioAbr4LohnanteileJ.Checked = True
           End Sub)
        Waehle(0)
        Dim liste = Zeilen(Function() F.H5PAbr4.ListViewNKAbr)
        Assert.Equal({"Ihre neue monatliche Vorauszahlung||||||129,07|", "Ihre Zählerstände|Anfang|Ende||Verbrauch|||", "Wasser Nr. W1|100,00|160,00||60,00|||"}, liste.Skip(7))
        ' wage share 150 of the Hausmeister account (200) in proportion to A's 80; the repair is
        ' not distributed, so A has no share of its wages
        Assert.True(Hole(Function() F.H5PAbr4.ListViewLohnanteileAnstellungen.Visible))
        ' Rows are keyed by the date as yyyymmdd. The sums are 400 + 200 = 600 for invoices, 100 +
        ' 150 = 250 for wages, and A's share of 150 * 80 / 200 = 60.
        Assert.Equal({"20251115|15.11.2025|Rechnung|400,00|100,00|0,00", "20251215|15.12.2025|Rechnung|200,00|150,00|60,00", "E1||Summe|600,00|250,00|60,00"}, Zeilen(Function() F.H5PAbr4.ListViewLohnanteileAnstellungen))
    End Sub

    ''' <summary>
    ''' Opens an extra evaluation through its menu item, requires both the list and its heading to
    ''' be visible, and returns the list's rows.
    ''' </summary>
    Private Shared Function Zusatz(menu As Func(Of ToolStripMenuItem)) As List(Of String)
        Tu(Sub() menu().PerformClick())
        Assert.True(Hole(Function() F.H5PAbr4.ListViewZus.Visible AndAlso F.H5PAbr4.LblListViewZus.Visible))
        Return Zeilen(Function() F.H5PAbr4.ListViewZus)
    End Function

    ''' <summary>
    ''' Control sums: Grundsteuer 1.000 - (600 + 201,64) = 198,36 stays undistributed because flat
    ''' 12 stood empty for half the year. Hausmeister leaves 120 because B's manual share is 0.
    ''' Water distributes fully because its person-days count only occupied days.
    ''' </summary>
    <Fact>
    Public Sub ZusatzauswertungenUeberAlleMieter()
        Abrechnen()
        Waehle(1)
        Assert.Equal({"1|Grundsteuer|QM|1.000,00|801,64|0,00|198,36", "2|Müllabfuhr|Wohnung|300,00|225,62|0,00|74,38",
                      "3|Wasser|Person 1|900,00|900,00|0,00|0,00", "4|Hausmeister|manuell|200,00|80,00|0,00|120,00",
                      "|Summe||2.400,00|2.007,26|0,00|392,74"}, Zusatz(Function() F.H5PAbr4.MnuAbr4ZusKontrolleSummen))
        Assert.StartsWith("Kontrolle der Aufteilungen, nur Summen", Hole(Function() F.H5PAbr4.LblListViewZus.Text))
        ' the selection and the shown settlement are restored
        Assert.True(Hole(Function() F.H5PAbr4.ListViewEhtNr.Items(1).Selected))
        Assert.Equal("Guthaben||||||41,56|", Zeilen(Function() F.H5PAbr4.ListViewNKAbr)(6))
        Assert.Equal({"1/ 1|Anna Alt|600,00|150,00|718,82|80,00|1.548,82", "12/ 1|Bernd Neu|201,64|75,62|181,18|0,00|458,44",
                      "|Summe aufgeteilt|801,64|225,62|900,00|80,00|2.007,26", "|Ausgaben|1.000,00|300,00|900,00|200,00|2.400,00",
                      "|Differenz|198,36|74,38|0,00|120,00|392,74"}, Zusatz(Function() F.H5PAbr4.MnuAbr4ZusKontrolleWoh))
        ' B's credit appears as a negative balance, and the totals give 2.007,26 - 1.700,00 =
        ' 307,26.
        Assert.Equal({"1/ 1|Anna Alt|01.01.2025|31.12.2025|365|1.548,82|1.200,00|348,82|Nachzahlung",
                      "12/ 1|Bernd Neu|01.07.2025|31.12.2025|184|458,44|500,00|-41,56|Guthaben",
                      "|Summe||||2.007,26|1.700,00|307,26|"}, Zusatz(Function() F.H5PAbr4.MnuAbr4ZusListeAbrErgebnisse))
        Assert.Equal({"1/ 1|Anna Alt|365|730,00|0,00|0,00", "12/ 1|Bernd Neu|184|184,00|0,00|0,00", "|Summe||914,00|0,00|0,00"},
                     Zusatz(Function() F.H5PAbr4.MnuAbr4ZusPersTage))
        Assert.Equal({"1/ 1|Anna Alt|W1|100,00|160,00|60,00", "12/ 1|Bernd Neu|W12|50,00|70,00|20,00", "|Summe||150,00|230,00|80,00"},
                     Zusatz(Function() F.H5PAbr4.MnuAbr4ZusZ1))
        Assert.StartsWith("Liste der Zählerstände Wasser", Hole(Function() F.H5PAbr4.LblListViewZus.Text))
        Assert.Equal({"1/ 1|Anna Alt|W1 / /|100,00|160,00|60,00", "12/ 1|Bernd Neu|W12 / /|50,00|70,00|20,00", "|Summe||150,00|230,00|80,00"},
                     Zusatz(Function() F.H5PAbr4.MnuAbr4ZusZ123))
        ' The last column is the new advance less the old one: 129,07 - 100,00 = 29,07 and 76,41 -
        ' 100,00 = -23,59, totalling 5,48.
        Assert.Equal({"1/ 1|Anna Alt|100,00|129,07|29,07", "12/ 1|Bernd Neu|100,00|76,41|-23,59", "|Summe|200,00|205,48|5,48"},
                     Zusatz(Function() F.H5PAbr4.MnuAbr4ZusNeueVoraus))
        ' Closing the evaluation hides the list and also empties it.
        Tu(Sub() F.H5PAbr4.ButtonListViewZusEnde.PerformClick())
        Assert.False(Hole(Function() F.H5PAbr4.ListViewZus.Visible))
        Assert.Equal(0, Hole(Function() F.H5PAbr4.ListViewZus.Items.Count))
    End Sub
    <Fact>
    Public Sub PersonenAbDemLetztenMonatUndNurDieVerteilungsartenDesHauses()
        ' Aufzug 774 by Personen 2: A 2 persons all year (730 days), B 2 persons from 10.12.2025
        ' (44 days); Kaltwasser (meter 2) has expenses only in house 6, so house 5's empty meter 2 is not checked
        Starten(Sub()
                    Haus()
                    NeuesKonto(6, "Aufzug", 6)
                    NeuesKonto(7, "Kaltwasser", 23)
                    SubZalOpen()
                    Zahlung(9, "ZAL61", 6, "06.2025", 774)
                    Zahlung(10, "ZAL61", 7, "06.2025", 90)
                    ' Record 10 is written a second time with house 6, so the Kaltwasser expense
                    ' belongs only to house 6.
                    H5PKonst.HZalObjNr = 6
                    SubZalPutH()
                    SubEhtOpen()
                    ' Each tenant record is read back, given two persons in group 2 with its own
                    ' start date, and written again.
                    For Each p In {New With {.Satz = 1, .Beg = "01.01.2020"}, New With {.Satz = 2, .Beg = "10.12.2025"}}
                        H5PKonst.HEhtSatzNr = p.Satz
                        SubEhtGetH()
                        H5PKonst.HEhtPers2aAnz = 2
                        H5PKonst.HEhtPers2aBeg = p.Beg
                        SubEhtPutH()
                    Next
                    DateienSchliessen()
                End Sub)
        Tu(Sub() F.HausMStart.MnuAbrAbr.PerformClick())
        Dim meldungen = Tu(Sub() F.H5PAbr1.ButtonAbr1Start.PerformClick())
        Assert.Equal(1, meldungen.Count)
        Assert.Contains("Wohnung der Nr. 12 werden 184 Tage", meldungen(0))
        Waehle(1)
        ' With 774 person-days in total, B's share is 774 * 44 / 774 = 44,00.
        Assert.Contains("Aufzug|774,00|774,00|Person 2|44,00|184|44,00|", Zeilen(Function() F.H5PAbr4.ListViewNKAbr))
    End Sub

    ''' <summary>
    ''' VAT: 159,66 * 40/100 * 184/365 = 32,19. The advances are 500 + 95 = 595, the credit 595 -
    ''' 458,44 = 136,56, and in the VAT column 95,00 - 32,19 = 62,81.
    ''' </summary>
    <Fact>
    Public Sub GewerblicherMieterMitVorsteuerUndMehrwertsteuer()
        Abrechnen(gewerbeB:=True)
        Waehle(1)
        Dim liste = Zeilen(Function() F.H5PAbr4.ListViewNKAbr)
        ' VAT column: input VAT of the Grundsteuer 159,66 * 40/100 * 184/365, then the VAT of the advances 2 x 47,50
        Assert.Equal({"32,19", "0,00", "0,00", "0,00", "32,19", "95,00", "62,81"}, liste.Select(Function(z) z.Split("|"c)(7)))
        Assert.Equal({"abzüglich Ihre Vorauszahlungen||||||595,00|95,00", "Guthaben||||||136,56|62,81"}, liste.Skip(5))
        Assert.Equal("VorSt. EUR", Hole(Function() F.H5PAbr4.ListViewNKAbr.Columns(7).Text))
        Assert.Equal("15.07.2025|Miete|07.2025|250,00|0,00|47,50", Zeilen(Function() F.H5PAbr4.ListViewIhreEinz)(0))
    End Sub

    ''' <summary>Lowest row (mm) with ink; -1 for a blank page.</summary>
    Private Shared Function Unterkante(bild As Drawing.Bitmap) As Integer
        ' Scans rows from the bottom up and returns the first one that contains any ink.
        For y = bild.Height - 1 To 0 Step -1
            If Tinte(bild, 0, y, bild.Width - 1, y) Then Return y
        Next
        Return -1
    End Function

    ''' <summary>True when the box (mm) holds ink.</summary>
    Private Shared Function Tinte(bild As Drawing.Bitmap, x0 As Integer, y0 As Integer, x1 As Integer, y1 As Integer) As Boolean
        ' The box includes both of its corners. A pixel counts as ink when its red channel is
        ' below 128, and coordinates outside the bitmap make GetPixel throw.
        For y = y0 To y1
            For x = x0 To x1
                If bild.GetPixel(x, y).R < 128 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Without a selected tenant the preview is a blank page together with a message. Adding the
    ''' payments and an invoice number must lengthen the letter by more than 10 mm.
    ''' </summary>
    <Fact>
    Public Sub DruckvorschauDerAbrechnungMitGewaehltenTeilen()
        Abrechnen()
        Dim meldungen As New List(Of String)
        Assert.Equal(-1, Unterkante(Vorschau(Sub() F.H5PAbr4.DruckvorschauAbr.PerformClick(), meldungen)(0)))
        Assert.Contains("Keine Abrechnung angezeigt, bitte einen Mieter markieren !", meldungen)
        Waehle(0)
        Dim brief = Vorschau(Sub() F.H5PAbr4.DruckvorschauAbr.PerformClick())
        Assert.Equal(1, brief.Count)
        ' tenant address at 55 mm, house block on the right, nothing between sender and address
        Assert.True(Tinte(brief(0), 15, 55, 100, 58))
        Assert.True(Tinte(brief(0), 110, 55, 200, 58))
        Assert.False(Tinte(brief(0), 15, 30, 100, 40))
        Tu(Sub()
               F.H5PAbr4.RadioAbr4IhreEinzJ.Checked = True
               F.H5PAbr4.RadioAbr4RechNrJ.Checked = True
               F.H5PAbr4.TxtAbr4RechNr.Text = "100"
           End Sub)
        Dim mitEinz = Vorschau(Sub() F.H5PAbr4.DruckvorschauAbr.PerformClick())
        Assert.Equal(1, mitEinz.Count)
        Assert.True(Unterkante(mitEinz(0)) > Unterkante(brief(0)) + 10)
        ' an invoice number that is no number stops the print
        Tu(Sub() F.H5PAbr4.TxtAbr4RechNr.Text = "x")
        ' An invoice number that is not numeric stops printing, and the only message returned is
        ' the error text.
        Assert.Equal({"Rechnungs-Nr. falsch !"}, Tu(Sub() F.H5PAbr4.DruckenAbrA.PerformClick()))
    End Sub

    <Fact>
    Public Sub DruckvorschauDerZusatzauswertung()
        Abrechnen()
        Dim meldungen As New List(Of String)
        Vorschau(Sub() F.H5PAbr4.DruckvorschauZus.PerformClick(), meldungen)
        Assert.Contains("Keine Zusatzauswertung angezeigt !", meldungen)
        Tu(Sub() F.H5PAbr4.MnuAbr4ZusPersTage.PerformClick())
        Dim seiten = Vorschau(Sub() F.H5PAbr4.DruckvorschauZus.PerformClick())
        Assert.Equal(1, seiten.Count)
        ' The person-days evaluation fits on one page, with its lowest ink between 40 and 100 mm.
        Assert.InRange(Unterkante(seiten(0)), 40, 100)
    End Sub

    <Fact>
    Public Sub SortierenStammdatenMieterZurueckUndEnde()
        Abrechnen()
        ' The protected OnColumnClick is invoked through reflection because the ColumnClick event
        ' cannot be raised from outside the ListView.
        Dim sortiere = Sub(spalte As Integer) Tu(Sub() GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.H5PAbr4.ListViewEhtNr, {New ColumnClickEventArgs(spalte)}))
        ' Two clicks on the tenant column reverse the order and change the header arrow to ▼.
        sortiere(5)
        sortiere(5)
        Assert.Equal({"Bernd Neu", "Anna Alt"}, Hole(Function() F.H5PAbr4.ListViewEhtNr.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(5).Text.Trim()).ToArray()))
        Assert.Equal("Mieter▼", Hole(Function() F.H5PAbr4.ListViewEhtNr.Columns(5).Text))
        ' After the descending sort, row 1 holds Anna, so the menu text names tenant 1/1.
        Waehle(1)
        Assert.Equal("Stammdaten anzeigen für den Mieter 1/1  ANNA", Hole(Function() F.H5PAbr4.MnuAnzEhtStamm.Text))
        Tu(Sub() F.H5PAbr4.MnuAnzEhtStamm.PerformClick())
        Assert.True(Hole(Function() F.H5PEhtAnz.Visible))
        ' H5PAbr4 stays disabled while the tenant display is open and is enabled again when that
        ' display closes.
        Assert.False(Hole(Function() F.H5PAbr4.Enabled))
        Tu(Sub() F.H5PEhtAnz.Close())
        Assert.True(Hole(Function() F.H5PAbr4.Enabled))
        ' Stammdaten Haus: modal, the form is enabled again when it closes
        Dim haus As List(Of String) = Nothing
        ' The callback ignores any form other than H5PObj1Anz, copies that dialog's house list and
        ' cancels it.
        TuMit(Sub() F.H5PAbr4.MnuAnzStObj.PerformClick(), Function(dlg)
                                                              If dlg.Name <> "H5PObj1Anz" Then Return False
                                                              haus = F.H5PObj1Anz.LstObj1Anzeige.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToList()
                                                              dlg.DialogResult = DialogResult.Cancel
                                                              Return True
                                                          End Function)
        Assert.Contains(haus, Function(z) z.Contains("Gartenweg 5"))
        Assert.True(Hole(Function() F.H5PAbr4.Enabled))
        ' Ansicht and Druckerschrift open their dialogs (H5PComDia1); the colour stays the main window's
        Dim dialoge As New List(Of String)
        ' Records each dialog's type name and cancels it, so both menu items must open exactly one
        ' dialog each.
        Dim schliessen = Function(f As Form)
                             dialoge.Add(f.GetType().Name)
                             f.DialogResult = DialogResult.Cancel
                             Return True
                         End Function
        TuMit(Sub() F.H5PAbr4.MnuAnsichtBsBackColor.PerformClick(), schliessen)
        TuMit(Sub() F.H5PAbr4.Druckerschrift.PerformClick(), schliessen)
        Assert.Equal(2, dialoge.Count)
        Assert.Equal(Hole(Function() F.HausMStart.BackColor), Hole(Function() F.H5PAbr4.BackColor))
        ' Zurück returns to H5PAbr1. Starting again and choosing Ende returns to the main window.
        Tu(Sub() F.H5PAbr4.ButtonAbr4Zurueck.PerformClick())
        Assert.False(Hole(Function() F.H5PAbr4.Visible))
        Assert.True(Hole(Function() F.H5PAbr1.Visible))
        Tu(Sub() F.H5PAbr1.ButtonAbr1Start.PerformClick())
        Tu(Sub() F.H5PAbr4.MnuAbr4Ende.PerformClick())
        Assert.False(Hole(Function() F.H5PAbr4.Visible))
        Assert.True(Hole(Function() F.HausMStart.Visible))
    End Sub

End Class
