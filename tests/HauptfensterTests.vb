Imports System.Reflection

''' <summary>
''' Tests for the main window that drive its menus, list views and billing start through the shared
''' H5PKonst state and the data files. Each test seeds data through the callback given to Starten.
''' </summary>
Public Class HauptfensterTests

    ''' <summary>
    ''' Appends one tenant record with the "EHT61" code to house objNr's file. H6ObjNr is set before
    ''' SubEhtForm and the field assignments, and DateienSchliessen runs after SubEhtPutH, so later
    ''' reads and other helpers find the files closed.
    ''' </summary>
    Private Shared Sub EinMieter(objNr As Short, nr1 As Short, name As String, qm As Decimal)
        H5PKonst.H6ObjNr = objNr
        SubEhtForm()
        H5PKonst.HEhtSKZ = "EHT61"
        H5PKonst.HEhtNr1 = nr1
        H5PKonst.HEhtName1 = name
        H5PKonst.HEhtAlphaCode = name.ToUpper()
        H5PKonst.HEhtVBeg = "01.01.2020"
        H5PKonst.HEhtEhtAnz = 1
        H5PKonst.HEhtQM = qm
        SubEhtOpen()
        ' The new record number is the current file length divided by 10000, plus one. An empty
        ' file gives 0 + 1 = 1, and a file holding one 10000-byte record gives 2, so each call
        ' appends after the last record.
        H5PKonst.HEhtSatzNr = CInt(FileLen(Ordner & FunDatei6Name(objNr) & "EHT") / 10000) + 1
        SubEhtPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>
    ''' Seeds two administrations and houses 4 and 2. Only house 2 has tenants, 60 and 40 square
    ''' metres, which is the 2 units and 100,000 total that the unit-summary test expects. House 2's
    ''' "31.12.2024" is the date that the billing test's default period and overlap message depend
    ''' on.
    ''' </summary>
    Friend Shared Sub Daten()
        NeueHausverwaltung(1, "Neben-Verwaltung")
        NeueHausverwaltung(2, "Betriebs-Verwaltung", "Betriebs")
        NeuesHaus(4, "Bergstr. 9")
        NeuesHaus(2, "Am Markt 1", "31.12.2024")
        EinMieter(2, 1, "Meier", 60)
        EinMieter(2, 2, "Huber", 40)
    End Sub

    ''' <summary>
    ''' Only visible forms count, so a form that is hidden but not disposed does not show up in the
    ''' assertions.
    ''' </summary>
    Private Shared Function OffeneFormen() As List(Of String)
        Return Hole(Function() Application.OpenForms.Cast(Of Form).Where(Function(fo) fo.Visible).Select(Function(fo) fo.Name).ToList())
    End Function

    Friend Shared Sub NurHauptfenster()
        Tu(Sub()
               ' ToList takes a snapshot, so the loop does not enumerate OpenForms while each
               ' Dispose removes a form from it.
               For Each fo As Form In Application.OpenForms.Cast(Of Form).ToList()
                   If fo IsNot F.HausMStart Then fo.Dispose()
               Next
               DateienSchliessen()
               ' Opening a child form disables the main window, as the unit-summary test checks.
               ' Re-enabling it here lets the next menu click run.
               F.HausMStart.Enabled = True
           End Sub)
    End Sub

    <Fact>
    Public Sub JederMenuepunktOeffnetSeineForm()
        Starten(AddressOf Daten)
        ' Maps each menu item's property name to the Name of the form that its click must leave
        ' visible.
        Dim ziele As New Dictionary(Of String, String) From {
            {"MnuStObj", "H5PObj1"}, {"MnuStEht", "H5PEht1"}, {"MnuStVKto", "H5PVKto1"}, {"MnuStAnw", "H5PAnw"},
            {"MnuStAnz", "H5PAnzSt"}, {"MnuStTermigO", "H5PTermigO"}, {"MnuStWordgO", "H5PWordgO"},
            {"MnuStTestDatenCopy", "H5PTestdatenCopy"}, {"MnuBuchZahl", "H5PZahl"}, {"MnuBuchLoe", "H5PBuLoe"},
            {"MnuJourAlle", "H5PJourAlle"}, {"MnuJourHaus", "H5PJourHaus"}, {"MnuAusEinz", "H5PEinz"},
            {"MnuAusObjAu", "H5PObjAu"}, {"MnuAusEinUeb", "H5PEinUeb"}, {"MnuAusVorSt", "H5PVorSt"},
            {"MnuAusMwSt", "H5PMwSt"}, {"MnuAbrManA", "H5PManA"}, {"MnuAbrAbr", "H5PAbr1"},
            {"MnuSichSich1", "H5PSich1"}, {"MnuSichSich2", "H5PSich2"}, {"MnuHilf1", "H5PHilf1"},
            {"MnuAnzStObj", "H5PObj1Anz"}, {"MnuAnzEhtSuAbr", "H5PEhtSuAbr"}}
        For Each ziel In ziele
            ' The three DialogResult.No values answer any question boxes the click raises, in the
            ' way the account-delete test answers its question with Yes.
            Tu(Sub() Menue(ziel.Key).PerformClick(), DialogResult.No, DialogResult.No, DialogResult.No)
            Assert.True(OffeneFormen().Contains(ziel.Value), ziel.Key & " öffnet " & ziel.Value)
            ' Closing everything except the main window between entries means each assertion sees
            ' only the form its own menu item opened.
            NurHauptfenster()
        Next
    End Sub

    ''' <summary>
    ''' Finds the menu item by property name through reflection, including non-public members. A
    ''' name that is not a property makes GetProperty return Nothing, and GetValue then throws.
    ''' </summary>
    Friend Shared Function Menue(name As String) As ToolStripMenuItem
        Return CType(GetType(HausMStart).GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(F.HausMStart), ToolStripMenuItem)
    End Function

    <Fact>
    Public Sub OhneHausWeistDieMenuepunkteAb()
        ' Starten is called without a seeding callback, so no house exists.
        Starten()
        For Each name In {"MnuStEht", "MnuStAnz", "MnuStTermigO", "MnuStWordgO", "MnuBuchZahl", "MnuBuchLoe", "MnuJourAlle",
                          "MnuJourHaus", "MnuAusEinz", "MnuAusObjAu", "MnuAusEinUeb", "MnuAusVorSt", "MnuAusMwSt",
                          "MnuAbrManA", "MnuAbrAbr", "MnuSichSich1"}
            Dim meldungen = Tu(Sub() Menue(name).PerformClick())
            ' Each listed item must give exactly one "no house" message and open no other form.
            Assert.True(meldungen.Count = 1 AndAlso meldungen(0).StartsWith("Noch kein Haus gespeichert !"), name)
            Assert.Equal({"HausMStart"}, OffeneFormen())
        Next
    End Sub

    <Fact>
    Public Sub HausverwaltungWaehlenSetztDieBeschriftungen()
        Starten(AddressOf Daten)
        Assert.Equal("Nebenkostenabrechnung", Hole(Function() F.HausMStart.MnuAbr.Text))
        ' Index 1 is the second administration, which was created with "Betriebs". Selecting it
        ' renames the billing menu, moves the ► marker to that row and sets H6AnwNr to 2.
        Tu(Sub() F.HausMStart.ListViewAnwNr.Items(1).Selected = True)
        Assert.Equal("Betriebskostenabrechnung erstellen", Hole(Function() F.HausMStart.MnuAbrAbr.Text))
        Assert.Equal("►", Hole(Function() F.HausMStart.ListViewAnwNr.Items(1).Text))
        Assert.Equal(2, H5PKonst.H6AnwNr)
    End Sub

    <Fact>
    Public Sub HaeuserWaehlenUndSortieren()
        Starten(AddressOf Daten)
        ' The list starts in ascending number order (2, 4), so Items(1) is house 4.
        Tu(Sub() F.HausMStart.ListViewObjNr.Items(1).Selected = True)
        Assert.Equal(4, H5PKonst.H6ObjNr)
        Dim reihe = Function() Hole(Function() String.Join(",", F.HausMStart.ListViewObjNr.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text.Trim())))
        ' OnColumnClick is protected, so reflection raises the column click that a user would
        ' trigger.
        Dim klick = Sub(spalte As Integer) Tu(Sub() GetType(ListView).GetMethod("OnColumnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.HausMStart.ListViewObjNr, {New ColumnClickEventArgs(spalte)}))
        ' The list is already in ascending order by number, so clicking the number column reverses
        ' it to 4,2 and marks the header with ▼.
        klick(1)
        Assert.Equal("4,2", reihe())
        Assert.Equal("Nr.▼", Hole(Function() F.HausMStart.ListViewObjNr.Columns(1).Text))
        ' Sorting by the address column puts "Am Markt 1" before "Bergstr. 9" and removes the
        ' arrow from the number header.
        klick(2)
        Assert.Equal("2,4", reihe())
        Assert.Equal("Nr.", Hole(Function() F.HausMStart.ListViewObjNr.Columns(1).Text))
        klick(7)
        Assert.Equal("2,4", reihe())
        Assert.Equal("letzte Abrechnung▲", Hole(Function() F.HausMStart.ListViewObjNr.Columns(7).Text))
    End Sub

    <Fact>
    Public Sub StammdatenHausUndSummenGebenDasHauptfensterWiederFrei()
        Starten(Sub()
                    Daten()
                    ' Huber's first meter has a start reading and no end reading yet
                    H5PKonst.H6ObjNr = 2
                    ' Huber is the second tenant appended to house 2, so he is record 2.
                    ' SubEhtGetH reads the record before the change, so SubEhtPutH rewrites his
                    ' other fields unchanged.
                    H5PKonst.HEhtSatzNr = 2
                    SubEhtOpen()
                    SubEhtGetH()
                    H5PKonst.HEhtZ1Anf = 10
                    SubEhtPutH()
                    DateienSchliessen()
                End Sub)
        Tu(Sub() F.HausMStart.MnuAnzStObj.PerformClick())
        Assert.False(Hole(Function() F.HausMStart.Enabled))
        Assert.Contains(Hole(Function() F.H5PObj1Anz.LstObj1Anzeige.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToList()), Function(s) s.Contains("Am Markt 1"))
        Tu(Sub() F.H5PObj1Anz.Close())
        Assert.True(Hole(Function() F.HausMStart.Enabled))

        Tu(Sub() F.HausMStart.MnuAnzEhtSuAbr.PerformClick())
        Assert.False(Hole(Function() F.HausMStart.Enabled))
        Dim zeilen = Hole(Function() F.H5PEhtSuAbr.ListViewEhtSuAbr.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(2).Text.Trim() & "|" & i.SubItems(3).Text.Trim()).ToList())
        Assert.Equal(4, zeilen.Count)
        ' Row 2 is the sum row, with 2 tenants and 60 + 40 = 100 square metres.
        Assert.StartsWith("Summe|2,000|100,000", zeilen(2))
        ' that meter adds no consumption, to Huber or to the sum
        Assert.Equal({"0,000", "0,000"}, Hole(Function() {1, 2}.Select(Function(z) F.H5PEhtSuAbr.ListViewEhtSuAbr.Items(z).SubItems(19).Text.Trim()).ToArray()))
        Tu(Sub() F.H5PEhtSuAbr.MnuEhtSuAbrEnde.PerformClick())
        Assert.True(Hole(Function() F.HausMStart.Enabled))
    End Sub

    <Fact>
    Public Sub AnsichtHintergrundfarbeWirdGespeichertUndAngewendet()
        Starten()
        ' TuMit passes Waehle, which supplies the colour so that no dialog is left open.
        TuMit(Sub() F.HausMStart.MnuAnsichtBsBackColor.PerformClick(), Waehle(System.Drawing.Color.FromArgb(200, 100, 50)))
        Assert.Equal(System.Drawing.Color.FromArgb(200, 100, 50).ToArgb(), Hole(Function() F.HausMStart.BackColor.ToArgb()))
        ' Reading the system record back checks that the colour was stored as well as applied, as
        ' three separate R, G and B values.
        Tu(Sub()
               SubSys6Open()
               SubSys6GetH()
               DateienSchliessen()
           End Sub)
        Assert.Equal({200, 100, 50}, {CInt(H5PKonst.HSysBsBackColorR), CInt(H5PKonst.HSysBsBackColorG), CInt(H5PKonst.HSysBsBackColorB)})
    End Sub

    <Fact>
    Public Sub VersionBestellungHilfeUndHilf1()
        Starten()
        Assert.Contains("Testversion vom 21.09.2024", Tu(Sub() F.HausMStart.MnuVersion.PerformClick()).Single())
        Tu(Sub() F.HausMStart.MnuBestellung.PerformClick())
        Assert.True(Hole(Function() F.HausMStart.WebBrowser1.Visible And F.HausMStart.ButtonWebBrowser1Ende.Visible))
        Tu(Sub() F.HausMStart.ButtonWebBrowser1Ende.PerformClick())
        Assert.False(Hole(Function() F.HausMStart.WebBrowser1.Visible))
        ' A Label has no PerformClick, so its protected OnClick is invoked through reflection. The
        ' help text then lands in H5PKonst.Hilfe.
        Tu(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.HausMStart.LblObjNrHilfe, {EventArgs.Empty}))
        Assert.Contains("bereits gespeicherten Häuser", H5PKonst.Hilfe)
        Tu(Sub() F.HausMStart.MnuHilf1.PerformClick())
        Assert.Contains("bereits gespeicherten Häuser", Hole(Function() F.H5PHilf1.TxtHilf1.Text))
    End Sub

    ''' <summary>
    ''' Appends an expense of betrag to account kto of house objNr, dated the 15th of abMo. For
    ''' "03.2025" the date is "15.03.2025". Unlike tenants, every house shares the one payment file,
    ''' whose records are 500 bytes long.
    ''' </summary>
    Private Shared Sub Ausgabe(objNr As Short, kto As Short, abMo As String, betrag As Decimal)
        SubZalForm()
        H5PKonst.HZalSKZ = "ZAL61"
        H5PKonst.HZalObjNr = objNr
        H5PKonst.HZalVKtoNr = kto
        H5PKonst.HZalDat = "15." & abMo
        H5PKonst.HZalAbMo = abMo
        H5PKonst.HZalAus = betrag
        SubZalOpen()
        H5PKonst.HZalSatzNr = CInt(FileLen(Ordner & "H6DZALM") / 500) + 1
        SubZalPutH()
        DateienSchliessen()
    End Sub

    <Fact>
    Public Sub AbrechnungErstellenPrueftDenZeitraumUndOeffnetDieAbrechnung()
        Starten(Sub()
                    Daten()
                    ' Account 5 gets the three expenses: 1000 for house 2 in March 2025, 77 for
                    ' house 2 in December 2024, and 55 for house 4.
                    NeuesKonto(5, "Wasser", 3)
                    Ausgabe(2, 5, "03.2025", 1000)
                    Ausgabe(2, 5, "12.2024", 77)
                    Ausgabe(4, 5, "03.2025", 55)
                End Sub)
        Tu(Sub() F.HausMStart.MnuAbrAbr.PerformClick())
        ' The default period starts on the day after house 2's last billing on 31.12.2024 and runs
        ' for one year.
        Assert.Equal("01.01.2025", Hole(Function() F.H5PAbr1.DTPAbr1DatumVon.Value.ToString("dd.MM.yyyy")))
        Assert.Equal("31.12.2025", Hole(Function() F.H5PAbr1.DTPAbr1DatumBis.Value.ToString("dd.MM.yyyy")))

        Tu(Sub() F.H5PAbr1.DTPAbr1DatumBis.Value = New Date(2024, 12, 1))
        ' An end date before the start date is rejected, and the form stays open.
        Assert.StartsWith("Abrechnungszeitraum von-bis prüfen !", Tu(Sub() F.H5PAbr1.ButtonAbr1Start.PerformClick()).Single())
        Tu(Sub()
               F.H5PAbr1.DTPAbr1DatumVon.Value = New Date(2024, 12, 31)
               F.H5PAbr1.DTPAbr1DatumBis.Value = New Date(2025, 12, 31)
           End Sub)
        ' A start of 31.12.2024 overlaps the last billing date, so the start is refused with a
        ' message about the last billing.
        Assert.Contains("letzte Abrechnung", Tu(Sub() F.H5PAbr1.ButtonAbr1Start.PerformClick()).Single())
        Assert.True(Hole(Function() F.H5PAbr1.Visible))

        Tu(Sub()
               F.H5PAbr1.DTPAbr1DatumVon.Value = New Date(2025, 1, 1)
               F.H5PAbr1.ButtonAbr1Start.PerformClick()
           End Sub)
        ' A valid period replaces H5PAbr1 with H5PAbr4.
        Assert.Equal({"H5PAbr4", "HausMStart"}, OffeneFormen().OrderBy(Function(n) n))
        ' 2025 is not a leap year, so the period has 365 days.
        Assert.Equal(365, H5PKonst.HObjAbrTT)
        Assert.Equal("01.2025", H5PKonst.HAbrVonAbMoString)
        ' Only the 1000 falls in house 2's period. The 77 is before it, and the 55 belongs to
        ' house 4.
        Assert.Equal(1000D, H5PKonst.TVKtoAbr2(5, 1))
        Assert.Equal(1, H5PKonst.TVerArt(3))
    End Sub

End Class
