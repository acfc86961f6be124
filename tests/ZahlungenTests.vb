''' <summary>
''' Payments: "Zahlungen erfassen" (H5PZahl), "Zahlungen löschen" (H5PBuLoe) and "Einzahlungen der
''' Mieter eines Hauses" (H5PEinz), each started from the main window's menu.
''' </summary>
Public Class ZahlungenTests

    ' The last settlement ends with the previous year, so payments of this year are open.
    Private Shared ReadOnly NKAbr As String = "31.12." & (Today.Year - 1)
    ''' <summary>
    ''' The billing month of a payment is taken from the date as Mid(date, 4, 7), the "MM.yyyy"
    ''' part, so for a date of 15.03.yyyy the expected month is "03.yyyy".
    ''' </summary>
    Private Shared ReadOnly Heute As String = Format(Today, "dd.MM.yyyy")
    ''' <summary>
    ''' The default payment date for payments written by Zahlung; it falls after the settlement date
    ''' NKAbr, so these payments belong to the open year.
    ''' </summary>
    Private Shared ReadOnly Jan As String = "01.01." & Today.Year

    ''' <summary>House 12 with tenants 1/1 MAIER and 2/1 SCHULZ, accounts 1 (Hausstrom, by flats,
    ''' 19 %), 31 (Vortrag), 32 (Miete); optionally SCHULZ commercial and liable for VAT, and house 7
    ''' with tenant 1/1 HUBER.</summary>
    Private Sub Daten(Optional haus7 As Boolean = False, Optional zahlungen As Action = Nothing, Optional antwort() As DialogResult = Nothing, Optional gewerbe As Boolean = False)
        ' Starten runs the setup action and answers dialogs from antwort; the returned messages
        ' must be empty, so any warning raised while building the data fails every test that uses
        ' Daten.
        Dim m = Starten(Sub()
                            NeueHausverwaltung(1, "Muster")
                            NeuesHaus(12, "Gartenweg 5", NKAbr)
                            NeuesKonto(1, "Hausstrom", 1, 19)
                            NeuesKonto(31, "Vortrag", 31)
                            NeuesKonto(32, "Miete", 32)
                            ' MAIER's parts are 500 cold rent, 50, 150 NK, 30 heating and 120
                            ' Vortrag. The payment form later shows NK as 150 + 30 = 180 and the
                            ' sum as 500 + 50 + 180 = 730.
                            Mieter(12, 1, 1, "MAIER", 500, 50, 150, 30, 120)
                            ' SCHULZ has only cold rent 600 and NK 200. gewerbe decides whether
                            ' the payment form lets its VAT amount be edited.
                            Mieter(12, 2, 2, "SCHULZ", 600, 0, 200, 0, 0, gewerbe)
                            If haus7 Then
                                NeuesHaus(7, "Lindenstr. 1", NKAbr)
                                Mieter(7, 1, 1, "HUBER", 400, 0, 100, 0, 0)
                            End If
                            ' Extra payments are written last, inside the same setup, so that the
                            ' houses and tenants they refer to already exist.
                            If zahlungen IsNot Nothing Then zahlungen()
                        End Sub, antwort)
        Assert.Empty(m)
    End Sub

    ''' <summary>
    ''' Writes one tenant record of house obj. HEhtNr2 is always 1, so tenants appear as nr1/1, for
    ''' example 2/1 for SCHULZ, and satz is the record position of the tenant.
    ''' </summary>
    Private Sub Mieter(obj As Short, satz As Integer, nr1 As Short, alpha As String, kMiete As Decimal, gMiete As Decimal, nk As Decimal, hz As Decimal, vnk As Decimal,
                       Optional gewerbe As Boolean = False)
        H5PKonst.H6ObjNr = obj
        SubEhtForm()
        H5PKonst.HEhtSKZ = "EHT61"
        H5PKonst.HEhtNr1 = nr1 : H5PKonst.HEhtNr2 = 1
        H5PKonst.HEhtAlphaCode = alpha : H5PKonst.HEhtName1 = alpha
        H5PKonst.HEhtMKMiete1 = kMiete : H5PKonst.HEhtMGMiete1 = gMiete
        H5PKonst.HEhtMLNK = nk : H5PKonst.HEhtMLHz = hz : H5PKonst.HEhtMVNK = vnk
        H5PKonst.HEhtMGewerbeMwStJN = gewerbe
        SubEhtOpen()
        ' The record number is assigned after SubEhtOpen and just before SubEhtPutH, so SubEhtPutH
        ' writes at that position.
        H5PKonst.HEhtSatzNr = satz
        SubEhtPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Appends a payment to H6DZALM: ZAL62 (rent) for a tenant, ZAL61 (expense) without.</summary>
    Private Sub Zahlung(obj As Short, kto As Short, nr1 As Short, betrag As Decimal, text As String, Optional datum As String = Nothing)
        SubZalOpen()
        SubZalForm()
        ' nr1 = 0 selects a house expense: ZAL61 with tenant 0/0 and the amount in HZalAus. Any
        ' other nr1 gives a rent payment ZAL62 of tenant nr1/1 with the amount in HZalMKMiete.
        H5PKonst.HZalSKZ = If(nr1 = 0, "ZAL61", "ZAL62")
        H5PKonst.HZalObjNr = obj : H5PKonst.HZalVKtoNr = kto
        H5PKonst.HZalEhtNr1 = nr1 : H5PKonst.HZalEhtNr2 = If(nr1 = 0, 0S, 1S)
        If nr1 = 0 Then H5PKonst.HZalAus = betrag Else H5PKonst.HZalMKMiete = betrag
        H5PKonst.HZalText1 = text
        H5PKonst.HZalDat = If(datum, Jan)
        ' With the default date 01.01.yyyy the billing month becomes "01.yyyy".
        H5PKonst.HZalAbMo = Mid(H5PKonst.HZalDat, 4, 7)
        ' Records are 500 bytes, so the new record goes right after the last one. A 1000-byte file
        ' holds records 1 and 2, and the payment becomes record 3.
        H5PKonst.HZalSatzNr = CInt(FileLen(H5PKonst.HausMDatenLw & "H6DZALM") / 500) + 1
        SubZalPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Standard payments: 1 and 2 rent of MAIER and SCHULZ, 3 Vortrag of MAIER, 4 an
    ''' expense of house 12, 5 rent of HUBER in house 7.</summary>
    Private Sub Standardzahlungen()
        Zahlung(12, 32, 1, 500, "Miete Jan")
        Zahlung(12, 32, 2, 600, "Miete Jan")
        Zahlung(12, 31, 1, 120, "Nachzahlung")
        Zahlung(12, 1, 0, -80, "Strom")
        Zahlung(7, 32, 1, 400, "Miete Jan")
    End Sub

    ''' <summary>
    ''' Reads record nr and renders it as one line: code, account, tenant, date, month, text, then
    ''' the summed amount, VAT, input tax and Arbeit3. The expected strings use a decimal comma, so
    ''' "0.00" follows the current culture, for example "ZAL62 32 2/1 &lt;date&gt; &lt;month&gt;
    ''' Miete 810,00 0,00 0,00 0,00".
    ''' </summary>
    Private Function Satz(nr As Integer) As String
        Return Hole(Function()
                        H5PKonst.HZalSatzNr = nr
                        SubZalOpen() : SubZalGetH() : DateienSchliessen()
                        Return H5PKonst.HZalSKZ & " " & H5PKonst.HZalVKtoNr & " " & H5PKonst.HZalEhtNr1 & "/" & H5PKonst.HZalEhtNr2 & " " &
                               H5PKonst.HZalDat & " " & H5PKonst.HZalAbMo & " " & Trim(H5PKonst.HZalText1) & " " &
                               String.Join(" ", {H5PKonst.HZalMKMiete + H5PKonst.HZalMGSMiete + H5PKonst.HZalMNK + H5PKonst.HZalAus,
                                                 H5PKonst.HZalMMwSt, H5PKonst.HZalAusVSt, H5PKonst.HZalArbeit3}.Select(Function(b) b.ToString("0.00")))
                    End Function)
    End Function

    Private Function Saetze() As Integer
        ' Counts 500-byte records, the same record size Zahlung uses to append.
        Return CInt(New FileInfo(Ordner & "H6DZALM").Length / 500)
    End Function

    Private Function Zeilen(lv As Func(Of ListView), ParamArray spalten() As Integer) As List(Of String)
        ' Each item becomes its chosen subitems, trimmed and joined by "|". An empty column still
        ' leaves its separator, as in "Gartenweg 5||-80,00".
        Return Hole(Function() lv().Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", spalten.Select(Function(s) Trim(i.SubItems(s).Text)))).ToList())
    End Function

    ''' <summary>Types into a field the way a user does: the field gets the focus and loses it again
    ''' to the "speichern" button, so its Leave handler runs.</summary>
    Private Sub Eingeben(feld As Func(Of TextBox), text As String)
        Tu(Sub()
               F.H5PZahl.ActiveControl = feld()
               feld().Text = text
               ' Moving the focus on to the save button is what makes the field's Leave handler
               ' run; without it the typed text would not be taken into the sums.
               F.H5PZahl.ActiveControl = F.H5PZahl.ButtonZahlSp
           End Sub)
    End Sub

    ''' <summary>A click on a control through its own Click event (labels have no PerformClick).</summary>
    Private Sub Klick(c As Func(Of Control))
        ' OnClick is protected, so it is invoked through reflection on the instance. That raises
        ' the control's Click event just as a mouse click would.
        Tu(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c(), {EventArgs.Empty}))
    End Sub

    Private Sub Spaltenklick(lv As Func(Of ListView), spalte As Integer)
        ' OnColumnClick is protected as well; it is invoked with the column index so the ListView
        ' raises ColumnClick as a header click would.
        Tu(Sub() GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lv(), {New ColumnClickEventArgs(spalte)}))
    End Sub
    ''' <summary>
    ''' Opens "Zahlungen erfassen" from the main menu and marks an account. Row 0 is account 1
    ''' Hausstrom (expense), row 1 is 31 Vortrag and row 2 is 32 Miete, the default.
    ''' </summary>
    Private Sub ZahlungenErfassenOeffnen(Optional kontoZeile As Integer = 2)
        Tu(Sub() F.HausMStart.MnuBuchZahl.PerformClick())
        Tu(Sub() F.H5PZahl.ListViewVKto1.Items(kontoZeile).Selected = True)
    End Sub

    <Fact>
    Public Sub MieteErfassenSchreibtZAL62UndLetzteZahlung()
        Daten(gewerbe:=True)
        ZahlungenErfassenOeffnen()
        ' The first tenant, MAIER, is marked on opening and is not liable for VAT, so the VAT
        ' field is locked.
        Assert.False(Hole(Function() F.H5PZahl.TxtZahlMwStBetr.Enabled))
        Assert.True(Hole(Function() F.H5PZahl.Visible))
        ' the tenant's rent parts are filled in from the tenant record of MAIER, the first tenant
        Assert.Equal({"500,00", "50,00", "180,00", "730,00"}, Hole(Function() {F.H5PZahl.TxtZahlLKMiete.Text, F.H5PZahl.TxtZahlLGSMiete.Text, F.H5PZahl.TxtZahlLNK.Text, F.H5PZahl.LblZahlSummeBetr.Text}.Select(Function(t) Trim(t)).ToArray()))
        ' Marking row 1 switches to SCHULZ, who is commercial here.
        Tu(Sub() F.H5PZahl.ListViewEhtNr.Items(1).Selected = True)
        ' SCHULZ owes VAT: its amount may be corrected again
        Assert.True(Hole(Function() F.H5PZahl.TxtZahlMwStBetr.Enabled))
        Eingeben(Function() F.H5PZahl.TxtZahlText1, "Miete")
        Eingeben(Function() F.H5PZahl.TxtZahlLNK, "210")
        ' After the Leave handlers run, SCHULZ's sum is 600 cold rent + 0 + 210 NK = 810.
        Assert.Equal("810,00", Hole(Function() Trim(F.H5PZahl.LblZahlSummeBetr.Text)))
        Assert.Empty(Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick()))

        ' Saving appends exactly one record, and it is record 2.
        Assert.Equal(2, Saetze())
        Assert.Equal("ZAL62 32 2/1 " & Heute & " " & Mid(Heute, 4, 7) & " Miete 810,00 0,00 0,00 0,00", Satz(2))
        ' Saving also stores today as the house's last payment date HObjlZahl in its object
        ' record.
        Assert.Equal(Heute, Hole(Function()
                                     H5PKonst.H6ObjNr = 12 : SubObjOpen() : SubObjGetH() : DateienSchliessen()
                                     Return H5PKonst.HObjlZahl
                                 End Function))
        ' The list of recent payments holds date, account, amount, house and record number, so the
        ' new record 2 can be found again.
        Assert.Equal({Heute & "|32|810,00|12|2"}, Zeilen(Function() F.H5PZahl.ListViewZahlAlt, 0, 2, 3, 4, 5))
        Assert.Contains("Miete", Zeilen(Function() F.H5PZahl.ListViewBuTexte, 0))
        ' After saving, the amount fields are reset for the next entry.
        Assert.Equal("0,00", Hole(Function() Trim(F.H5PZahl.TxtZahlLKMiete.Text)))

        ' Ende: the main window keeps the new date, H6DSYSM keeps the last payment for the next start
        Tu(Sub() F.H5PZahl.MnuZahlEnde.PerformClick())
        Assert.Equal(Heute, Hole(Function() F.HausMStart.ListViewObjNr.Items(0).SubItems(4).Text))
        ' the sort keys of the date in the layout of the start (days since 1900 / to 2100)
        Assert.Equal(FunNumDru60(CInt(DateDiff(DateInterval.Day, H5PKonst.HDate1900, Today))), Hole(Function() F.HausMStart.ListViewObjNr.Items(0).SubItems(8).Text))
        Assert.Equal(FunNumDru60(CInt(DateDiff(DateInterval.Day, Today, H5PKonst.HDate2100))), Hole(Function() F.HausMStart.ListViewObjNr.Items(0).SubItems(11).Text))
        ' The system record keeps record number 2 as the last payment, and the list on the next
        ' opening is built from it.
        Assert.Equal(2, Hole(Function()
                                 SubSys6Open() : SubSys6GetH() : DateienSchliessen()
                                 Return H5PKonst.HSysZahlSatzNr
                             End Function))
        ZahlungenErfassenOeffnen()
        ' After reopening, the list again shows the payment saved in the earlier session.
        Assert.Equal({Heute & "|32|810,00|2"}, Zeilen(Function() F.H5PZahl.ListViewZahlAlt, 0, 2, 3, 5))
    End Sub

    <Fact>
    Public Sub AusgabeMitVorsteuerUndLohnSchreibtZAL61()
        Daten()
        ' Row 0 is the expense account Hausstrom with 19 %, so the expense fields replace the rent
        ' fields.
        ZahlungenErfassenOeffnen(0)
        Assert.False(Hole(Function() F.H5PZahl.TxtZahlLKMiete.Visible))
        Assert.True(Hole(Function() F.H5PZahl.TxtZahlAusgabeBetr.Visible))
        Eingeben(Function() F.H5PZahl.TxtZahlText1, "Strom")
        Eingeben(Function() F.H5PZahl.TxtZahlAusgabeBetr, "-119")
        ' The input tax is derived from the gross amount at the account's 19 %: 119 × 19 / 119 =
        ' 19,00.
        Assert.Equal("19,00", Hole(Function() Trim(F.H5PZahl.TxtZahlVStBetr.Text)))
        Eingeben(Function() F.H5PZahl.TxtZahlArbeit3, "-50")
        ' the house has no number of flats, so the account's key gets a warning; saved anyway
        Dim m = Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick())
        ' Hausstrom is distributed by flats, but NeuesHaus wrote no flat count, so saving warns
        ' and still writes the record.
        Assert.Equal({"Warnung ! Wohnungsanzahl fehlt im Haus !" & vbCrLf & "Zahlung wird gespeichert !"}, m)
        ' The stored line holds the gross -119, input tax 19 and the wage part -50 in Arbeit3.
        Assert.Equal("ZAL61 1 0/0 " & Heute & " " & Mid(Heute, 4, 7) & " Strom -119,00 0,00 19,00 -50,00", Satz(2))
    End Sub

    <Fact>
    Public Sub VortragVorjahrNimmtDenBetragAusDenMieterstammdaten()
        Daten()
        ZahlungenErfassenOeffnen(1)
        ' The Vortrag amount comes from MAIER's tenant record (vnk 120), and the rent fields are
        ' hidden for this account.
        Assert.Equal("120,00", Hole(Function() Trim(F.H5PZahl.TxtZahlVNK.Text)))
        Assert.False(Hole(Function() F.H5PZahl.TxtZahlLKMiete.Visible))
        Eingeben(Function() F.H5PZahl.TxtZahlText1, "Vortrag")
        Assert.Empty(Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick()))
        Assert.Equal("ZAL62 31 1/1 " & Heute & " " & Mid(Heute, 4, 7) & " Vortrag 120,00 0,00 0,00 0,00", Satz(2))
    End Sub

    <Fact>
    Public Sub FalscheEingabenGebenMeldungUndSchreibenNichts()
        Daten()
        ZahlungenErfassenOeffnen()
        ' billing month not after the last settlement
        Tu(Sub() F.H5PZahl.DTPZahlAbMo.Value = CDate(NKAbr))
        Dim m = Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick())
        Assert.StartsWith("Abrechnungsmonat nicht zugelassen!", Assert.Single(m))
        Tu(Sub() F.H5PZahl.DTPZahlAbMo.Value = Today)
        ' the sum of the rent parts past 9,999,999.99
        Eingeben(Function() F.H5PZahl.TxtZahlLKMiete, "9000000")
        Eingeben(Function() F.H5PZahl.TxtZahlLNK, "2000000")
        ' Each part is below the limit, but 9,000,000 + 2,000,000 = 11,000,000 exceeds
        ' 9,999,999.99.
        Assert.Equal({"Betrag zu groß !"}, Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick()))
        ' a single amount past the limit
        Eingeben(Function() F.H5PZahl.TxtZahlLKMiete, "10000000")
        ' LNK still holds 2,000,000, yet only the field message appears, so the single-field check
        ' is reported instead of the sum check.
        Assert.Equal({"lfd. Kaltmiete EUR  prüfen !"}, Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick()))
        ' expense: a wage with the other sign, wages in two fields
        Tu(Sub() F.H5PZahl.ListViewVKto1.Items(0).Selected = True)
        Eingeben(Function() F.H5PZahl.TxtZahlAusgabeBetr, "-100")
        Eingeben(Function() F.H5PZahl.TxtZahlArbeit2, "20")
        ' A wage part of +20 on an expense of -100 has the other sign, so the payment is refused.
        Assert.StartsWith("Betrag Anstellung EUR muss das gleiche Vorzeichen", Assert.Single(Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick())))
        Eingeben(Function() F.H5PZahl.TxtZahlArbeit2, "-20")
        Eingeben(Function() F.H5PZahl.TxtZahlArbeit4, "-10")
        Assert.Equal({"Der Lohnanteil darf nicht In mehreren Feldern erfasst werden !"}, Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick()))
        ' no account marked any more: nothing is booked to the account marked before
        Eingeben(Function() F.H5PZahl.TxtZahlArbeit4, "0")
        Tu(Sub() F.H5PZahl.ListViewVKto1.Items(0).Selected = False)
        ' Without a marked account the save ends in an internal error message. The count of one
        ' record afterwards shows that none of the refused attempts wrote anything.
        Assert.StartsWith("Interner Fehler", Assert.Single(Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick())))
        Assert.Equal(1, Saetze())
    End Sub

    <Fact>
    Public Sub OhneKontenMeldungUndHauslisteBleibt()
        ' The setup creates a house but no accounts, so opening the payment form has no account
        ' master data.
        Starten(Sub() NeuesHaus(12, "Gartenweg 5", NKAbr))
        Dim m = Tu(Sub() F.HausMStart.MnuBuchZahl.PerformClick())
        ' Only the last message is checked; it says that processing stops.
        Assert.Equal("Die Stammdaten für die HausM-Konten fehlen !" & vbCrLf & "Keine weitere Verarbeitung möglich !", m.Last())
        Tu(Sub() F.H5PZahl.MnuZahlEnde.PerformClick())
        ' Leaving the form keeps the house list of the main window.
        Assert.Equal(1, Hole(Function() F.HausMStart.ListViewObjNr.Items.Count))
    End Sub

    <Fact>
    Public Sub AlterBuchungstextWirdUebernommen()
        Daten(zahlungen:=Sub()
                             ' "Wasser" is written twice, yet the text list shows it once, sorted
                             ' before it is "Allgemeinstrom".
                             Zahlung(12, 1, 0, -10, "Wasser")
                             Zahlung(12, 1, 0, -10, "Allgemeinstrom")
                             Zahlung(12, 1, 0, -10, "Wasser")
                         End Sub)
        ZahlungenErfassenOeffnen(0)
        Assert.Equal({"Allgemeinstrom", "Wasser"}, Zeilen(Function() F.H5PZahl.ListViewBuTexte, 0))
        ' Marking an old booking text copies it into the text field.
        Tu(Sub() F.H5PZahl.ListViewBuTexte.Items(1).Selected = True)
        Assert.Equal("Wasser", Hole(Function() Trim(F.H5PZahl.TxtZahlText1.Text)))
    End Sub

    <Fact>
    Public Sub LetzteZahlungLoeschenUndAbbruch()
        Daten()
        ZahlungenErfassenOeffnen()
        Eingeben(Function() F.H5PZahl.TxtZahlText1, "Miete")
        ' This saves MAIER's default rent of 730 as record 2.
        Tu(Sub() F.H5PZahl.ButtonZahlSp.PerformClick())
        ' Abbruch clears the amounts
        Tu(Sub() F.H5PZahl.ListViewEhtNr.Items(1).Selected = True)
        ' Abbruch clears the amounts even though SCHULZ, with 600 cold rent, is marked.
        Tu(Sub() F.H5PZahl.ButtonZahlAbbruch.PerformClick())
        Assert.Equal("0,00", Hole(Function() Trim(F.H5PZahl.TxtZahlLKMiete.Text)))
        ' Deleting needs a marked entry in the list of recent payments.
        Assert.Equal({"keine Zahlung zum Löschen markiert !"}, Tu(Sub() F.H5PZahl.MnuZahlLoe.PerformClick()))
        Tu(Sub() F.H5PZahl.ListViewZahlAlt.Items(0).Selected = True)
        Dim m = Tu(Sub() F.H5PZahl.MnuZahlLoe.PerformClick(), DialogResult.Yes)
        ' The confirmation shows the payment's date, text and amount, and the Yes answer lets it
        ' go ahead.
        Assert.Equal({"Zahlung vom " & Heute & "  Miete  730,00 EUR löschen ?"}, m)
        ' A deleted payment stays in the file as code ZAL60 with account 0 rather than being
        ' removed.
        Assert.StartsWith("ZAL60 0", Satz(2))
        Assert.Equal(0, Hole(Function() F.H5PZahl.ListViewZahlAlt.Items.Count))
    End Sub

    <Fact>
    Public Sub SchliessenFragtNachDemSpeichern()
        Daten()
        ZahlungenErfassenOeffnen()
        Eingeben(Function() F.H5PZahl.TxtZahlText1, "Miete")
        ' With ZKeyPress set to 5, closing the form asks whether to save.
        Tu(Sub() H5PKonst.ZKeyPress = 5)
        ' Answering Yes writes MAIER's rent as record 2 before the form closes.
        Dim m = Tu(Sub() F.H5PZahl.Close(), DialogResult.Yes)
        Assert.Equal({"Soll der Bildschirm noch gespeichert werden ?"}, m)
        Assert.StartsWith("ZAL62 32 1/1", Satz(2))
        Assert.False(Hole(Function() F.HausMStart.ListViewObjNr.Items.Count = 0))
    End Sub

    <Fact>
    Public Sub StammdatenHilfeUndNavigation()
        Daten()
        ZahlungenErfassenOeffnen()
        Tu(Sub() F.H5PZahl.MnuAnzStObj.PerformClick())
        ' While a master-data display is open the payment form is disabled, and it is enabled
        ' again once the display closes.
        Assert.False(Hole(Function() F.H5PZahl.Enabled))
        Assert.True(Hole(Function() F.H5PObj1Anz.Visible))
        Tu(Sub() F.H5PObj1Anz.Close())
        Tu(Sub() F.H5PZahl.MnuAnzEhtStamm.PerformClick())
        Assert.True(Hole(Function() F.H5PEhtAnz.Visible))
        Tu(Sub() F.H5PEhtAnz.Close())
        ' The account display refers to the marked account, so an account is marked first.
        Tu(Sub() F.H5PZahl.ListViewVKto1.Items(0).Selected = True)
        Tu(Sub() F.H5PZahl.MnuAnzObjAu.PerformClick())
        Assert.True(Hole(Function() F.H5PObjAuAnz.Visible))
        Tu(Sub() F.H5PObjAuAnz.Close())
        Assert.True(Hole(Function() F.H5PZahl.Enabled))
        Klick(Function() F.H5PZahl.LblZahlAbMoHilfe)
        ' Zahlungen erfassen -> Zahlungen löschen -> Einzahlungen der Mieter -> Journal Haus
        Tu(Sub() F.H5PZahl.MnuBuchLoe.PerformClick())
        Assert.True(Hole(Function() F.H5PBuLoe.Visible))
        Tu(Sub() F.H5PBuLoe.MnuAusEinz.PerformClick())
        Tu(Sub() F.H5PEinz.MnuAnzStObj.PerformClick())
        Assert.True(Hole(Function() F.H5PObj1Anz.Visible))
        Tu(Sub() F.H5PObj1Anz.Close())
        Assert.True(Hole(Function() F.H5PEinz.Enabled))
        Tu(Sub() F.H5PEinz.MnuJourHaus.PerformClick())
        ' At the end of the chain only the house journal and the main window are still visible;
        ' the payment, deletion and deposit forms are no longer shown.
        Assert.Equal({"H5PJourHaus", "HausMStart"}, Hole(Function() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name).OrderBy(Function(n) n).ToArray()))
    End Sub

    <Fact>
    Public Sub AnsichtSchriftOeffnetDenSchriftdialog()
        Daten()
        Dim dialoge As New List(Of String)
        ' Each dialog that comes up is recorded by its type name and cancelled, so no font is
        ' changed.
        Dim nimm As Func(Of Form, Boolean) = Function(f)
                                                 dialoge.Add(f.GetType().Name)
                                                 f.DialogResult = DialogResult.Cancel
                                                 Return True
                                             End Function
        ZahlungenErfassenOeffnen()
        TuMit(Sub() F.H5PZahl.MnuAnsichtBsFontFelder.PerformClick(), nimm)
        Tu(Sub() F.H5PZahl.MnuBuchLoe.PerformClick())
        TuMit(Sub() F.H5PBuLoe.MnuAnsichtBsFontMenus.PerformClick(), nimm)
        Tu(Sub() F.H5PBuLoe.MnuAusEinz.PerformClick())
        TuMit(Sub() F.H5PEinz.MnuAnsichtBsFontFelder.PerformClick(), nimm)
        ' Each of the three forms opened its own font dialog.
        Assert.Equal(3, dialoge.Count)
    End Sub

    <Fact>
    Public Sub ZahlungenLoeschenListetAlleHausOderMieter()
        Daten(haus7:=True, zahlungen:=AddressOf Standardzahlungen)
        Tu(Sub() F.HausMStart.MnuBuchLoe.PerformClick())
        ' Without any filter, the deletion list holds all five payments of both houses.
        Assert.Equal(" Anzahl der Zahlungen = 5", Hole(Function() F.H5PBuLoe.LblBuLoeAnzahl.Text))
        Assert.Equal(24, Hole(Function() F.H5PBuLoe.ListViewAnzeige.Columns.Count))
        Dim alle = Zeilen(Function() F.H5PBuLoe.ListViewAnzeige, 6, 20, 14)
        Assert.Contains("Lindenstr. 1|HUBER|400,00", alle)
        ' The expense has no tenant, so its name column is empty.
        Assert.Contains("Gartenweg 5||-80,00", alle)
        ' the marked house (7, the first)
        Tu(Sub() F.H5PBuLoe.RadioBuLoeHaus.Checked = True)
        ' House 7 is the first row of the house list, so "Haus" first shows only HUBER's 400.
        Assert.Equal({"400,00"}, Zeilen(Function() F.H5PBuLoe.ListViewAnzeige, 14))
        Tu(Sub() F.H5PBuLoe.ListViewObjNr.Items(1).Selected = True)
        ' Marking house 12 shows its four payments: two rents, the Vortrag and the expense.
        Assert.Equal(4, Hole(Function() F.H5PBuLoe.ListViewAnzeige.Items.Count))
        ' sort by amount, descending on the second click
        Spaltenklick(Function() F.H5PBuLoe.ListViewAnzeige, 14)
        Spaltenklick(Function() F.H5PBuLoe.ListViewAnzeige, 14)
        ' A second click on the same column reverses the order to descending.
        Assert.Equal({"600,00", "500,00", "120,00", "-80,00"}, Zeilen(Function() F.H5PBuLoe.ListViewAnzeige, 14))
        ' the marked tenant
        Tu(Sub() F.H5PBuLoe.ListViewEhtNr.Items(1).Selected = True)
        ' Marking a tenant switches the filter to "Mieter" by itself; column 23 holds the record
        ' number.
        Assert.True(Hole(Function() F.H5PBuLoe.RadioBuLoeMieter.Checked))
        Assert.Equal({"SCHULZ|600,00|2"}, Zeilen(Function() F.H5PBuLoe.ListViewAnzeige, 20, 14, 23))
    End Sub

    <Fact>
    Public Sub MarkierteZahlungenLoeschenUndDateiVerdichten()
        Daten(haus7:=True, zahlungen:=AddressOf Standardzahlungen)
        Tu(Sub() F.HausMStart.MnuBuchLoe.PerformClick())
        Tu(Sub()
               For Each i As ListViewItem In F.H5PBuLoe.ListViewAnzeige.Items
                   ' Records 2 and 4 are SCHULZ's rent and the expense of house 12.
                   i.Selected = (i.SubItems(23).Text = "2" Or i.SubItems(23).Text = "4")
               Next
           End Sub)
        Assert.Equal({"2 Zahlungen löschen ?"}, Tu(Sub() F.H5PBuLoe.MnuBuLoeLoe.PerformClick(), DialogResult.Yes))
        ' Record 2 is only marked deleted at this point, and the list drops both rows: 5 − 2 = 3.
        Assert.StartsWith("ZAL60", Satz(2))
        Assert.Equal(3, Hole(Function() F.H5PBuLoe.ListViewAnzeige.Items.Count))
        Tu(Sub() F.H5PBuLoe.MnuBuLoeEnde.PerformClick())
        ' Ende compacts the file. The three remaining payments are renumbered, so the Vortrag
        ' moves from record 3 to record 2.
        Assert.Equal(3, Saetze())
        Assert.StartsWith("ZAL62 31 1/1", Satz(2))
    End Sub

    <Fact>
    Public Sub ZahlungenLoeschenDruckvorschau()
        Daten(haus7:=True, zahlungen:=AddressOf Standardzahlungen)
        Tu(Sub() F.HausMStart.MnuBuchLoe.PerformClick())
        ' The preview helper returns one entry for this short list.
        Assert.Equal(1, Vorschau(Sub() F.H5PBuLoe.Druckvorschau.PerformClick()).Count)
    End Sub

    Private Sub EinzahlungenOeffnen()
        ' With house 7 listed first, row 1 of the main list is house 12.
        Tu(Sub() F.HausMStart.ListViewObjNr.Items(1).Selected = True)
        Tu(Sub() F.HausMStart.MnuAusEinz.PerformClick())
    End Sub

    <Fact>
    Public Sub EinzahlungenDerMieterNachJahrUndMieter()
        Daten(haus7:=True, zahlungen:=AddressOf Standardzahlungen)
        EinzahlungenOeffnen()
        ' Abrechnungsjahr, all tenants: each tenant's payments, then a grey sum row without record number
        Assert.Equal({"1/ 1|MAIER|500,00|1", "1/ 1|MAIER|Summe 1 Zahlungen|500,00|", "2/ 1|SCHULZ|600,00|2", "2/ 1|SCHULZ|Summe 1 Zahlungen|600,00|"},
                     Zeilen(Function() F.H5PEinz.ListViewAnzeige, 1, 2, 5, 26, 29).Select(Function(z) z.Replace("Miete Jan|", "")).ToList())
        Assert.Equal(Drawing.Color.Gainsboro, Hole(Function() F.H5PEinz.ListViewAnzeige.Items(1).BackColor))
        Tu(Sub() F.H5PEinz.RadioEinzVorj.Checked = True)
        ' "Vorjahr" shows only the Vortrag, record 3, and its sum.
        Assert.Equal({"120,00|3", "120,00|"}, Zeilen(Function() F.H5PEinz.ListViewAnzeige, 26, 29))
        Tu(Sub() F.H5PEinz.RadioEinzAbrjVorj.Checked = True)
        ' Both years together give MAIER's rent and Vortrag, SCHULZ's rent and one sum row per
        ' tenant, 3 + 2 = 5 rows.
        Assert.Equal(5, Hole(Function() F.H5PEinz.ListViewAnzeige.Items.Count))
        ' by sum, descending on the second click: the sum rows go to the end
        Spaltenklick(Function() F.H5PEinz.ListViewAnzeige, 26)
        Spaltenklick(Function() F.H5PEinz.ListViewAnzeige, 26)
        Dim sortiert = Zeilen(Function() F.H5PEinz.ListViewAnzeige, 26, 29)
        ' Sorting descending by amount puts the three payments first; the rows with an empty
        ' record number, the sums, go to the end.
        Assert.Equal({"600,00|2", "500,00|1", "120,00|3"}, sortiert.Take(3))
        Assert.All(sortiert.Skip(3), Sub(z) Assert.EndsWith("|", z))
        Tu(Sub() F.H5PEinz.RadioEinzAbrj.Checked = True)
        Assert.Equal(4, Hole(Function() F.H5PEinz.ListViewAnzeige.Items.Count))
        ' the marked tenant, by billing month
        Tu(Sub()
               F.H5PEinz.ListViewEhtNr.Items(1).Selected = True
               F.H5PEinz.RadioEinzEineEht.Checked = True
           End Sub)
        ' Only the marked tenant, SCHULZ, is shown: record 2 and its sum.
        Assert.Equal({"600,00|2", "600,00|"}, Zeilen(Function() F.H5PEinz.ListViewAnzeige, 26, 29))
        Tu(Sub() F.H5PEinz.RadioEinzAbMo.Checked = True)
        Assert.Equal(2, Hole(Function() F.H5PEinz.ListViewAnzeige.Items.Count))
        ' The payments carry month "01.yyyy", and the start month is one month after today, which
        ' is always later, so none of them remain.
        Tu(Sub() F.H5PEinz.DTPEinzAbMoVon.Value = Today.AddMonths(1))
        Tu(Sub() F.H5PEinz.ButtonAnzNeuAbMo.PerformClick())
        Assert.Equal(0, Hole(Function() F.H5PEinz.ListViewAnzeige.Items.Count))
    End Sub

    <Fact>
    Public Sub EinzahlungLoeschenUndDrucken()
        Daten(haus7:=True, zahlungen:=AddressOf Standardzahlungen)
        EinzahlungenOeffnen()
        Tu(Sub() F.H5PEinz.ListViewAnzeige.Items(0).Selected = True)
        ' The question counts the marked payments, with a leading space in front of the number.
        Assert.Equal({" 1 Zahlungen löschen ?"}, Tu(Sub() F.H5PEinz.MnuEinzLoe.PerformClick(), DialogResult.Yes))
        Assert.StartsWith("ZAL60", Satz(1))
        ' MAIER's only payment is gone, so MAIER's sum row goes too and only SCHULZ's rows remain.
        Assert.Equal({"600,00|2", "600,00|"}, Zeilen(Function() F.H5PEinz.ListViewAnzeige, 26, 29))
        Assert.Equal(1, Vorschau(Sub() F.H5PEinz.Druckvorschau.PerformClick()).Count)
    End Sub
End Class
