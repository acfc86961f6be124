Imports System.Reflection

''' <summary>
''' Accounts for all houses (H5PVKto1), started from the main window's menu.
''' </summary>
Public Class KontenTests

    ''' <summary>
    ''' Seeds one house with two accounts. Account 3 uses distribution 1, shown as "Aufteilung nach
    ''' Wohnungsanzahl". Account 12 uses distribution 32, shown as "Zahlungen Mieter für Abr.-Jahr",
    ''' with 19 % VAT.
    ''' </summary>
    Private Shared Sub ZweiKonten()
        NeueHausverwaltung(1, "Muster")
        NeuesHaus(7, "Lindenstr. 1")
        NeuesKonto(3, "Wasser", 1)
        NeuesKonto(12, "Miete", 32, 19D)
    End Sub

    ''' <summary>
    ''' Opens the account form through the main menu and returns that form's instance.
    ''' </summary>
    Private Shared Function KontenOeffnen() As H5PVKto1
        Tu(Sub() F.HausMStart.MnuStVKto.PerformClick())
        Return Hole(Function() F.H5PVKto1)
    End Function

    ''' <summary>
    ''' Returns the number column as displayed, right-aligned to three characters, so 3 shows as "
    ''' 3".
    ''' </summary>
    Private Shared Function Nummern(k As H5PVKto1) As String()
        Return Hole(Function() k.ListViewVKtoNr.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
    End Function

    ''' <summary>
    ''' The record number equals the account number, so account nr is read from record nr.
    ''' </summary>
    Private Shared Sub KontoLesen(nr As Short)
        Tu(Sub()
               H5PKonst.HVKtoSatzNr = nr
               SubVKtoMOpen()
               SubVKtoMGetH()
               DateienSchliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub KontenListeSortierenUndAuswahlZeigtDasKonto()
        Starten(AddressOf ZweiKonten)
        Dim k = KontenOeffnen()
        Assert.Equal({"  3", " 12"}, Nummern(k))
        Assert.Equal("Wasser", Hole(Function() k.TxtVKto1Kurz.Text))
        Assert.Equal("Aufteilung nach Wohnungsanzahl", Hole(Function() k.CboVKto1Ver.Text))
        ' In display mode the number field is locked. It is enabled only when capturing a new
        ' account.
        Assert.False(Hole(Function() k.TxtVKto1Nr.Enabled))
        ' Sorting by the short name puts "Miete" before "Wasser".
        Tu(Sub() HaeuserTests.Spalte(k.ListViewVKtoNr, 2))
        Assert.Equal({" 12", "  3"}, Nummern(k))
        ' The first click on the VAT column sorts ascending, putting 3 with no VAT before 12 with
        ' 19 %. The second click reverses the order and adds ▼.
        Tu(Sub() HaeuserTests.Spalte(k.ListViewVKtoNr, 4))
        Assert.Equal({"  3", " 12"}, Nummern(k))
        Tu(Sub() HaeuserTests.Spalte(k.ListViewVKtoNr, 4))
        Assert.Equal({" 12", "  3"}, Nummern(k))
        Assert.Equal("MwSt. %▼", Hole(Function() k.ListViewVKtoNr.Columns(4).Text))
        Tu(Sub() k.ListViewVKtoNr.Items(0).Selected = True)
        Assert.Equal(" 12", Hole(Function() k.TxtVKto1Nr.Text))
        Assert.Equal("Miete", Hole(Function() k.TxtVKto1Kurz.Text))
        Assert.Equal("Zahlungen Mieter für Abr.-Jahr", Hole(Function() k.CboVKto1Ver.Text))
        ' Selecting a row loads that account into the fields, and the VAT is shown with two
        ' decimals.
        Assert.Equal("19,00", Hole(Function() k.TxtVKto1MwSt.Text.Trim()))
    End Sub

    <Fact>
    Public Sub KontoErfassenSchreibtDenSatzUndFalscheEingabenNicht()
        Starten(AddressOf ZweiKonten)
        Dim k = KontenOeffnen()
        Dim meldungen = Tu(Sub()
                               ' Three saves happen in sequence. Number 100 fails the 1–99 range
                               ' check, then "abc" fails the VAT check, and only the third save
                               ' writes account 5.
                               k.MnuVKto1Erf.PerformClick()
                               Assert.True(k.TxtVKto1Nr.Enabled)
                               k.TxtVKto1Nr.Text = "100"
                               k.TxtVKto1Kurz.Text = "Strom"
                               k.ButtonVKto1Sp.PerformClick()
                               k.TxtVKto1Nr.Text = "5"
                               ' Selecting "Aufteilung nach QM-Fläche" is stored as distribution
                               ' code 3.
                               k.CboVKto1Ver.SelectedItem = "Aufteilung nach QM-Fläche"
                               k.TxtVKto1MwSt.Text = "abc"
                               k.ButtonVKto1Sp.PerformClick()
                               k.TxtVKto1MwSt.Text = "19"
                               k.TxtVKto1Bem.Text = "Stadtwerke"
                               k.ButtonVKto1Sp.PerformClick()
                           End Sub)
        Assert.Equal({"HausM-Konto-Nr. von 1 - 99 !", "MwSt. % falsch !"}, meldungen)
        KontoLesen(5)
        ' "KTO61" marks a live account record. A deleted record carries "KTO60".
        Assert.Equal("KTO61", H5PKonst.HVKtoSKZ)
        Assert.Equal("Strom", H5PKonst.HVKtoKurz.Trim())
        Assert.Equal(3S, H5PKonst.HVKtoVer)
        Assert.Equal(19D, H5PKonst.HVKtoMwStProz)
        Assert.Equal("Stadtwerke", H5PKonst.HVKtoBem.Trim())
        Assert.Equal({"  3", "  5", " 12"}, Nummern(k))
        ' The new account is inserted in number order and selected, which places it at index 1.
        Assert.True(Hole(Function() k.ListViewVKtoNr.Items(1).Selected))

        ' leaving the number field with a number in use shows that account
        Tu(Sub()
               k.MnuVKto1Erf.PerformClick()
               k.TxtVKto1Nr.Text = "3"
               ' The protected OnLeave is invoked through reflection. Leaving the number field
               ' with an existing number, here 3, loads that account instead of capturing a new
               ' one.
               GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(k.TxtVKto1Nr, {EventArgs.Empty})
           End Sub)
        Assert.Equal("Wasser", Hole(Function() k.TxtVKto1Kurz.Text))
    End Sub

    <Fact>
    Public Sub KontoAendernSpeichertUndAbbruchStelltWiederHer()
        Starten(AddressOf ZweiKonten)
        Dim k = KontenOeffnen()
        Dim meldungen = Tu(Sub()
                               ' Account 3 is the one shown on open, so these edits change it
                               ' without capturing a new account.
                               k.TxtVKto1Kurz.Text = "Wasser kalt"
                               k.TxtVKto1MwSt.Text = "7"
                               k.ButtonVKto1Sp.PerformClick()
                               k.TxtVKto1Kurz.Text = "Irgendwas"
                               ' The cancel button restores the last saved values, so "Irgendwas"
                               ' is discarded and "Wasser kalt" remains.
                               k.ButtonVKto1Abbruch.PerformClick()
                           End Sub)
        Assert.Empty(meldungen)
        Assert.Equal("Wasser kalt", Hole(Function() k.TxtVKto1Kurz.Text))
        Assert.Equal("Wasser kalt", Hole(Function() k.ListViewVKtoNr.Items(0).SubItems(2).Text))
        KontoLesen(3)
        Assert.Equal("Wasser kalt", H5PKonst.HVKtoKurz.Trim())
        Assert.Equal(7D, H5PKonst.HVKtoMwStProz)
        ' Editing the name and VAT leaves the distribution code at 1.
        Assert.Equal(1S, H5PKonst.HVKtoVer)
    End Sub

    <Fact>
    Public Sub KontoLoeschenLeertKontoUndSeineZahlungen()
        Starten(Sub()
                    ZweiKonten()
                    ' Payments 1 and 3 go to account 3, and payment 2 goes to account 12, matching
                    ' the codes checked at the end.
                    HaeuserTests.NeueZahlung(1, 7, 3)
                    HaeuserTests.NeueZahlung(2, 7, 12)
                    HaeuserTests.NeueZahlung(3, 7, 3)
                End Sub)
        Dim k = KontenOeffnen()
        ' The Yes answers the delete question. That question and the confirmation make up the two
        ' messages.
        Dim meldungen = Tu(Sub() k.MnuVKto1Loe.PerformClick(), DialogResult.Yes)
        Assert.Equal(2, meldungen.Count)
        Assert.EndsWith("Konto-Nr. 3 Wasser löschen ?", meldungen(0))
        Assert.Equal("Konto-Nr. 3 mit allen Buchungen ist gelöscht !", meldungen(1))
        Assert.Equal({" 12"}, Nummern(k))
        KontoLesen(3)
        Assert.Equal("KTO60", H5PKonst.HVKtoSKZ)
        Dim kennz As New List(Of String)
        Tu(Sub()
               For Each nr In {1, 2, 3}
                   H5PKonst.HZalSatzNr = nr
                   SubZalOpen()
                   SubZalGetH()
                   DateienSchliessen()
                   kennz.Add(H5PKonst.HZalSKZ)
               Next
           End Sub)
        ' Deleting account 3 also marks its payments 1 and 3 as deleted. Payment 2 of account 12
        ' keeps "ZAL61".
        Assert.Equal({"ZAL60", "ZAL61", "ZAL60"}, kennz)
    End Sub

    <Fact>
    Public Sub KontenDruckenZeigtDieListeInDerVorschau()
        Starten(AddressOf ZweiKonten)
        Dim k = KontenOeffnen()
        Dim seiten As New List(Of Integer)
        Dim meldungen = TuMit(Sub() k.Druckvorschau.PerformClick(), Function(f) HaeuserTests.Vorschau(f, seiten))
        ' Only the missing-printer message is tolerated.
        Assert.Empty(meldungen.Where(Function(m) m <> HaeuserTests.KeinDrucker))
        Assert.Equal("KTO", H5PKonst.HDruKZ)
        Assert.Equal(1, seiten.Count)
        ' The preview must record exactly one page, and that page's value must exceed 500.
        Assert.True(seiten(0) > 500)
        Assert.Equal("HausM-Konten für alle Häuser", H5PKonst.HTextUeb1)
    End Sub

    <Fact>
    Public Sub HilfeAnsichtNavigationUndSpeicherfrageBeimSchliessen()
        Starten(AddressOf ZweiKonten)
        Dim k = KontenOeffnen()
        Dim meldungen = Tu(Sub()
                               ' Clicking the help label puts the account-name help into
                               ' H5PKonst.Hilfe.
                               HaeuserTests.Klick(k.LblVKto1KurzHilfe)
                               Assert.StartsWith("Die Kurzbezeichnung des HausM-Kontos", H5PKonst.Hilfe)
                               k.MnuAnsichtBsBackColor.PerformClick()
                               k.TxtVKto1Bem.Text = "neu"
                               HaeuserTests.Taste(k, "u"c)
                               ' Closing the form with an unsaved change asks whether to save. The
                               ' Yes answer writes the note to account 3 and hides the form.
                               k.MnuVKto1Ende.PerformClick()
                           End Sub, DialogResult.Yes)
        Assert.Equal({"Soll der Bildschirm noch gespeichert werden ?"}, meldungen)
        Assert.False(Hole(Function() k.Visible))
        KontoLesen(3)
        Assert.Equal("neu", H5PKonst.HVKtoBem.Trim())

        k = KontenOeffnen()
        ' The account form has its own navigation menu, so the form is reopened before each jump.
        Tu(Sub() k.MnuStObj.PerformClick())
        Assert.True(Hole(Function() F.H5PObj1.Visible))
        k = KontenOeffnen()
        Tu(Sub() k.MnuJourAlle.PerformClick())
        ' Opening the journal from the account form also hides the account form.
        Assert.True(Hole(Function() F.H5PJourAlle.Visible AndAlso Not k.Visible))
    End Sub
End Class
