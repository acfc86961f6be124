Imports System.Reflection

''' <summary>
''' Tenants: "Mieter für ein Haus bearbeiten" (H5PEht1) and the short display H5PEhtAnz, each job
''' started from the main window.
''' </summary>
Public Class MieterTests

#Region "Daten und Hilfen"

    ''' <summary>House 4 "Ringstr. 2" with house sums for 2 units of 70 qm, meter 1 "Wasser" and
    ''' extra key 1 "Hausm." with sum 1.</summary>
    Private Shared Sub Haus4(Optional ehtAnz As Decimal = 2)
        ' Every Mieter defaults to 1 unit, 70 qm and 0,5 on the extra key, so two of them match
        ' these house sums exactly. ehtAnz:=5 breaks only the unit sum, which is what the close
        ' test reports.
        H5PKonst.H6ObjNr = 4
        SubObjForm()
        H5PKonst.HObjStr = "Ringstr. 2"
        H5PKonst.HObjlNKAbr = "31.12.2025"
        H5PKonst.HObjEhtAnz = ehtAnz : H5PKonst.HObjQM = 140
        H5PKonst.HObjKBezZ1 = "Wasser"
        H5PKonst.HObjKBezZus1 = "Hausm." : H5PKonst.HObjZus1 = 1
        SubObjOpen()
        SubObjPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Appends a tenant record (EHT61) of unit nr1 to house 4 through the program's own
    ''' routines; mehr sets further fields.</summary>
    Private Shared Sub Mieter(nr1 As Short, nr2 As Short, code As String, name As String, Optional mehr As Action = Nothing)
        Dim datei As New FileInfo(Ordner & "H6D004.EHT")
        H5PKonst.H6ObjNr = 4
        SubEhtForm()
        ' Each tenant record takes 10000 bytes, as the file-length asserts show, so the next
        ' record number is length \ 10000 + 1. A missing file gives 1, and a file of 20000 bytes
        ' gives 3.
        H5PKonst.HEhtSatzNr = If(datei.Exists, CInt(datei.Length \ 10000), 0) + 1
        H5PKonst.HEhtSKZ = "EHT61"
        H5PKonst.HEhtNr1 = nr1 : H5PKonst.HEhtNr2 = nr2
        H5PKonst.HEhtAlphaCode = code : H5PKonst.HEhtName1 = name
        H5PKonst.HEhtVBeg = "01.01.2024" : H5PKonst.HEhtMMiete1von = "01.2024"
        H5PKonst.HEhtEhtAnz = 1 : H5PKonst.HEhtQM = 70 : H5PKonst.HEhtZus1 = 0.5D
        ' mehr runs after the defaults above, so it can override them, e.g. QM 140 and Zus1 1 in
        ' the close test.
        If mehr IsNot Nothing Then mehr()
        SubEhtOpen()
        SubEhtPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Writes payment record satzNr of house 4 on account 5: a rent of tenant nr1/nr2
    ''' (ZAL62), or an expense of the house (ZAL61, nr1 = 0).</summary>
    Private Shared Sub Zahlung(satzNr As Integer, nr1 As Short, nr2 As Short)
        ' Both kinds of payment use account 5, house 4 and January 2025. nr1 = 0 writes a house
        ' expense of 80; any other nr1 writes a rent of 500 for that tenant. The delete test
        ' relies on this mix, since only the deleted tenant's rent becomes ZAL60.
        SubZalForm()
        H5PKonst.HZalSatzNr = satzNr
        H5PKonst.HZalVKtoNr = 5 : H5PKonst.HZalObjNr = 4
        H5PKonst.HZalDat = "15.01.2025" : H5PKonst.HZalAbMo = "01.2025"
        If nr1 = 0 Then
            H5PKonst.HZalSKZ = "ZAL61" : H5PKonst.HZalAus = 80
        Else
            H5PKonst.HZalSKZ = "ZAL62" : H5PKonst.HZalMKMiete = 500
            H5PKonst.HZalEhtNr1 = nr1 : H5PKonst.HZalEhtNr2 = nr2
        End If
        SubZalOpen()
        SubZalPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Reads record satzNr of the tenant file of house 4 into the HEht* fields.</summary>
    Private Shared Function Satz(satzNr As Integer) As String
        ' Returns the record's SKZ, so a caller can tell a live tenant "EHT61" from a deleted
        ' "EHT60". The other HEht* fields stay filled and are asserted directly after the call.
        Return Hole(Function()
                        H5PKonst.H6ObjNr = 4
                        H5PKonst.HEhtSatzNr = satzNr
                        SubEhtOpen()
                        SubEhtGetH()
                        DateienSchliessen()
                        Return H5PKonst.HEhtSKZ
                    End Function)
    End Function

    ''' <summary>
    ''' Reads payment record satzNr and returns its SKZ, e.g. ZAL60 for a booking of a deleted
    ''' tenant.
    ''' </summary>
    Private Shared Function ZahlSKZ(satzNr As Integer) As String
        Return Hole(Function()
                        ' reading checks the account of the booking against the account table
                        SubVKtoTLaden()
                        H5PKonst.HZalSatzNr = satzNr
                        SubZalOpen()
                        SubZalGetH()
                        DateienSchliessen()
                        Return H5PKonst.HZalSKZ
                    End Function)
    End Function

    Private Shared Function EhtLaenge() As Long
        ' Gives the tenant file's size in bytes. Divided by 10000 it is the number of records,
        ' deleted ones included until the form closes.
        Return New FileInfo(Ordner & "H6D004.EHT").Length
    End Function

    ''' <summary>Main window, then "Mieter für ein Haus bearbeiten", and the window gets activated (no
    ''' window manager does it here). Returns the messages.</summary>
    Private Shared Function MieterOeffnen(ParamArray antwort() As DialogResult) As List(Of String)
        Return Tu(Sub()
                      F.HausMStart.MnuStEht.PerformClick()
                      Ereignis(F.H5PEht1, "OnActivated", EventArgs.Empty)
                  End Sub, antwort)
    End Function

    Private Shared Function Zeilen() As List(Of String)
        ' Joins the number column and the code column, so a row reads "  1/ 0 ZORN" with the
        ' number's padding kept.
        Return Hole(Function() F.H5PEht1.ListViewEhtNr.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(2).Text).ToList())
    End Function

    Private Shared Sub Waehlen(code As String)
        ' Matches the code column's exact text. If no row has it, First throws an
        ' InvalidOperationException and the test fails there.
        Tu(Sub() F.H5PEht1.ListViewEhtNr.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(2).Text = code).Selected = True)
    End Sub

    ''' <summary>Raises a protected event method of a control, as the user's action would.</summary>
    Private Shared Sub Ereignis(ctl As Control, methode As String, args As EventArgs)
        ' Unlike the helper in ManATests, the method is found by name alone. GetMethod therefore
        ' throws an AmbiguousMatchException if the control type has more than one non-public
        ' method of that name.
        ctl.GetType().GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {args})
    End Sub

    ''' <summary>Types a number part into tab 0 and leaves the field.</summary>
    Private Shared Function NrEingeben(nr1 As String) As List(Of String)
        Return Tu(Sub()
                      ' Focusing the number field first and the name field afterwards makes the
                      ' number field lose the focus, as a user's Tab would. The asserts after this
                      ' call expect the second number part and the unit's values to be filled in
                      ' by then.
                      F.H5PEht1.TxtEht1Tab0EhtNr1.Focus()
                      F.H5PEht1.TxtEht1Tab0EhtNr1.Text = nr1
                      F.H5PEht1.TxtEht1Tab0Name1.Focus()
                  End Sub)
    End Function

    Private Shared Function Speichern(ParamArray antwort() As DialogResult) As List(Of String)
        Return Tu(Sub() F.H5PEht1.ButtonEht1Sp.PerformClick(), antwort)
    End Function

#End Region

    <Fact>
    Public Sub MieterListeSortierenUndAlleRegisterZeigen()
        Starten(Sub()
                    Haus4()
                    Mieter(2, 0, "ABEL", "Abel")
                    Mieter(1, 0, "ZORN", "Zorn", Sub()
                                                     H5PKonst.HEhtMKMiete1 = 500 : H5PKonst.HEhtMGMiete1 = 40 : H5PKonst.HEhtMLNK = 150
                                                     H5PKonst.HEhtZ1Nr = "W-17" : H5PKonst.HEhtZ1Anf = 100 : H5PKonst.HEhtZ1End = 112.5D
                                                     H5PKonst.HEhtPers1aAnz = 2 : H5PKonst.HEhtPers1aBeg = "01.03.2024"
                                                     H5PKonst.HEhtLeerJN = True
                                                 End Sub)
                End Sub)
        Assert.Empty(MieterOeffnen())
        Dim eht = Hole(Function() F.H5PEht1)
        Assert.True(Hole(Function() eht.Visible))
        ' ZORN was written second but has number 1, so the list shows it first.
        Assert.Equal({"  1/ 0 ZORN", "  2/ 0 ABEL"}, Zeilen())
        ' the first tenant is shown on all five tabs, with the sums and names of the house
        Assert.Equal("Zorn", Hole(Function() eht.TxtEht1Tab0Name1.Text))
        ' HEhtLeerJN = True marks the unit as empty, so the J button is set and the start label
        ' reads "Leerstand ab ".
        Assert.True(Hole(Function() eht.RadioEht1Tab0LeerJ.Checked))
        Assert.Equal("Leerstand ab ", Hole(Function() eht.LblEht1Tab0VBeg.Text))
        Assert.Equal(New Date(2024, 1, 1), Hole(Function() eht.DTPEht1Tab0VBeg.Value.Date))
        Assert.False(Hole(Function() eht.DTPEht1Tab0VEnd.Checked))
        Assert.Equal("500,00", Hole(Function() eht.TxtEht1Tab1LKMiete.Text.Trim()))
        ' The sum 690,00 is 500,00 + 40,00 + 150,00 from the three rent fields set in the fixture.
        Assert.Equal("690,00", Hole(Function() eht.LblEht1Tab1SummeBetr.Text.Trim()))
        Assert.Equal("70,00", Hole(Function() eht.TxtEht1Tab2QM.Text.Trim()))
        Assert.Equal("140,00", Hole(Function() eht.LblEht1Tab2ObjSuQM.Text.Trim()))
        Assert.Equal("Wasser", Hole(Function() eht.LblEht1Tab2Z1Bez.Text.Trim()))
        Assert.Equal("W-17", Hole(Function() eht.TxtEht1Tab2Z1Nr.Text))
        ' The meter consumption is end minus start: 112,5 − 100 = 12,500.
        Assert.Equal("12,500", Hole(Function() eht.LblEht1Tab2Z1Verbrauch.Text.Trim()))
        Assert.Equal("2,00", Hole(Function() eht.TxtEht1Tab3Pers1aAnz.Text.Trim()))
        Assert.True(Hole(Function() eht.DTPEht1Tab3Pers1aBeg.Checked))
        Assert.False(Hole(Function() eht.DTPEht1Tab3Pers1aEnd.Checked))
        Assert.Equal("Hausm.", Hole(Function() eht.LblEht1Tab4Zus1.Text.Trim()))
        Assert.Equal("0,500", Hole(Function() eht.TxtEht1Tab4Zus1.Text.Trim()))
        ' The house sums 140,00 and 1,000 come from Haus4, not from the tenant's record.
        Assert.Equal("1,000", Hole(Function() eht.LblEht1Tab4ObjSuZus1.Text.Trim()))
        ' sorting by name, then the other way round
        Tu(Sub() Ereignis(eht.ListViewEhtNr, "OnColumnClick", New ColumnClickEventArgs(3)))
        Assert.Equal({"  2/ 0 ABEL", "  1/ 0 ZORN"}, Zeilen())
        Tu(Sub() Ereignis(eht.ListViewEhtNr, "OnColumnClick", New ColumnClickEventArgs(3)))
        Assert.Equal({"  1/ 0 ZORN", "  2/ 0 ABEL"}, Zeilen())
        ' The second click reverses the order, and the header gets ▼.
        Assert.EndsWith("▼", Hole(Function() eht.ListViewEhtNr.Columns(3).Text))
        ' another tenant: shown for a change, its number locked
        Waehlen("ABEL")
        Assert.Equal("Abel", Hole(Function() eht.TxtEht1Tab0Name1.Text))
        Assert.True(Hole(Function() eht.RadioEht1Tab0LeerN.Checked))
        ' An existing tenant's number cannot be changed, so the field is locked. ABEL was written
        ' without rent fields, so the rent shows 0,00.
        Assert.False(Hole(Function() eht.TxtEht1Tab0EhtNr1.Enabled))
        Assert.Equal("0,00", Hole(Function() eht.TxtEht1Tab1LKMiete.Text.Trim()))
    End Sub

    <Fact>
    Public Sub HausOhneMieterBeginntMitDerErfassung()
        Starten(Sub() Haus4())
        Dim meldungen = MieterOeffnen()
        Assert.Equal({"keine Mieter gespeichert !" & vbNewLine & "nur Aufruf >Mieter erfassen< möglich !"}, meldungen)
        Dim eht = Hole(Function() F.H5PEht1)
        Assert.True(Hole(Function() eht.TxtEht1Tab0EhtNr1.Enabled))
        Assert.Equal("", Hole(Function() eht.TxtEht1Tab0EhtNr1.Text))
        ' the first tenant of a unit: second part 0, one unit
        Assert.Empty(NrEingeben("3"))
        ' Leaving the number field with unit 3, which has no tenant yet, fills the second part
        ' with 0 and the unit count with 1.
        Assert.Equal("  0", Hole(Function() eht.TxtEht1Tab0EhtNr2.Text))
        Assert.Equal("1,00", Hole(Function() eht.TxtEht1Tab2EhtAnz.Text.Trim()))
        Tu(Sub()
               eht.TxtEht1Tab0Name1.Text = "Neumann"
               eht.TxtEht1Tab0Code.Text = "NEUMANN"
               eht.DTPEht1Tab0VBeg.Value = New Date(2025, 2, 1)
               eht.DTPEht1Tab0VBeg.Checked = True
           End Sub)
        Assert.Empty(Speichern())
        ' The new record is the only one, 10000 bytes. The code is stored padded to ten
        ' characters, and the empty contract end as ten blanks.
        Assert.Equal(10000, EhtLaenge())
        Assert.Equal("EHT61", Satz(1))
        Assert.Equal({3S, 0S}, {H5PKonst.HEhtNr1, H5PKonst.HEhtNr2})
        Assert.Equal("NEUMANN   ", H5PKonst.HEhtAlphaCode)
        Assert.Equal("01.02.2025", H5PKonst.HEhtVBeg)
        Assert.Equal(Space(10), H5PKonst.HEhtVEnd)
        Assert.Equal(1D, H5PKonst.HEhtEhtAnz)
        Assert.Equal({"  3/ 0 NEUMANN"}, Zeilen())
        ' After saving, the new tenant is marked in the list, the save label is shown and the
        ' number field is locked again.
        Assert.True(Hole(Function() eht.ListViewEhtNr.Items(0).Selected))
        Assert.Equal("Mieter-Stammdaten gespeichert !", Hole(Function() eht.LblEht1SpEnde.Text))
        Assert.False(Hole(Function() eht.TxtEht1Tab0EhtNr1.Enabled))
    End Sub

    <Fact>
    Public Sub NeuerMieterUebernimmtDieWerteDerWohnung()
        Starten(Sub()
                    Haus4()
                    Mieter(1, 0, "ALT", "Alt", Sub()
                                                   H5PKonst.HEhtLage = "EG links"
                                                   H5PKonst.HEhtZ1Nr = "W-17" : H5PKonst.HEhtZ1Anf = 100 : H5PKonst.HEhtZ1End = 123.5D
                                                   H5PKonst.HEhtVEnd = "31.01.2025"
                                               End Sub)
                End Sub)
        MieterOeffnen()
        Dim eht = Hole(Function() F.H5PEht1)
        Tu(Sub() eht.MnuEht1Erf.PerformClick())
        Assert.Equal("", Hole(Function() eht.TxtEht1Tab0Name1.Text))
        NrEingeben("1")
        Assert.Equal("  1", Hole(Function() eht.TxtEht1Tab0EhtNr2.Text))
        Assert.Equal("EG links", Hole(Function() eht.TxtEht1Tab0Lage.Text))
        Assert.Equal("70,00", Hole(Function() eht.TxtEht1Tab2QM.Text.Trim()))
        Assert.Equal("W-17", Hole(Function() eht.TxtEht1Tab2Z1Nr.Text))
        Assert.Equal("123,500", Hole(Function() eht.TxtEht1Tab2Z1Anf.Text.Trim()))
        Assert.Equal("0,000", Hole(Function() eht.TxtEht1Tab2Z1End.Text.Trim()))
        Assert.Equal("0,500", Hole(Function() eht.TxtEht1Tab4Zus1.Text.Trim()))
        Tu(Sub()
               eht.TxtEht1Tab0Code.Text = "NEU"
               eht.DTPEht1Tab0VBeg.Value = New Date(2025, 2, 1)
               eht.DTPEht1Tab0VBeg.Checked = True
           End Sub)
        Assert.Empty(Speichern())
        Assert.Equal("EHT61", Satz(2))
        Assert.Equal({1S, 1S}, {H5PKonst.HEhtNr1, H5PKonst.HEhtNr2})
        Assert.DoesNotContain("Alt", H5PKonst.HEhtName1)
        Assert.Equal(Space(10), H5PKonst.HEhtVEnd)
        Assert.Equal({123.5D, 0D, 70D}, {H5PKonst.HEhtZ1Anf, H5PKonst.HEhtZ1End, H5PKonst.HEhtQM})
        Assert.Equal({"  1/ 0 ALT", "  1/ 1 NEU"}, Zeilen())
    End Sub

    <Fact>
    Public Sub FalscheEingabenMeldenDenFehlerUndSchreibenNichts()
        Starten(Sub()
                    Haus4()
                    Mieter(1, 0, "ALT", "Alt")
                End Sub)
        MieterOeffnen()
        Dim eht = Hole(Function() F.H5PEht1)
        Tu(Sub() eht.MnuEht1Erf.PerformClick())
        NrEingeben("1")
        ' Number 1/0 already belongs to ALT. The duplicate is reported only once every tab check
        ' below has passed.
        Tu(Sub() eht.TxtEht1Tab0EhtNr2.Text = "0")
        ' the check of each tab shows its message and brings its tab to the front
        Tu(Sub() eht.TabControl.SelectedIndex = 3)
        Assert.Equal({"Alpha-Code fehlt !"}, Speichern())
        Assert.Equal(0, Hole(Function() eht.TabControl.SelectedIndex))
        Tu(Sub() eht.TxtEht1Tab0Code.Text = "NEU")
        Tu(Sub() eht.DTPEht1Tab0VBeg.Checked = False)
        Assert.Equal({"Das Datum 'Mieter ab' muss immer ausgefüllt sein."}, Speichern())
        Tu(Sub()
               eht.DTPEht1Tab0VBeg.Value = New Date(2025, 2, 1)
               eht.DTPEht1Tab0VBeg.Checked = True
               eht.TxtEht1Tab2QM.Text = "viel"
           End Sub)
        Assert.Equal({"QM-Fläche falsch !"}, Speichern())
        Assert.Equal(2, Hole(Function() eht.TabControl.SelectedIndex))
        ' the shared checks of the whole record
        Tu(Sub()
               eht.TxtEht1Tab2QM.Text = "70"
               eht.TxtEht1Tab2Z1Anf.Text = "50"
               eht.TxtEht1Tab2Z1End.Text = "40"
           End Sub)
        ' The end reading 40 lies below the start reading 50. The message starts with the tenant
        ' number.
        Assert.StartsWith("Mieter-Nr. 1/0" & vbCrLf & "Endstand des Zählers Wasser ", Speichern().Single())
        Tu(Sub()
               eht.TxtEht1Tab2Z1End.Text = "0"
               eht.TxtEht1Tab3Pers1aAnz.Text = "2"
               eht.DTPEht1Tab3Pers1aBeg.Checked = False
           End Sub)
        ' Two persons are entered without a from-date.
        Assert.Equal({"Mieter-Nr. 1/0" & vbNewLine & "vom-Datum bei Personenanzahl 1 fehlt !"}, Speichern())
        Tu(Sub()
               eht.TxtEht1Tab3Pers1aAnz.Text = "0"
               eht.DTPEht1Tab0VEnd.Value = New Date(2025, 1, 1)
               eht.DTPEht1Tab0VEnd.Checked = True
           End Sub)
        ' The end 01.01.2025 lies a month before the start 01.02.2025.
        Assert.Equal({"Mieter-Nr. 1/0" & vbCrLf & "Vertragsende liegt vor dem Vertragsbeginn !"}, Speichern())
        Tu(Sub() eht.DTPEht1Tab0VEnd.Checked = False)
        ' a number that is already used
        Assert.Equal({"Mieter-Nr.   1/ 0 bereits vorhanden !" & vbCrLf & "Vergeben Sie eine andere Mieter-Nr."}, Speichern())
        ' The rejected duplicate leaves the file at one record.
        Assert.Equal(10000, EhtLaenge())
        Tu(Sub() eht.TxtEht1Tab0EhtNr2.Text = "100")
        ' 100 is one above the allowed range 0–99, and again no record is added.
        Assert.Equal({"Mieter-Nr. 2. Teil von 0 - 99 !"}, Speichern())
        Assert.Equal(10000, EhtLaenge())
    End Sub

    ''' <summary>
    ''' Saving a change rewrites the tenant's record in place. The file stays at 20000 bytes, and
    ''' record 2 holds the new name and rent with the code unchanged. "610,5" is read with a decimal
    ''' comma as 610,50.
    ''' </summary>
    <Fact>
    Public Sub MieterAendernSpeichertUndAbbruchLaedtNeu()
        Starten(Sub()
                    Haus4()
                    Mieter(1, 0, "ALT", "Alt")
                    Mieter(2, 0, "BERG", "Berg")
                End Sub)
        MieterOeffnen()
        Dim eht = Hole(Function() F.H5PEht1)
        Waehlen("BERG")
        Tu(Sub()
               eht.TxtEht1Tab0Name1.Text = "Bergmann"
               eht.TxtEht1Tab1LKMiete.Text = "610,5"
           End Sub)
        Assert.Empty(Speichern())
        Assert.Equal(20000, EhtLaenge())
        Satz(2)
        Assert.Equal({"Bergmann", "BERG"}, {H5PKonst.HEhtName1.Trim(), H5PKonst.HEhtAlphaCode.Trim()})
        Assert.Equal(610.5D, H5PKonst.HEhtMKMiete1)
        Assert.Equal("Bergmann", Hole(Function() eht.TxtEht1Tab0Name1.Text))
        Assert.True(Hole(Function() eht.ListViewEhtNr.SelectedItems(0).SubItems(2).Text = "BERG"))
        ' cancelling shows the stored tenant again
        Tu(Sub() eht.TxtEht1Tab0Name1.Text = "Irrtum")
        ' Cancel reloads the stored record, so the unsaved "Irrtum" gives way to "Bergmann".
        ' Record 1 is never touched.
        Tu(Sub() eht.ButtonEht1Abbruch.PerformClick())
        Assert.Equal("Bergmann", Hole(Function() eht.TxtEht1Tab0Name1.Text))
        Satz(1)
        Assert.Equal("Alt", H5PKonst.HEhtName1.Trim())
    End Sub

    ''' <summary>
    ''' Deleting marks rather than removes. The tenant record becomes EHT60 and only that tenant's
    ''' rent booking becomes ZAL60, while the other tenant's rent and the house expense stay.
    ''' Closing the form then compacts both files.
    ''' </summary>
    <Fact>
    Public Sub MieterLoeschenLeertMieterUndZahlungenUndVerdichtetBeimSchliessen()
        Starten(Sub()
                    Haus4()
                    Mieter(1, 0, "ALT", "Alt")
                    Mieter(2, 0, "BERG", "Berg")
                    NeuesKonto(5, "Miete", 32)
                    Zahlung(1, 1, 0)
                    Zahlung(2, 2, 0)
                    Zahlung(3, 0, 0)
                    ' no account loaded yet, as after the start of the program
                    Array.Clear(H5PKonst.TVKto51, 0, H5PKonst.TVKto51.Length)
                End Sub)
        MieterOeffnen()
        Dim eht = Hole(Function() F.H5PEht1)
        ' No keeps everything
        Dim meldungen = Tu(Sub() eht.MnuEht1Loe.PerformClick(), DialogResult.No)
        Assert.Contains("Mieter Nr. 1/0 ALT ", meldungen.Single())
        Assert.Equal("EHT61", Satz(1))
        meldungen = Tu(Sub() eht.MnuEht1Loe.PerformClick(), DialogResult.Yes)
        ' Message 1 is the second one, shown after the question was answered Yes.
        Assert.Equal("Mieter-Nr. 1/0 mit allen Buchungen ist gelöscht !", meldungen(1))
        Assert.Equal("EHT60", Satz(1))
        Assert.Equal({"ZAL60", "ZAL62", "ZAL61"}, {ZahlSKZ(1), ZahlSKZ(2), ZahlSKZ(3)})
        Assert.Equal({"  2/ 0 BERG"}, Zeilen())
        ' the files are compacted when the form closes
        Tu(Sub() eht.MnuEht1Ende.PerformClick())
        Assert.False(Hole(Function() eht.Visible))
        ' After compacting, only BERG's record remains, now as record 1. The payment file keeps
        ' the two live bookings, moved up to records 1 and 2.
        Assert.Equal(10000, EhtLaenge())
        Assert.Equal("BERG", If(Satz(1) = "EHT61", H5PKonst.HEhtAlphaCode.Trim(), ""))
        Assert.Equal(1000, New FileInfo(Ordner & "H6DZALM").Length)
        Assert.Equal({"ZAL62", "ZAL61"}, {ZahlSKZ(1), ZahlSKZ(2)})
    End Sub

    ''' <summary>
    ''' Closing with an unsaved change asks first, and Yes saves the new name before the house sums
    ''' are checked. The single tenant's area 140 and key share 1 match the house, so the unit count
    ''' 1,00 against 5 is the only complaint. Hence there are exactly two messages.
    ''' </summary>
    <Fact>
    Public Sub SchliessenFragtNachDemSpeichernUndPrueftDieSummen()
        Starten(Sub()
                    Haus4(ehtAnz:=5)
                    Mieter(1, 0, "ALT", "Alt", Sub()
                                                   H5PKonst.HEhtQM = 140 : H5PKonst.HEhtZus1 = 1
                                               End Sub)
                End Sub)
        MieterOeffnen()
        Dim eht = Hole(Function() F.H5PEht1)
        Tu(Sub()
               eht.TxtEht1Tab0Name1.Text = "Altmann"
               ' Only the text is set in code, so a key press on the form is raised too, as typing
               ' would; without it the close question is not part of what this test expects.
               Ereignis(eht, "OnKeyPress", New KeyPressEventArgs("n"c))
           End Sub)
        Dim meldungen = Tu(Sub() eht.MnuEht1Ende.PerformClick(), DialogResult.Yes)
        Assert.Equal("Soll der Bildschirm noch gespeichert werden ?", meldungen(0))
        Assert.StartsWith("Summe der Mieter-Wohnungsanzahl = 1,00" & vbCrLf & "aber Haus-Summe = 5 !", meldungen(1))
        Assert.Equal(2, meldungen.Count)
        Satz(1)
        Assert.Equal("Altmann", H5PKonst.HEhtName1.Trim())
        ' the main window gets its house list back
        Assert.Equal("  4", Hole(Function() F.HausMStart.ListViewObjNr.Items(0).SubItems(1).Text))
        Assert.True(Hole(Function() F.HausMStart.ListViewObjNr.Items(0).Selected))
    End Sub

    ''' <summary>Printer font and the print dialog; preview and page setup need an installed printer,
    ''' which this machine has not (Mono: InvalidPrinterException).</summary>
    <Fact>
    Public Sub MieterDruckenOeffnetDruckerschriftUndDruckdialog()
        Starten(Sub()
                    Haus4()
                    Mieter(1, 0, "ALT", "Alt")
                End Sub)
        MieterOeffnen()
        Dim eht = Hole(Function() F.H5PEht1)
        Dim dialoge As Integer = 0
        ' The function passed with the clicks counts each dialog and returns False. Two clicks
        ' give two dialogs, and the form stays open.
        Dim meldungen = TuMit(Sub()
                                  eht.DruckerSchrift.PerformClick()
                                  eht.Drucken.PerformClick()
                              End Sub, Function(dialog)
                                           dialoge += 1
                                           Return False
                                       End Function)
        Assert.Empty(meldungen)
        Assert.Equal(2, dialoge)
        Assert.True(Hole(Function() eht.Visible))
    End Sub

    ''' <summary>
    ''' The tenant display opened from the booking-delete program disables that program until it is
    ''' closed. Its lines show the number, the name, and the meter with consumption 112,5 − 100 =
    ''' 12,500.
    ''' </summary>
    <Fact>
    Public Sub StammdatenMieterAnzeigenAusZahlungenLoeschen()
        Starten(Sub()
                    Haus4()
                    NeuesKonto(5, "Miete", 32)
                    Mieter(1, 0, "ALT", "Alt", Sub()
                                                   H5PKonst.HEhtZ1Nr = "W-17" : H5PKonst.HEhtZ1Anf = 100 : H5PKonst.HEhtZ1End = 112.5D
                                               End Sub)
                End Sub)
        Tu(Sub() F.HausMStart.MnuBuchLoe.PerformClick())
        Dim buLoe = Hole(Function() F.H5PBuLoe)
        Tu(Sub() buLoe.ListViewEhtNr.Items(0).Selected = True)
        Assert.Empty(Tu(Sub() buLoe.MnuAnzEhtStamm.PerformClick()))
        Dim anz = Hole(Function() F.H5PEhtAnz)
        Assert.True(Hole(Function() anz.Visible))
        Assert.False(Hole(Function() buLoe.Enabled))
        Dim zeilen = Hole(Function() anz.LstEhtAnzeige.Items.Cast(Of Object).Select(Function(z) z.ToString()).ToList())
        Assert.Equal("Mieter Nr.      1/0 ", zeilen(0))
        Assert.StartsWith("Name 1. Zeile   Alt", zeilen(2))
        Assert.Contains(zeilen, Function(z) z.StartsWith("Wasser") AndAlso z.Contains("W-17") AndAlso z.EndsWith("12,500 "))
        Tu(Sub() anz.MnuEhtAnzEnde.PerformClick())
        Assert.False(Hole(Function() anz.Visible))
        Assert.True(Hole(Function() buLoe.Enabled))
    End Sub

    <Fact>
    Public Sub SummenHausdatenHilfeUndMenues()
        Starten(Sub()
                    Haus4()
                    Mieter(1, 0, "ALT", "Alt")
                End Sub)
        MieterOeffnen()
        Dim eht = Hole(Function() F.H5PEht1)
        ' Stammdaten: this program is open already
        Assert.Equal({"Falscher Aufruf !" & vbNewLine & "Sie befinden sich bereits im Programm HausM.3.0 Mieter für ein Haus bearbeiten"},
                     Tu(Sub() eht.MnuStEht.PerformClick()))
        ' Summen der Verteilerschlüssel: this form waits until the sums are closed
        Tu(Sub() eht.MnuAnzEhtSuAbr.PerformClick())
        Assert.True(Hole(Function() F.H5PEhtSuAbr.Visible))
        Assert.False(Hole(Function() eht.Enabled))
        Tu(Sub() F.H5PEhtSuAbr.Close())
        Assert.True(Hole(Function() eht.Enabled))
        ' Stammdaten Haus anzeigen
        Tu(Sub() eht.MnuAnzStObj.PerformClick())
        Assert.True(Hole(Function() F.H5PObj1Anz.Visible))
        Tu(Sub() F.H5PObj1Anz.Close())
        Assert.True(Hole(Function() eht.Enabled))
        ' field help
        Tu(Sub() Ereignis(eht.LblEht1Tab0EhtNr1Hilfe, "OnClick", EventArgs.Empty))
        Assert.StartsWith("Die Mieter-Nr. ist 2-teilig:", H5PKonst.Hilfe)
        Tu(Sub() Ereignis(eht.LblEht1Tab3Ueb1Hilfe, "OnClick", EventArgs.Empty))
        Assert.StartsWith("Personenschlüssel:", H5PKonst.Hilfe)
        ' the house list loses the focus with no house marked (a ctrl-click on the marked one)
        Tu(Sub()
               eht.ListViewObjNr.SelectedItems.Clear()
               Ereignis(eht.ListViewObjNr, "OnLeave", EventArgs.Empty)
           End Sub)
        ' The form stays open even though the house list lost the focus with no house marked.
        Assert.True(Hole(Function() eht.Visible))
        ' another program of the Stammdaten menu closes this one
        Tu(Sub() eht.MnuStObj.PerformClick())
        Assert.False(Hole(Function() eht.Visible))
        Assert.True(Hole(Function() F.H5PObj1.Visible))
    End Sub

End Class
