Imports System.Reflection
Imports System.Drawing.Printing

''' <summary>
''' Manuelle Aufteilung der Ausgaben (H5PManA), started from the main window's menu.
''' Data: houses 5 (last settlement 31.12.2025, so the period is 01.2026 - 12.2026) and 9; accounts
''' 27 "Aufzug" and 28 "Garten" (Verarbeitungsart 27) and 3 "Wasser" (Art 1); in house 5 the
''' tenants MAIER (share 100,00 / 15,97 of account 27), SCHULZ (moved out 2025) and BECK (from
''' 07.2026); payments of account 27: 300,00 in 03.2026, 999,00 in 12.2025, 777,00 for house 9, and
''' 555,00 of account 3.
''' </summary>
Public Class ManATests

    ''' <summary>
    ''' Builds the fixture for every test in this class. H6ObjNr is set to 5 here, before the tenant
    ''' records, because Mieter takes no house parameter. Of the four payments only the first lies
    ''' in house 5, account 27 and 01.2026–12.2026. That is why the form later shows an NK-Summe of
    ''' 300,00 rather than a total that includes 999, 777 or 555.
    ''' </summary>
    Private Shared Sub Daten()
        NeueHausverwaltung(1, "Muster")
        NeuesHaus(5, "Gartenweg 5")
        NeuesHaus(9, "Lindenstr. 1")
        NeuesKonto(3, "Wasser", 1, 19)
        ' Accounts 27 and 28 get 27 as their third argument and account 3 gets 1. Only the first
        ' two appear in the form's account list, as the first test asserts.
        NeuesKonto(27, "Aufzug", 27, 19)
        NeuesKonto(28, "Garten", 27, 19)
        H5PKonst.H6ObjNr = 5
        ' The tenant dates are set against the period. SCHULZ ends 31.12.2025, before it, and
        ' never appears in the list. BECK starts 01.07.2026, so he drops out once the end month is
        ' moved back to June.
        Mieter(1, 1, "MAIER", "Maier Anna", "01.01.2020", "", 100D, 15.97D)
        Mieter(2, 2, "SCHULZ", "Schulz Ede", "01.01.2020", "31.12.2025", 50D, 0D)
        Mieter(3, 3, "BECK", "Beck Jan", "01.07.2026", "", 0D, 0D)
        Zahlung(1, 5, 27, "03.2026", 300D)
        Zahlung(2, 5, 27, "12.2025", 999D)
        Zahlung(3, 9, 27, "03.2026", 777D)
        Zahlung(4, 5, 3, "03.2026", 555D)
    End Sub

    ''' <summary>
    ''' Writes tenant record satz through the program's own record routines. The record number is
    ''' set first, then the HEht* fields are filled, then the record is written. brutto and vst go
    ''' into the two account-27 ManA fields, which the list shows as its last two columns, e.g.
    ''' 100,00 and 15,97 for MAIER.
    ''' </summary>
    Private Shared Sub Mieter(satz As Integer, nr1 As Short, alpha As String, name As String, von As String, bis As String, brutto As Decimal, vst As Decimal)
        H5PKonst.HEhtSatzNr = satz
        SubEhtForm()
        H5PKonst.HEhtSKZ = "EHT61"
        H5PKonst.HEhtNr1 = nr1
        H5PKonst.HEhtAlphaCode = alpha
        H5PKonst.HEhtName1 = name
        H5PKonst.HEhtVBeg = von
        H5PKonst.HEhtVEnd = bis
        H5PKonst.HEhtManAAbrB27 = brutto
        H5PKonst.HEhtManAAbrV27 = vst
        SubEhtOpen()
        SubEhtPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>
    ''' Writes one expense record (ZAL61) for a house and account. The booking date is the 15th of
    ''' the given month: abMo "03.2026" gives HZalDat "15.03.2026", while HZalAbMo keeps the month
    ''' itself.
    ''' </summary>
    Private Shared Sub Zahlung(satz As Integer, haus As Short, konto As Short, abMo As String, betrag As Decimal)
        H5PKonst.HZalSatzNr = satz
        SubZalForm()
        H5PKonst.HZalSKZ = "ZAL61"
        H5PKonst.HZalObjNr = haus
        H5PKonst.HZalVKtoNr = konto
        H5PKonst.HZalDat = "15." & abMo
        H5PKonst.HZalAbMo = abMo
        H5PKonst.HZalAus = betrag
        SubZalOpen()
        SubZalPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Starts, opens the form from the main menu and marks account 27.</summary>
    Private Shared Sub StartenMitKonto27()
        ' Item 0 of the account list is account 27, since the list shows 27 before 28.
        Starten(AddressOf Daten)
        Tu(Sub() F.HausMStart.MnuAbrManA.PerformClick())
        Tu(Sub() F.H5PManA.ListViewVKtoNr.Items(0).Selected = True)
    End Sub

    ''' <summary>Shown columns 1-5 of the tenant list, trimmed, joined by "|".</summary>
    Private Shared Function Zeilen() As List(Of String)
        ' Column 0 is left out. Trimming drops the padding, so a tenant row reads "1/
        ' 0|MAIER|Maier Anna|100,00|15,97". The sum row has empty first two columns and reads
        ' "||Summe EUR|100,00|15,97".
        Return Hole(Function() F.H5PManA.ListViewEhtNr.Items.Cast(Of ListViewItem).Select(
            Function(i) String.Join("|", Enumerable.Range(1, 5).Select(Function(k) Trim(i.SubItems(k).Text)))).ToList())
    End Function

    ''' <summary>A label's text with its runs of blanks made single.</summary>
    Private Shared Function Beschriftung(c As Func(Of Control)) As String
        ' Splitting at blanks with RemoveEmptyEntries and joining with one blank makes the asserts
        ' independent of the label's padding. For example, "Rest   EUR    200,00" becomes "Rest
        ' EUR 200,00", and leading or trailing blanks vanish too.
        Return String.Join(" ", Hole(Function() c().Text).Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    ''' <summary>
    ''' Reads tenant record satz back from the file and returns {share, VSt} of account 27. A test
    ''' can thus check what was written to disk, not only what the list shows. As a side effect it
    ''' changes the shared HEhtSatzNr and the HEht* fields.
    ''' </summary>
    Private Shared Function Anteil(satz As Integer) As Decimal()
        Return Hole(Function()
                        H5PKonst.HEhtSatzNr = satz
                        SubEhtOpen()
                        SubEhtGetH()
                        DateienSchliessen()
                        Return New Decimal() {H5PKonst.HEhtManAAbrB27, H5PKonst.HEhtManAAbrV27}
                    End Function)
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a click or key does.</summary>
    Private Shared Sub Ereignis(c As Control, methode As String, e As EventArgs)
        ' GetMethod looks for a non-public instance method with exactly one parameter of e's
        ' runtime type. A KeyPressEventArgs selects OnKeyPress(KeyPressEventArgs), and
        ' EventArgs.Empty selects an EventArgs overload. If no such method exists, GetMethod
        ' returns Nothing and the Invoke call throws a NullReferenceException.
        c.GetType().GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Private Shared Function Offen(name As String) As Boolean
        ' A form counts as open only while it is in Application.OpenForms and visible. A form that
        ' was hidden without being closed counts as shut.
        Return Hole(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = name AndAlso f.Visible))
    End Function

    ''' <summary>
    ''' Checks the form's starting state and the sums per account. The period follows the house's
    ''' last settlement 31.12.2025, giving 01.2026 to 12.2026 with the start locked, and no tenant
    ''' is listed until an account is marked.
    ''' </summary>
    <Fact>
    Public Sub HausUndKontoZeigenMieteranteileSummeBereitsUndRest()
        Starten(AddressOf Daten)
        Assert.Empty(Tu(Sub() F.HausMStart.MnuAbrManA.PerformClick()))
        Assert.Equal(#1/1/2026#, Hole(Function() F.H5PManA.DTPManAVon.Value.Date))
        Assert.False(Hole(Function() F.H5PManA.DTPManAVon.Enabled))
        Assert.Equal(#12/31/2026#, Hole(Function() F.H5PManA.DTPManABis.Value.Date))
        Assert.Equal("MM.yyyy", Hole(Function() F.H5PManA.DTPManABis.CustomFormat))
        Assert.Equal({"27|Aufzug", "28|Garten"}, Hole(Function() F.H5PManA.ListViewVKtoNr.Items.Cast(Of ListViewItem).Select(Function(i) Trim(i.SubItems(1).Text) & "|" & i.SubItems(2).Text).ToList()))
        Assert.Empty(Zeilen())
        Assert.False(Hole(Function() F.H5PManA.TxtManAEhtAnteil.Visible))

        Tu(Sub() F.H5PManA.ListViewVKtoNr.Items(0).Selected = True)
        ' With account 27 marked, the sums follow from the fixture. NK-Summe 300,00 is payment 1
        ' alone, and bereits aufgeteilt is the share column's sum, 100,00 + 0,00. Rest is 300,00 −
        ' 100,00 = 200,00. SCHULZ, whose contract ended 31.12.2025, is absent.
        Assert.Equal({"1/ 0|MAIER|Maier Anna|100,00|15,97", "3/ 0|BECK|Beck Jan|0,00|0,00", "||Summe EUR|100,00|15,97"}, Zeilen())
        Assert.Equal("NK-Summe EUR 300,00", Beschriftung(Function() F.H5PManA.LblManASu))
        Assert.Equal("bereits aufgeteilt EUR 100,00", Beschriftung(Function() F.H5PManA.LblManABereits))
        Assert.Equal("Rest EUR 200,00", Beschriftung(Function() F.H5PManA.LblManARest))
        Assert.Equal("HausM-Konto Nr. 27 Aufzug, Abrechnungsmonate 01.2026 - 12.2026", Beschriftung(Function() F.H5PManA.LblManAUeb2))

        ' bis geändert, "Anzeige neu" baut die Liste für Januar bis Juni auf
        Tu(Sub() F.H5PManA.DTPManABis.Value = #6/30/2026#)
        ' BECK, who starts 07.2026, drops out. The NK-Summe stays 300,00 because the March payment
        ' still lies inside January to June.
        Tu(Sub() F.H5PManA.ButtonManAAnzNeu.PerformClick())
        Assert.Equal({"1/ 0|MAIER|Maier Anna|100,00|15,97", "||Summe EUR|100,00|15,97"}, Zeilen())
        Assert.Equal("NK-Summe EUR 300,00", Beschriftung(Function() F.H5PManA.LblManASu))

        ' Konto ohne Ausgaben und Anteile
        Tu(Sub() F.H5PManA.ListViewVKtoNr.Items(1).Selected = True)
        ' Account 28 has no payments, and MAIER shows 0,00 here although his account-27 share is
        ' 100,00. Rest is therefore 0,00. BECK stays out because the end month is still June.
        Assert.Equal({"1/ 0|MAIER|Maier Anna|0,00|0,00", "||Summe EUR|0,00|0,00"}, Zeilen())
        Assert.Equal("Rest EUR 0,00", Beschriftung(Function() F.H5PManA.LblManARest))

        ' bis vor von
        Tu(Sub() F.H5PManA.DTPManABis.Value = #11/30/2025#)
        ' 11.2025 lies before the fixed start 01.2026. The click reports this as a single message
        ' and leaves the tenant list empty.
        Assert.Equal({"Abrechnungsmonate von-bis prüfen !"}, Tu(Sub() F.H5PManA.ButtonManAAnzNeu.PerformClick()))
        Assert.Empty(Zeilen())
    End Sub

    <Fact>
    Public Sub SpeichernSchreibtAnteilInDenMieterUndRechnetSummenNeu()
        StartenMitKonto27()
        Tu(Sub() F.H5PManA.ListViewEhtNr.Items(0).Selected = True)
        Assert.True(Hole(Function() F.H5PManA.ButtonManASp.Visible))
        Assert.Equal("MAIER", Hole(Function() F.H5PManA.LblManAAlphaCodeAnzeige.Text))
        ' Marking a tenant row copies its code, share and VSt into the edit fields below the list.
        Assert.Equal("100,00", Hole(Function() F.H5PManA.TxtManAEhtAnteil.Text))
        Assert.Equal("15,97", Hole(Function() F.H5PManA.TxtManAEhtVStBetr.Text))

        Assert.Empty(Tu(Sub()
                            F.H5PManA.TxtManAEhtAnteil.Text = "120,50"
                            F.H5PManA.TxtManAEhtVStBetr.Text = "19,24"
                            F.H5PManA.ButtonManASp.PerformClick()
                        End Sub))
        ' The new values reach both the file and the sums. Bereits aufgeteilt becomes 120,50 +
        ' 0,00 = 120,50, and Rest becomes 300,00 − 120,50 = 179,50.
        Assert.Equal({120.5D, 19.24D}, Anteil(1))
        Assert.Equal({"1/ 0|MAIER|Maier Anna|120,50|19,24", "3/ 0|BECK|Beck Jan|0,00|0,00", "||Summe EUR|120,50|19,24"}, Zeilen())
        Assert.Equal("bereits aufgeteilt EUR 120,50", Beschriftung(Function() F.H5PManA.LblManABereits))
        Assert.Equal("Rest EUR 179,50", Beschriftung(Function() F.H5PManA.LblManARest))

        ' kein Betrag: nichts wird gespeichert
        Tu(Sub() F.H5PManA.ListViewEhtNr.Items(1).Selected = True)
        Assert.Equal("BECK", Hole(Function() F.H5PManA.LblManAAlphaCodeAnzeige.Text))
        Assert.Empty(Tu(Sub()
                            ' "abc" is not an amount. The click raises no message, and BECK's
                            ' record stays at 0,00 / 0,00 on disk and in the list.
                            F.H5PManA.TxtManAEhtAnteil.Text = "abc"
                            F.H5PManA.ButtonManASp.PerformClick()
                        End Sub))
        Assert.Equal({0D, 0D}, Anteil(3))
        Assert.Equal("3/ 0|BECK|Beck Jan|0,00|0,00", Zeilen()(1))

        ' die Summenzeile hat keine Eingabefelder
        Tu(Sub() F.H5PManA.ListViewEhtNr.Items(2).Selected = True)
        Assert.False(Hole(Function() F.H5PManA.ButtonManASp.Visible))
    End Sub

    <Fact>
    Public Sub SchliessenMitUngespeicherterEingabeFragtUndSpeichert()
        StartenMitKonto27()
        Tu(Sub() F.H5PManA.ListViewEhtNr.Items(0).Selected = True)
        ' Only the text is set in code, so a key press on the form is raised as well, as typing
        ' would. Closing then asks the question, the Yes answer stores 80,00 in MAIER's record,
        ' and the form closes.
        Tu(Sub()
               F.H5PManA.TxtManAEhtAnteil.Text = "80"
               Ereignis(F.H5PManA, "OnKeyPress", New KeyPressEventArgs("0"c))
           End Sub)
        Assert.Equal({"Soll der Betrag noch gespeichert werden ?"}, Tu(Sub() F.H5PManA.MnuManAEnde.PerformClick(), DialogResult.Yes))
        Assert.False(Offen("H5PManA"))
        Assert.Equal(80D, Anteil(1)(0))
        ' das Hauptfenster behält seine Häuser und das markierte Haus
        Assert.Equal({"5", "9"}, Hole(Function() F.HausMStart.ListViewObjNr.Items.Cast(Of ListViewItem).Select(Function(i) Trim(i.SubItems(1).Text)).ToList()))
        Assert.True(Hole(Function() F.HausMStart.ListViewObjNr.Items(0).Selected))
    End Sub
    <Fact>
    Public Sub DruckvorschauZeigtDieAufteilungAufSeiteEins()
        Starten(AddressOf Daten)
        Tu(Sub() F.HausMStart.MnuAbrManA.PerformClick())
        ' ohne Konto keine Zeilen
        Dim m As New List(Of String)
        ' Even without an account the preview is built on the form's PrintDocument1. The only
        ' output is the message that there is nothing to print.
        Vorschau(Sub() F.H5PManA.Druckvorschau.PerformClick(), m)
        Assert.Same(Hole(Function() F.H5PManA.PrintDocument1), VorschauDokument)
        Assert.Equal({"Keine Zeilen zum Druck vorhanden !"}, m)

        Tu(Sub() F.H5PManA.ListViewVKtoNr.Items(0).Selected = True)
        ' Runs twice, so the second preview follows one that has already printed. The same single
        ' page and counters are expected both times.
        For Each runde In {1, 2}
            m.Clear()
            Assert.Equal(1, Vorschau(Sub() F.H5PManA.Druckvorschau.PerformClick(), m).Count)
            Assert.Same(Hole(Function() F.H5PManA.PrintDocument1), VorschauDokument)
            Assert.Empty(m)
            ' jede Vorschau beginnt mit Seite 1 und druckt alle Zeilen
            Assert.Equal(1, H5PKonst.SZ)
            ' HDruZ1 = 3 matches the three rows of the list: MAIER, BECK and the sum row.
            Assert.Equal(3, H5PKonst.HDruZ1)
            ' The heading uses full dates, 01.01.2026 to 31.12.2026, while the pickers show only
            ' month and year.
            Assert.Equal("Manuelle Aufteilung, Abrechnungzeitraum 01.01.2026 bis 31.12.2026", H5PKonst.HTextUeb1)
        Next
    End Sub

    <Fact>
    Public Sub DruckkopfOhneDieNamenDerVerdecktenSpalten()
        StartenMitKonto27()
        ' The first page is printed with the column names as they stand.
        Dim gedruckt = Vorschau(Sub() F.H5PManA.Druckvorschau.PerformClick())(0)
        ' the same page once every hidden column's header is blank
        Tu(Sub()
               For Each spalte As ColumnHeader In F.H5PManA.ListViewEhtNr.Columns
                   If spalte.Width = 0 Then spalte.Text = vbNullString
               Next
           End Sub)
        Dim ohne = Vorschau(Sub() F.H5PManA.Druckvorschau.PerformClick())(0)
        ' Every pixel of the 210 by 297 area is compared. Identical pages mean the print header
        ' already leaves out the names of columns whose width is 0.
        Assert.True(Enumerable.Range(0, 297).All(Function(y) Enumerable.Range(0, 210).All(Function(x) gedruckt.GetPixel(x, y) = ohne.GetPixel(x, y))))
    End Sub

    <Fact>
    Public Sub SortierenHaelltDieSummenzeileAmEnde()
        StartenMitKonto27()
        Dim lv = Hole(Function() F.H5PManA.ListViewEhtNr)
        ' Clicking a header sorts by that column and marks it with ▲ or ▼. The sum row stays last
        ' in either direction, and column 1, which was not clicked, keeps its plain name.
        Tu(Sub() Ereignis(lv, "OnColumnClick", New ColumnClickEventArgs(3)))
        Assert.Equal({"Beck Jan", "Maier Anna", "Summe EUR"}, Hole(Function() lv.Items.Cast(Of ListViewItem).Select(Function(i) Trim(i.SubItems(3).Text)).ToList()))
        Assert.Equal("Mieter▲", Hole(Function() lv.Columns(3).Text))
        Assert.Equal("Woh.", Hole(Function() lv.Columns(1).Text))
        Tu(Sub() Ereignis(lv, "OnColumnClick", New ColumnClickEventArgs(4)))
        ' The second click on the same column turns ascending into descending, so MAIER with
        ' 100,00 comes before BECK with 0,00.
        Tu(Sub() Ereignis(lv, "OnColumnClick", New ColumnClickEventArgs(4)))
        Assert.Equal({"Maier Anna", "Beck Jan", "Summe EUR"}, Hole(Function() lv.Items.Cast(Of ListViewItem).Select(Function(i) Trim(i.SubItems(3).Text)).ToList()))
        Assert.Equal("Anteil EUR▼", Hole(Function() lv.Columns(4).Text))

        Dim konten = Hole(Function() F.H5PManA.ListViewVKtoNr)
        ' The account list sorts the same way. Two clicks on column 2 give descending names,
        ' Garten before Aufzug.
        Tu(Sub() Ereignis(konten, "OnColumnClick", New ColumnClickEventArgs(2)))
        Tu(Sub() Ereignis(konten, "OnColumnClick", New ColumnClickEventArgs(2)))
        Assert.Equal({"Garten", "Aufzug"}, Hole(Function() konten.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToList()))

        Dim haeuser = Hole(Function() F.H5PManA.ListViewObjNr)
        ' For the house list a single click already reverses the starting order 5, 9.
        Tu(Sub() Ereignis(haeuser, "OnColumnClick", New ColumnClickEventArgs(1)))
        Assert.Equal({"9", "5"}, Hole(Function() haeuser.Items.Cast(Of ListViewItem).Select(Function(i) Trim(i.SubItems(1).Text)).ToList()))
    End Sub

    ''' <summary>
    ''' Each display opened from the menu disables this form until it is closed. Its key is handed
    ''' over through H5PKonst: the marked house 5, the marked tenant's code, or the marked account
    ''' 27.
    ''' </summary>
    <Fact>
    Public Sub StammdatenAnzeigenSperrenDasFormularBisZurRueckkehr()
        StartenMitKonto27()
        Tu(Sub() F.H5PManA.MnuAnzStObj.PerformClick())
        Assert.True(Offen("H5PObj1Anz"))
        Assert.False(Hole(Function() F.H5PManA.Enabled))
        Assert.Equal(5S, H5PKonst.HUebergabeObjNr)
        Tu(Sub() F.H5PObj1Anz.Close())
        Assert.True(Hole(Function() F.H5PManA.Enabled))

        Tu(Sub() F.H5PManA.ListViewEhtNr.Items(0).Selected = True)
        Tu(Sub() F.H5PManA.MnuAnzEhtStamm.PerformClick())
        Assert.True(Offen("H5PEhtAnz"))
        ' HEhtAlphaCode holds the marked tenant's code while the tenant display is open.
        Assert.Equal("MAIER", Trim(H5PKonst.HEhtAlphaCode))
        Tu(Sub() F.H5PEhtAnz.Close())
        Assert.True(Hole(Function() F.H5PManA.Enabled))

        Tu(Sub() F.H5PManA.MnuAnzObjAu.PerformClick())
        Assert.True(Offen("H5PObjAuAnz"))
        Assert.Equal(27S, H5PKonst.HUebergabeVKtoNr)
        Tu(Sub() F.H5PObjAuAnz.Close())
        Assert.True(Hole(Function() F.H5PManA.Enabled))
    End Sub

    <Fact>
    Public Sub HilfeUndFalscherAufruf()
        ' The help label stores its text in H5PKonst.Hilfe. The form's own menu entry, called from
        ' inside the form, is refused with the program name from HProgBez.
        StartenMitKonto27()
        Tu(Sub() Ereignis(F.H5PManA.LblManASuHilfe, "OnClick", EventArgs.Empty))
        Assert.StartsWith("Das sind die Ausgaben für das gewählte HausM-Konto im Abrechnungszeitraum.", H5PKonst.Hilfe)
        Assert.Equal({"Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & H5PKonst.HProgBez},
                     Tu(Sub() F.H5PManA.MnuAbrManA.PerformClick()))
    End Sub

    ''' <summary>Answers the dialog of H5PComDia1: sets the colour or font and closes it with OK.</summary>
    <Fact>
    Public Sub DruckerschriftUndAnsichtWerdenUebernommen()
        StartenMitKonto27()
        ' The printer font goes to the main window's standard font label. The view font and back
        ' colour apply to this form.
        TuMit(Sub() F.H5PManA.Druckerschrift.PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 9)))
        Assert.Equal(9.0F, Hole(Function() F.HausMStart.LblDruSchriftFontStandard.Font.Size))
        TuMit(Sub() F.H5PManA.MnuAnsichtBsFontFelder.PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 8)))
        Assert.Equal(8.0F, Hole(Function() F.H5PManA.ListViewEhtNr.Font.Size))
        TuMit(Sub() F.H5PManA.MnuAnsichtBsBackColor.PerformClick(), Waehle(System.Drawing.Color.FromArgb(1, 2, 3)))
        Assert.Equal(System.Drawing.Color.FromArgb(1, 2, 3).ToArgb(), Hole(Function() F.H5PManA.BackColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub MenuepunkteSchliessenUndOeffnenDasGewaehlteProgramm()
        Starten(AddressOf Daten)
        For Each ziel In {"MnuStObj H5PObj1", "MnuStVKto H5PVKto1", "MnuStEht H5PEht1", "MnuStAnw H5PAnw", "MnuStAnz H5PAnzSt",
                          "MnuStTermigO H5PTermigO", "MnuStWordgO H5PWordgO", "MnuBuchZahl H5PZahl", "MnuBuchLoe H5PBuLoe",
                          "MnuJourAlle H5PJourAlle", "MnuJourHaus H5PJourHaus", "MnuAusEinz H5PEinz", "MnuAusObjAu H5PObjAu",
                          "MnuAusEinUeb H5PEinUeb", "MnuAusVorSt H5PVorSt", "MnuAusMWSt H5PMwSt", "MnuSichSich1 H5PSich1",
                          "MnuSichSich2 H5PSich2", "MnuAbrAbr H5PAbr1"}
            ' Each entry holds a menu field name and the form it should open, separated by one
            ' blank.
            Dim menu = ziel.Split(" "c)(0), form = ziel.Split(" "c)(1)
            ' ManA is opened again in each round, because every one of these menu items closes it.
            Tu(Sub() F.HausMStart.MnuAbrManA.PerformClick())
            ' The menu item is read through the non-public instance field named "_" plus the menu
            ' name, then clicked.
            Tu(Sub() CType(F.H5PManA.GetType().GetField("_" & menu, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F.H5PManA), ToolStripMenuItem).PerformClick())
            ' The menu name is passed as the assert's message, so a failure names the item.
            Assert.False(Offen("H5PManA"), menu)
            Assert.True(Offen(form), menu)
            ' Disposing the opened form leaves only the main window for the next round.
            Tu(Sub() Application.OpenForms.Cast(Of Form).First(Function(f) f.Name = form).Dispose())
        Next
    End Sub
End Class
