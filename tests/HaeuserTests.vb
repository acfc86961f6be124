Imports System.Reflection
Imports System.Drawing.Printing

''' <summary>
''' Houses (H5PObj1, H5PObj1Anz) and administrators (H5PAnw), each job started from the main
''' window's menu.
''' </summary>
Public Class HaeuserTests

    ''' <summary>
    ''' House 7 gets the settlement date 31.12.2024. House 12 is created without one and shows
    ''' 31.12.2025 in the form.
    ''' </summary>
    Private Shared Sub ZweiHaeuser()
        NeueHausverwaltung(1, "Muster")
        NeuesHaus(7, "Lindenstr. 1", "31.12.2024")
        NeuesHaus(12, "Gartenweg 5")
    End Sub

    ''' <summary>Mono's own message when a preview is shown without an installed printer.</summary>
    Friend Const KeinDrucker As String = "No printers are installed."

    ''' <summary>Writes payment record satz (ZAL61, 100 EUR, 01.03.2025) of house haus on account
    ''' konto through SubZalForm/SubZalPutH.</summary>
    Friend Shared Sub NeueZahlung(satz As Integer, haus As Short, konto As Short)
        ' The caller gives the record number, so records can be written in any order. SubZalForm
        ' comes first, SubZalPutH last, with the fields set in between.
        SubZalForm()
        H5PKonst.HZalSKZ = "ZAL61"
        H5PKonst.HZalObjNr = haus
        H5PKonst.HZalVKtoNr = konto
        H5PKonst.HZalAus = 100
        H5PKonst.HZalDat = "01.03.2025"
        H5PKonst.HZalAbMo = "03.2025"
        H5PKonst.HZalSatzNr = satz
        SubZalOpen()
        SubZalPutH()
        DateienSchliessen()
    End Sub

    Private Shared Sub HaeuserOeffnen()
        Tu(Sub() F.HausMStart.MnuStObj.PerformClick())
    End Sub

    ''' <summary>Reads house nr through the program's routines (on the UI thread).</summary>
    Private Shared Sub HausLesen(nr As Short)
        ' H6ObjNr chooses the house and is set before SubObjOpen. The record's values arrive in
        ' the HObj fields of H5PKonst.
        Tu(Sub()
               H5PKonst.H6ObjNr = nr
               SubObjOpen()
               SubObjGetH()
               DateienSchliessen()
           End Sub)
    End Sub

    ''' <summary>A click on a list's column header.</summary>
    Friend Shared Sub Spalte(lv As ListView, nr As Integer)
        GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lv, {New ColumnClickEventArgs(nr)})
    End Sub

    ''' <summary>A key typed on the form (KeyPreview passes it to the form's KeyPress first).</summary>
    Friend Shared Sub Taste(f As Form, c As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyPressEventArgs(c)})
    End Sub

    Private Shared Function Nummern(lv As ListView) As String()
        ' Texts are not trimmed, so numbers compare with their padding, as "  7" and " 12".
        Return Hole(Function() lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
    End Function

    <Fact>
    Public Sub HaeuserListeSortierenUndAuswahlFuelltDieDreiTabs()
        Starten(AddressOf ZweiHaeuser)
        HaeuserOeffnen()
        Dim o = Hole(Function() F.H5PObj1)
        ' The list starts in number order.
        Assert.Equal({"  7", " 12"}, Nummern(o.ListViewObjNr))
        ' A click on the Straße column sorts by street. Ascending (▲) puts Gartenweg 5 before
        ' Lindenstr. 1, and the second click (▼) reverses it.
        Tu(Sub() Spalte(o.ListViewObjNr, 2))
        Assert.Equal({" 12", "  7"}, Nummern(o.ListViewObjNr))
        Assert.Equal("Straße▲", Hole(Function() o.ListViewObjNr.Columns(2).Text))
        Tu(Sub() Spalte(o.ListViewObjNr, 2))
        Assert.Equal({"  7", " 12"}, Nummern(o.ListViewObjNr))
        Assert.Equal("Straße▼", Hole(Function() o.ListViewObjNr.Columns(2).Text))

        ' Selecting a row loads the house into all three tabs. The number field is disabled, since
        ' an existing house keeps its number.
        Tu(Sub() o.ListViewObjNr.Items(1).Selected = True)
        Assert.Equal(" 12", Hole(Function() o.TxtObj1Tab0ObjNr.Text))
        Assert.False(Hole(Function() o.TxtObj1Tab0ObjNr.Enabled))
        Assert.Equal("Gartenweg 5", Hole(Function() o.TxtObj1Tab0Str.Text))
        Assert.Equal(#12/31/2025#, Hole(Function() o.DTPObj1Tab0lNKAbr.Value.Date))
        ' Areas and keys are shown padded with two or three decimals, hence Trim.
        Assert.Equal("0,00", Hole(Function() o.TxtObj1Tab1QM.Text.Trim()))
        Assert.Equal("Zähler 1", Hole(Function() o.TxtObj1Tab1KBezZ1.Text))
        Assert.Equal("Zusatz 7", Hole(Function() o.TxtObj1Tab2KBezZus7.Text))
        Assert.Equal("0,000", Hole(Function() o.TxtObj1Tab2Zus7.Text.Trim()))
        ' tabs 1 and 2 are laid out: headings set, rows below each other
        Tu(Sub() o.TabControl.SelectedIndex = 1)
        Assert.StartsWith("Hier erfassen Sie die Haus-Summen", Hole(Function() o.LblObj1Tab1Ueb1.Text))
        Assert.True(Hole(Function() o.TxtObj1Tab1KBezZ345.Top > o.TxtObj1Tab1KBezZ1.Top AndAlso o.TxtObj1Tab1QM.Top = o.LblObj1Tab1QM.Top))
        Tu(Sub() o.TabControl.SelectedIndex = 2)
        Assert.StartsWith("Hier erfassen Sie die Zusatzschlüssel", Hole(Function() o.LblObj1Tab2Ueb1.Text))
        Assert.True(Hole(Function() o.TxtObj1Tab2Zus7.Top > o.TxtObj1Tab2Zus1.Top))
    End Sub

    <Fact>
    Public Sub HausErfassenSchreibtDieDateiUndErscheintInDenListen()
        Starten(AddressOf ZweiHaeuser)
        HaeuserOeffnen()
        ' Erfassen enables the empty number field. ButtonObj1Sp then saves the input of all three
        ' tabs as house 5.
        Dim meldungen = Tu(Sub()
                               With F.H5PObj1
                                   .MnuObj1Erf.PerformClick()
                                   Assert.True(.TxtObj1Tab0ObjNr.Enabled)
                                   Assert.Equal("", .TxtObj1Tab0ObjNr.Text)
                                   .TxtObj1Tab0ObjNr.Text = "5"
                                   .TxtObj1Tab0Str.Text = "Ahornweg 3"
                                   .TxtObj1Tab0Eigen1.Text = "Eva Eigen"
                                   .TxtObj1Tab0BkIBAN.Text = "DE02100100100006820101"
                                   .DTPObj1Tab0lNKAbr.Value = #6/15/2025#
                                   .TxtObj1Tab0Bem1.Text = "Dach prüfen"
                                   .DTPObj1Tab0Termi1.Checked = True
                                   .DTPObj1Tab0Termi1.Value = #9/1/2025#
                                   ' Input uses the decimal comma: "250,5" is read back as 250.5.
                                   .TxtObj1Tab1QM.Text = "250,5"
                                   .TxtObj1Tab1KBezZ1.Text = "Wasser"
                                   .TxtObj1Tab2KBezZus1.Text = "Hausm."
                                   .TxtObj1Tab2Zus1.Text = "9"
                                   .ButtonObj1Sp.PerformClick()
                               End With
                           End Sub)
        Assert.Empty(meldungen)
        HausLesen(5)
        Assert.Equal("Ahornweg 3", H5PKonst.HObjStr.Trim())
        Assert.Equal("Eva Eigen", H5PKonst.HObjEigen1.Trim())
        Assert.Equal("DE02100100100006820101", H5PKonst.HObjBkIBAN.Trim())
        ' The settlement date entered as 15.06.2025 is stored as 30.06.2025, the end of its month.
        ' The reminder date 01.09.2025 is kept as entered.
        Assert.Equal("30.06.2025", H5PKonst.HObjlNKAbr)
        Assert.Equal("01.09.2025", H5PKonst.HObjTermi1)
        Assert.Equal(250.5D, H5PKonst.HObjQM)
        Assert.Equal("Wasser", H5PKonst.HObjKBezZ1.Trim())
        Assert.Equal("Hausm.", H5PKonst.HObjKBezZus1.Trim())
        Assert.Equal(9D, H5PKonst.HObjZus1)
        Dim o = Hole(Function() F.H5PObj1)
        ' The new house takes its place in number order and is selected. The main window's list
        ' shows it after Ende.
        Assert.Equal({"  5", "  7", " 12"}, Nummern(o.ListViewObjNr))
        Assert.True(Hole(Function() o.ListViewObjNr.Items(0).Selected))
        Tu(Sub() o.MnuObj1Ende.PerformClick())
        Assert.Equal({"  5", "  7", " 12"}, Nummern(Hole(Function() F.HausMStart.ListViewObjNr)))
    End Sub

    <Fact>
    Public Sub FalscheEingabenBeimErfassenSpeichernNichts()
        Starten(AddressOf ZweiHaeuser)
        HaeuserOeffnen()
        Dim o = Hole(Function() F.H5PObj1)
        ' Each save fails for one reason, and that input is corrected before the next click:
        ' number 7 exists, "abc" is no area, and the emptied Zähler 2 name is missing.
        Dim meldungen = Tu(Sub()
                               o.MnuObj1Erf.PerformClick()
                               o.TxtObj1Tab0ObjNr.Text = "7"
                               o.ButtonObj1Sp.PerformClick()
                               o.TxtObj1Tab0ObjNr.Text = "5"
                               o.TxtObj1Tab1QM.Text = "abc"
                               o.ButtonObj1Sp.PerformClick()
                               o.TxtObj1Tab1QM.Text = "1"
                               o.TxtObj1Tab1KBezZ2.Text = ""
                               o.ButtonObj1Sp.PerformClick()
                           End Sub)
        Assert.Equal(3, meldungen.Count)
        Assert.Contains("bereits vergeben", meldungen(0))
        Assert.Equal("QM-Fläche falsch !", meldungen(1))
        Assert.Equal("Zähler 2-Bezeichnung fehlt !", meldungen(2))
        ' The last error leaves tab 1 selected, the tab holding the Zähler 2 field.
        Assert.Equal(1, Hole(Function() o.TabControl.SelectedIndex))
        ' House files are named H6D plus the three-digit number (H6D012.OBT for house 12), so a
        ' missing H6D005.OBT shows nothing was saved.
        Assert.False(File.Exists(Ordner & "H6D005.OBT"))
        Assert.Equal(2, Hole(Function() o.ListViewObjNr.Items.Count))
    End Sub

    <Fact>
    Public Sub HausAendernSpeichertUndAbbruchVerwirftDieEingabe()
        Starten(AddressOf ZweiHaeuser)
        HaeuserOeffnen()
        Dim o = Hole(Function() F.H5PObj1)
        ' After the first save, Abbruch discards only the later input "Irgendwo 1" and shows the
        ' saved values again.
        Tu(Sub()
               o.ListViewObjNr.Items(1).Selected = True
               o.TxtObj1Tab0Str.Text = "Gartenweg 7"
               o.TxtObj1Tab1EhtAnz.Text = "6"
               o.ButtonObj1Sp.PerformClick()
               o.TxtObj1Tab0Str.Text = "Irgendwo 1"
               o.ButtonObj1Abbruch.PerformClick()
           End Sub)
        Assert.Equal("Gartenweg 7", Hole(Function() o.TxtObj1Tab0Str.Text))
        Assert.Equal("Gartenweg 7", Hole(Function() o.ListViewObjNr.Items(1).SubItems(2).Text))
        Assert.False(Hole(Function() o.TxtObj1Tab0ObjNr.Enabled))
        HausLesen(12)
        Assert.Equal("Gartenweg 7", H5PKonst.HObjStr.Trim())
        Assert.Equal(6D, H5PKonst.HObjEhtAnz)
    End Sub

    <Fact>
    Public Sub HausLoeschenEntferntDateienUndZahlungen()
        ' Gives house 12 an EHT file and puts three payments on account 3 into records 1 to 3,
        ' with record 2 belonging to house 7.
        Starten(Sub()
                    ZweiHaeuser()
                    H5PKonst.H6ObjNr = 12
                    SubEhtForm()
                    H5PKonst.HEhtSatzNr = 1
                    SubEhtOpen()
                    SubEhtPutH()
                    DateienSchliessen()
                    NeuesKonto(3, "Wasser", 1)
                    NeueZahlung(1, 12, 3)
                    NeueZahlung(2, 7, 3)
                    NeueZahlung(3, 12, 3)
                End Sub)
        Assert.True(File.Exists(Ordner & "H6D012.EHT"))
        HaeuserOeffnen()
        Dim o = Hole(Function() F.H5PObj1)
        Dim meldungen = Tu(Sub()
                               o.ListViewObjNr.Items(1).Selected = True
                               o.MnuObj1Loe.PerformClick()
                           End Sub, DialogResult.Yes)
        Assert.Contains("Haus Nr. 12 löschen ?", meldungen(0))
        Assert.Equal("Haus Nr. 12 ist gelöscht !", meldungen(1))
        Assert.False(File.Exists(Ordner & "H6D012.OBT"))
        Assert.False(File.Exists(Ordner & "H6D012.EHT"))
        Assert.Equal({"  7"}, Nummern(o.ListViewObjNr))
        ' The three records (1500 bytes) shrink to one of 500: house 12's payments are gone and
        ' house 7's payment moves up to record 1.
        Assert.Equal(500, New FileInfo(Ordner & "H6DZALM").Length)
        Tu(Sub()
               H5PKonst.HZalSatzNr = 1
               SubZalOpen()
               SubZalGetH()
               DateienSchliessen()
           End Sub)
        Assert.Equal(7S, H5PKonst.HZalObjNr)
    End Sub

    ''' <summary>Handler for the print preview: Mono's preview needs an installed printer, so the
    ''' document's pages are drawn here through the program's BeginPrint/PrintPage onto a bitmap
    ''' (pages counted, dark pixels of page 1 counted), then the dialog is closed.</summary>
    Friend Shared Function Vorschau(f As Form, seiten As List(Of Integer)) As Boolean
        ' Returning False leaves every dialog other than a PrintPreviewDialog alone.
        Dim d = TryCast(f, PrintPreviewDialog)
        If d Is Nothing Then Return False
        Dim doc = d.Document
        ' The document is taken off the dialog and driven by hand below.
        d.Document = Nothing
        Dim an = BindingFlags.NonPublic Or BindingFlags.Instance
        ' BeginPrint is raised once before the pages, as a print run does, so the program's
        ' BeginPrint handler runs before any page.
        GetType(PrintDocument).GetMethod("OnBeginPrint", an).Invoke(doc, {New PrintEventArgs()})
        Dim dunkel = 0
        Do
            Using bild As New System.Drawing.Bitmap(850, 1100), g = System.Drawing.Graphics.FromImage(bild)
                g.Clear(System.Drawing.Color.White)
                Dim r As New System.Drawing.Rectangle(0, 0, 850, 1100)
                ' Both the margin bounds and the page bounds are the whole bitmap.
                Dim e As New PrintPageEventArgs(g, r, r, New PageSettings())
                GetType(PrintDocument).GetMethod("OnPrintPage", an).Invoke(doc, {e})
                ' Only page 1 is scanned, at every second pixel in both directions (425 × 550
                ' samples); a red value below 128 counts as dark. Each later page is recorded as
                ' 0.
                If seiten.Count = 0 Then
                    For x = 0 To 849 Step 2
                        For y = 0 To 1099 Step 2
                            If bild.GetPixel(x, y).R < 128 Then dunkel += 1
                        Next
                    Next
                    seiten.Add(dunkel)
                Else
                    seiten.Add(0)
                End If
                ' The loop follows HasMorePages and stops at 21 pages at most, so a handler that
                ' keeps asking for more pages still ends the loop.
                If Not e.HasMorePages OrElse seiten.Count > 20 Then Exit Do
            End Using
        Loop
        ' The dialog is closed with Cancel, and True is returned for a handled dialog.
        d.DialogResult = DialogResult.Cancel
        Return True
    End Function

    <Fact>
    Public Sub HausDruckenZeigtDieHausdatenInDerVorschau()
        Starten(AddressOf ZweiHaeuser)
        HaeuserOeffnen()
        Dim o = Hole(Function() F.H5PObj1)
        Dim seiten As New List(Of Integer)
        Dim meldungen = TuMit(Sub()
                                  o.ListViewObjNr.Items(1).Selected = True
                                  o.Druckvorschau.PerformClick()
                              End Sub, Function(f) Vorschau(f, seiten))
        ' Mono's no-printer message is the only one allowed.
        Assert.Empty(meldungen.Where(Function(m) m <> KeinDrucker))
        Assert.Equal(1, seiten.Count)
        ' More than 500 dark samples on page 1 show that text was drawn.
        Assert.True(seiten(0) > 500)
        Assert.StartsWith("Stammdaten Haus Nr. 12 ", H5PKonst.HTextUeb1)
        Assert.EndsWith(" Gartenweg 5", H5PKonst.HTextUeb1)
        ' The form's non-public TObj1DruZeilen holds the printed lines as label-value pairs.
        Dim zeilen = CType(GetType(H5PObj1).GetField("TObj1DruZeilen", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o), List(Of String()))
        Assert.Contains(zeilen, Function(z) z(0) = "Haus Straße " AndAlso z(1) = "Gartenweg 5")
        Assert.Contains(zeilen, Function(z) z(0) = "Zusatz 1" AndAlso z(1).Trim() = "0,000")
    End Sub
    ''' <summary>A click on a label or other control without PerformClick.</summary>
    Friend Shared Sub Klick(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub SummenUndStammdatenAnzeigeGebenIhrenAufruferWiederFrei()
        Starten(AddressOf ZweiHaeuser)
        HaeuserOeffnen()
        Dim o = Hole(Function() F.H5PObj1)
        Tu(Sub()
               o.ListViewObjNr.Items(1).Selected = True
               ' The sums window disables H5PObj1 until it is closed.
               o.MnuAnzEhtSuAbr.PerformClick()
           End Sub)
        Assert.False(Hole(Function() o.Enabled))
        Assert.True(Hole(Function() F.H5PEhtSuAbr.Visible))
        Tu(Sub() F.H5PEhtSuAbr.Close())
        Assert.True(Hole(Function() o.Enabled))

        Tu(Sub() o.MnuObj1Ende.PerformClick())
        Tu(Sub()
               F.HausMStart.ListViewObjNr.Items(1).Selected = True
               ' The master-data display opened from the main window likewise disables HausMStart
               ' until MnuObj1AnzEnde.
               F.HausMStart.MnuAnzStObj.PerformClick()
           End Sub)
        Assert.False(Hole(Function() F.HausMStart.Enabled))
        Dim zeilen = Hole(Function() F.H5PObj1Anz.LstObj1Anzeige.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList())
        Assert.Equal("Haus Nr. 12", zeilen(0))
        Assert.EndsWith(" Gartenweg 5", zeilen(1).TrimEnd())
        Assert.Contains("letzte Nebenk.-Abrechnung bis zum 31.12.2025", zeilen)
        Tu(Sub() F.H5PObj1Anz.MnuObj1AnzEnde.PerformClick())
        Assert.True(Hole(Function() F.HausMStart.Enabled))
    End Sub

    <Fact>
    Public Sub HilfeAnsichtNavigationUndSpeicherfrageBeimSchliessen()
        Starten(AddressOf ZweiHaeuser)
        HaeuserOeffnen()
        Dim o = Hole(Function() F.H5PObj1)
        Dim dialoge = 0
        Dim meldungen = TuMit(Sub()
                                  o.ListViewObjNr.Items(1).Selected = True
                                  ' Each "?" label puts its help text into H5PKonst.Hilfe.
                                  Klick(o.LblObj1Tab0ObjNrHilfe)
                                  Assert.Contains("Eine Änderung ist später nicht mehr möglich.", H5PKonst.Hilfe)
                                  Klick(o.LblObj1Tab2ZusAllgHilfe)
                                  Assert.StartsWith("Zusatzschlüssel:", H5PKonst.Hilfe)
                                  Klick(o.LblObj1Tab0BkBICHilfe)
                                  Assert.StartsWith("Der BIC", H5PKonst.Hilfe)
                                  ' The two view menus each open a dialog, counted by the handler.
                                  o.MnuAnsichtBsFontFelder.PerformClick()
                                  o.Druckerschrift.PerformClick()
                                  o.TxtObj1Tab0Str.Text = "Gartenweg 9"
                                  ' After the changed street and a typed key, Ende asks whether to
                                  ' save. Yes saves, so the main list and the file show Gartenweg
                                  ' 9.
                                  Taste(o, "9"c)
                                  o.MnuObj1Ende.PerformClick()
                              End Sub, Function(f)
                                           dialoge += 1
                                           Return False
                                       End Function, DialogResult.Yes)
        Assert.Equal({"Soll der Bildschirm noch gespeichert werden ?"}, meldungen)
        Assert.Equal(2, dialoge)
        Assert.Equal({"  7", " 12"}, Nummern(Hole(Function() F.HausMStart.ListViewObjNr)))
        Assert.Equal("Gartenweg 9", Hole(Function() F.HausMStart.ListViewObjNr.Items(1).SubItems(2).Text))
        HausLesen(12)
        Assert.Equal("Gartenweg 9", H5PKonst.HObjStr.Trim())

        ' another program part: this form closes, the other opens
        HaeuserOeffnen()
        Tu(Sub() F.H5PObj1.MnuStAnw.PerformClick())
        Assert.True(Hole(Function() F.H5PAnw.Visible AndAlso Not F.H5PObj1.Visible))
        HaeuserOeffnen()
        Tu(Sub() F.H5PObj1.MnuJourHaus.PerformClick())
        Assert.True(Hole(Function() F.H5PJourHaus.Visible AndAlso Not F.H5PObj1.Visible))
    End Sub

    ' ---------------------------------------------------------------- Hausverwaltung (H5PAnw)

    <Fact>
    Public Sub HausverwaltungErfassenAendernLoeschenUndHauptlisteFolgt()
        Starten(Sub() NeueHausverwaltung(3, "Muster"))
        Tu(Sub() F.HausMStart.MnuStAnw.PerformClick())
        Dim a = Hole(Function() F.H5PAnw)
        Assert.Equal("Muster", Hole(Function() a.TxtAnwName1.Text))
        Assert.False(Hole(Function() a.TxtAnwNr.Enabled))
        Dim meldungen = Tu(Sub()
                               ' The only administration cannot be deleted. Numbers outside 1 to
                               ' 99 and the existing number 3 are refused before 5 is saved.
                               a.MnuAnwLoe.PerformClick()
                               a.MnuAnwErf.PerformClick()
                               a.TxtAnwNr.Text = "40000"
                               a.ButtonAnwSp.PerformClick()
                               a.TxtAnwNr.Text = "3"
                               a.ButtonAnwSp.PerformClick()
                               a.TxtAnwNr.Text = "5"
                               a.TxtAnwName1.Text = "Verwaltung Süd"
                               a.TxtAnwStr.Text = "Hauptstr. 1"
                               ' This option is stored as "Betriebs" in HAnwBkNk.
                               a.RadioAnwBk.Checked = True
                               a.ButtonAnwSp.PerformClick()
                           End Sub)
        Assert.Equal(3, meldungen.Count)
        Assert.StartsWith("Löschung nicht möglich !", meldungen(0))
        Assert.Equal("Hausverwaltung-Nr. nur von 1 bis 99 !", meldungen(1))
        Assert.Contains("Hausverwaltung Nr. 3 bereits vorhanden !", meldungen(2))
        Tu(Sub()
               H5PKonst.H6AnwNr = 5
               SubAnwOpen()
               SubAnwGetH()
               DateienSchliessen()
           End Sub)
        Assert.Equal("Verwaltung Süd", H5PKonst.HAnwName1.Trim())
        Assert.Equal("Betriebs", H5PKonst.HAnwBkNk)
        Assert.Equal({"  3", "  5"}, Nummern(a.ListViewAnwNr))
        ' A click on the number column sorts it descending here.
        Tu(Sub() Spalte(a.ListViewAnwNr, 1))
        Assert.Equal({"  5", "  3"}, Nummern(a.ListViewAnwNr))

        ' change, Abbruch, delete
        meldungen = Tu(Sub()
                           ' After the descending sort, Items(1) is administration 3, renamed
                           ' "Muster & Co". Once saved, the list is in number order again, so the
                           ' second selection of Items(1) is administration 5, which is deleted.
                           a.ListViewAnwNr.Items(1).Selected = True
                           a.TxtAnwName1.Text = "Muster & Co"
                           a.ButtonAnwSp.PerformClick()
                           a.TxtAnwName1.Text = "Irgendwer"
                           a.ButtonAnwAbbruch.PerformClick()
                           Assert.Equal("Muster & Co", a.TxtAnwName1.Text)
                           a.ListViewAnwNr.SelectedItems.Clear()
                           a.ListViewAnwNr.Items(1).Selected = True
                           a.MnuAnwLoe.PerformClick()
                       End Sub, DialogResult.Yes)
        Assert.Equal({"Hausverwaltung-Nr. 5 löschen ?", "Hausverwaltung Nr. 5 ist gelöscht !"}, meldungen)
        ' Each administration has its own file, H6DANWM plus the three-digit number.
        Assert.False(File.Exists(Ordner & "H6DANWM.005"))
        Tu(Sub() a.MnuAnwEnde.PerformClick())
        Assert.Equal({"  3"}, Nummern(Hole(Function() F.HausMStart.ListViewAnwNr)))
        Assert.StartsWith("Muster & Co", Hole(Function() F.HausMStart.ListViewAnwNr.Items(0).SubItems(2).Text))
    End Sub

    <Fact>
    Public Sub HausverwaltungHilfeAnsichtUndNavigation()
        Starten(Sub() NeueHausverwaltung(3, "Muster"))
        Tu(Sub() F.HausMStart.MnuStAnw.PerformClick())
        Dim a = Hole(Function() F.H5PAnw)
        ' MnuStVKto hides this form and shows the accounts form.
        Dim meldungen = Tu(Sub()
                               Klick(a.LblAnwNrHilfe)
                               Assert.StartsWith("Hier erfassen Sie Ihre eigenen Daten als Verwalter.", H5PKonst.Hilfe)
                               a.MnuAnsichtBsFontMenus.PerformClick()
                               a.MnuStVKto.PerformClick()
                           End Sub)
        Assert.False(Hole(Function() a.Visible))
        Assert.True(Hole(Function() F.H5PVKto1.Visible))
    End Sub
End Class
