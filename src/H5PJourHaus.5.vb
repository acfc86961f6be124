Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Friend Class H5PJourHaus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the screen from the main window's size, colours and menu texts, loads the accounts
    ''' and fills the house list; picking a house there builds its journal.
    ''' </summary>
    Private Sub H5PJourHaus_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:
        ' Colours, size, menu captions and strip bounds all come from the main window HausMStart,
        ' so this screen matches it when opened.
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            ' The window lies exactly over the main window.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            ' KeyPreview makes the form receive key events before the focused control does.
            Me.KeyPreview = True
            ' SubBsFelderAkt is called again after the two font choices under Ansicht.
            SubBsFelderAkt()

            ' The captions are copied from the main window, so the menus read the same as there,
            ' and the title below can use MnuJourHaus.Text.
            MnuSt.Text = HausMStart.MnuSt.Text
            MnuStObj.Text = HausMStart.MnuStObj.Text
            MnuStVKto.Text = HausMStart.MnuStVKto.Text
            MnuStEht.Text = HausMStart.MnuStEht.Text
            MnuStAnw.Text = HausMStart.MnuStAnw.Text
            MnuStAnz.Text = HausMStart.MnuStAnz.Text
            MnuStTermigO.Text = HausMStart.MnuStTermigO.Text
            MnuStWordgO.Text = HausMStart.MnuStWordgO.Text

            MnuBuch.Text = HausMStart.MnuBuch.Text
            MnuBuchZahl.Text = HausMStart.MnuBuchZahl.Text
            MnuBuchLoe.Text = HausMStart.MnuBuchLoe.Text

            MnuAus.Text = HausMStart.MnuAus.Text
            MnuJourAlle.Text = HausMStart.MnuJourAlle.Text
            MnuJourHaus.Text = HausMStart.MnuJourHaus.Text
            MnuAusEinz.Text = HausMStart.MnuAusEinz.Text
            MnuAusObjAu.Text = HausMStart.MnuAusObjAu.Text
            MnuAusEinUeb.Text = HausMStart.MnuAusEinUeb.Text
            MnuAusVorSt.Text = HausMStart.MnuAusVorSt.Text
            MnuAusMwSt.Text = HausMStart.MnuAusMwSt.Text

            MnuAbr.Text = HausMStart.MnuAbr.Text
            MnuAbrManA.Text = HausMStart.MnuAbrManA.Text
            MnuAbrAbr.Text = HausMStart.MnuAbrAbr.Text

            MnuSich.Text = HausMStart.MnuSich.Text
            MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
            MnuSichSich2.Text = HausMStart.MnuSichSich2.Text

            ' Both strips take the main window's bounds, so the controls placed below them line up
            ' with the same positions.
            MenuStrip1.Left = HausMStart.MenuStrip1.Left
            MenuStrip1.Top = HausMStart.MenuStrip1.Top
            MenuStrip1.Height = HausMStart.MenuStrip1.Height
            MenuStrip1.Width = HausMStart.MenuStrip1.Width

            MenuStrip2.Left = HausMStart.MenuStrip2.Left
            MenuStrip2.Top = HausMStart.MenuStrip2.Top
            MenuStrip2.Height = HausMStart.MenuStrip2.Height
            MenuStrip2.Width = HausMStart.MenuStrip2.Width

            ' HProgBez is the caption of the messages and the title of this screen.
            HProgBez = "HausM.3.0 " & HausMStart.MnuJourHaus.Text
            ' SubMeTextProgBezAnw runs after HProgBez is set and before HMeTextProgBezAnw becomes
            ' the title.
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = HausMStart.Icon

            MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            ' The Aus menu alone takes the colour of LblFarbeGelbHMLogo, the same colour the
            ' heading label gets below.
            MnuAus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

420:
            ' Each control is placed relative to the one before it.
            LblJourHausUeb1.Left = 0
            LblJourHausUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblJourHausUeb1.Height = HH24
            LblJourHausUeb1.Width = MenuStrip2.Width
            LblJourHausUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblJourHausUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblJourHausUeb1.Text = "Hier sehen Sie alle Zahlungen für ein Haus, "
            LblJourHausUeb1.Text = LblJourHausUeb1.Text & "den Zeitraum für die Anzeige können Sie ändern."

            ' Both heights and the count of four are kept in fields; Load itself uses only the
            ' small height.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblJourHausUeb1.Top + LblJourHausUeb1.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The width is a third of the heading's width plus HW75, so a heading 900 wide gives
            ' 300 plus HW75.
            ListViewObjNr.Width = LblJourHausUeb1.Width / 3 + HW75

            ' The help label lies inside the list's right edge, HW33 in from it, and BringToFront
            ' keeps it drawn above the list.
            LblListViewObjNrHilfe.Left = ListViewObjNr.Left + ListViewObjNr.Width - HW33
            LblListViewObjNrHilfe.Top = ListViewObjNr.Top
            LblListViewObjNrHilfe.Height = HH21
            LblListViewObjNrHilfe.Width = HW18
            LblListViewObjNrHilfe.BringToFront()

440:
            ' The date controls form a block HW18 to the right of the house list.
            LblJourHausVon.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW18
            LblJourHausVon.Top = ListViewObjNr.Top
            LblJourHausVon.Height = HH24
            LblJourHausVon.Width = HW330
            LblJourHausVon.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            LblJourHausVonHilfe.Left = LblJourHausVon.Left + LblJourHausVon.Width
            LblJourHausVonHilfe.Top = LblJourHausVon.Top
            LblJourHausVonHilfe.Height = HH24
            LblJourHausVonHilfe.Width = HW18

            DTPJourHausVon.Left = LblJourHausVon.Left + HW3
            DTPJourHausVon.Top = LblJourHausVon.Top + LblJourHausVon.Height + HH3
            DTPJourHausVon.Height = HH24
            DTPJourHausVon.Width = HW126
            ' ShowCheckBox adds a tick box to each picker; the journal build reads only the Value
            ' of each picker.
            DTPJourHausVon.ShowCheckBox = True
            DTPJourHausVon.CustomFormat = "dd.MM.yyyy"

            LblJourHausBis.Left = DTPJourHausVon.Left + DTPJourHausVon.Width + HW3
            LblJourHausBis.Top = DTPJourHausVon.Top
            LblJourHausBis.Height = HH24
            LblJourHausBis.Width = HW57
            LblJourHausBis.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            DTPJourHausBis.Left = LblJourHausBis.Left + LblJourHausBis.Width + HW3
            DTPJourHausBis.Top = DTPJourHausVon.Top
            DTPJourHausBis.Height = HH24
            DTPJourHausBis.Width = DTPJourHausVon.Width
            DTPJourHausBis.ShowCheckBox = True
            DTPJourHausBis.CustomFormat = "dd.MM.yyyy"

            ButtonJourHausAnzNeu.Left = DTPJourHausVon.Left
            ButtonJourHausAnzNeu.Top = DTPJourHausVon.Top + DTPJourHausVon.Height + HH3
            ButtonJourHausAnzNeu.Height = HH30
            ButtonJourHausAnzNeu.Width = HW126
            ButtonJourHausAnzNeu.Text = "Anzeige neu"

            ListViewAnzeige.Left = 0
            ' Sits under the house list at its small height.
            ListViewAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH3
            ListViewAnzeige.Height = HH450
            ListViewAnzeige.Width = LblJourHausUeb1.Width

            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW33
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH24
            LblListViewAnzeigeHilfe.Width = HW18
            LblListViewAnzeigeHilfe.BringToFront()

            ' The footer splits the list width into a quarter for the count and two parts for the
            ' counts before and after the range.
            LblJourHausAnzahl.Left = 0
            LblJourHausAnzahl.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + HH3
            LblJourHausAnzahl.Height = HH24
            ' With a list 1000 wide, the count label is 250 plus HW18 wide and each of the other
            ' two is 375 minus HW18, with HW9 gaps between them.
            LblJourHausAnzahl.Width = ListViewAnzeige.Width / 4 + HW18
            LblJourHausAnzahl.BackColor = HausMStart.LblUeb1.BackColor

            LblJourHausVorVonDatum.Left = LblJourHausAnzahl.Left + LblJourHausAnzahl.Width + HW9
            LblJourHausVorVonDatum.Top = LblJourHausAnzahl.Top
            LblJourHausVorVonDatum.Height = HH24
            LblJourHausVorVonDatum.Width = CInt(ListViewAnzeige.Width / 4 * 1.5 - HW18)
            LblJourHausVorVonDatum.BackColor = HausMStart.LblUeb1.BackColor

            LblJourHausNachBisDatum.Left = LblJourHausVorVonDatum.Left + LblJourHausVorVonDatum.Width + HW9
            LblJourHausNachBisDatum.Top = LblJourHausAnzahl.Top
            LblJourHausNachBisDatum.Height = HH24
            LblJourHausNachBisDatum.Width = CInt(ListViewAnzeige.Width / 4 * 1.5 - HW18)
            LblJourHausNachBisDatum.BackColor = HausMStart.LblUeb1.BackColor

550:
            ' The account data is loaded and checked before the house list is filled, because
            ' filling it leads on to the journal, whose rows read TVKtoKurz.
            SubVKtoTLaden()
            ' Without the account master data the house list is not filled, and the form stays
            ' open empty.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If

            ' Copying the selection of the main window picks the house and builds its journal.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed in Load; after the message all files
            ' are closed and End ends the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists every payment of the house H6ObjNr whose booking date lies in the range of the two
    ''' pickers, as H5PJourAlle lists those of all houses: one row per payment, a row for each second
    ''' and third text, and a "Summe EUR" row with the MwSt and VSt totals. The labels show the
    ''' number of the house's payments listed and of those before and after the range.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()
        ' Counts only this house's payments inside the range; the other counters and the tax
        ' totals are fields reset below on each call.
        Dim HAnzahlZahlungen As Integer
        Try
5:
            ' Clearing the rows before the range check means a rejected range shows an empty list
            ' under the old columns.
            ListViewAnzeige.Items.Clear()
10:
            ' Only the date part of the picker's text counts, not the time of day.
            HEingabeDatumVonDate = Strings.Left(DTPJourHausVon.Value, 10)
            HEingabeDatumBisDate = Strings.Left(DTPJourHausBis.Value, 10)

            ' Both ends are included: a payment on the bis date is listed, and only a later one
            ' counts as after the range.
            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

20:
            ' The 32 columns must match, cell for cell, the SubItems.Add order below and in
            ' SubListViewAnzeigeAufbauText23, because SubJourHausLoe reads the last column, index
            ' 31, back as the record number.
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Datum ", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Ab-Mo ", HW75, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add("Text ", HW200, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("MwSt. EUR ", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("VSt. EUR ", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Haus ", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Whg. ", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Kto. ", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Kontobez. ", HW126, HorizontalAlignment.Left)
            For Z1 = 18 To 31
                ListViewAnzeige.Columns.Add(vbNullString, 0)
            Next Z1

            ' Removing the sorter first keeps each Add from sorting again; the new sorter set at
            ' the end sorts all rows once.
            ListViewAnzeige.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor

            HAnzahlZahlungen = 0
            HAnzahlVorVonDatum = 0
            HAnzahlNachBisDatum = 0
            HSuMWStBetr = 0
            HSuVStBetr = 0

100:
            ' Each record in H6DZALM is 500 bytes long.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)

110:
            ' Every record of the file is read even though only one house is shown; 1250 bytes
            ' would give 2 records and leave the last 250 bytes unread.
            For IndZalAnf = 1 To IndZalEnd Step 1

                HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                ' Closed right after the read, so Continue For never leaves it open.
                FileClose(DNr6Zal)

                ' Empty records and the payments of other houses are skipped.
                If HZalSKZ = "ZAL60" Then Continue For
                ' The house test comes before the date tests, so the before and after counts cover
                ' only this house.
                If HZalObjNr <> H6ObjNr Then Continue For

                ' Payments outside the range are only counted for the labels.
                HZalDatumDate = HZalDat
                If HZalDatumDate < HEingabeDatumVonDate Then
                    HAnzahlVorVonDatum = HAnzahlVorVonDatum + 1
                    Continue For
                End If
                If HZalDatumDate > HEingabeDatumBisDate Then
                    HAnzahlNachBisDatum = HAnzahlNachBisDatum + 1
                    Continue For
                End If

120:
                ' The listed, before and after counts together equal all records of this house not
                ' marked ZAL60.
                HAnzahlZahlungen = HAnzahlZahlungen + 1
                ' An expense carries its amount in HZalAus, a tenant payment in its rent parts.
                If HZalSKZ = "ZAL61" Then
                    Hilf2 = HZalAus
                Else
                    ' Any code but ZAL61 sums the rent parts; for example 500 + 20 + 150 + 80
                    ' makes 750.
                    Hilf2 = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz
                End If
                ' The tax totals run over every listed payment of either kind; Betrag is not
                ' summed.
                HSuMWStBetr = HSuMWStBetr + HZalMMwSt
                HSuVStBetr = HSuVStBetr + HZalAusVSt

                ' The flat key is made before the row and kept in HZwZalEhtNr12SortAuf, which
                ' SubListViewAnzeigeAufbauText23 reads again for the text rows.
                HFunAnz1 = HZalEhtNr1 : HFunAnz2 = HZalEhtNr2 : HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

130:
                ' The subitems follow the column order built above and the order of
                ' SubListViewAnzeigeAufbauText23, so a text row sorts with its payment.
                HNumI = DateDiff(DateInterval.Day, HDate1900, HZalDatumDate)
                ' Column 0 gets the day count from HDate1900 to the booking date as the date key;
                ' HZalDat as stored goes in the visible Datum column.
                LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add(HZalDat)

                ' All days of one Ab-Mo month give the same month count, since DateDiff counts the
                ' month boundaries from HDate1900.
                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add(HZalAbMo)

                LVItemAnzeige.SubItems.Add(HZalText1)

                ' Each sort routine returns its result in HSortBetrAusgabeStr, read at once.
                HSortBetrAuf = Hilf2
                ' The amount keys come from SubSortBetrAuf through HSortBetrAusgabeStr and go in
                ' the hidden column, and the FunNumDru72 text goes in the visible column after it.
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = Hilf2
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                HSortBetrAuf = HZalMMwSt
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = HZalMMwSt
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                HSortBetrAuf = HZalAusVSt
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = HZalAusVSt
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                HFunAnz1 = HZalObjNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                ' Only a tenant payment belongs to a flat; an expense sorts after them.
                If HZalSKZ = "ZAL62" Then
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                Else
                    ' For an expense the hidden flat key is HZwSortEndeString and the Whg. cell
                    ' stays empty.
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                End If

                HFunAnz1 = HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                ' Columns 18 and 19 repeat the first text and the short name; a text row carries
                ' the payment's values there, so a sort on them keeps it with its payment.
                LVItemAnzeige.SubItems.Add(HZalText1)
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

140:
                ' The days up to HDate2100 fall as the date rises: two days later gives a key two
                ' smaller, so this column lists the newest first when sorted ascending.
                HNumI = DateDiff(DateInterval.Day, HZalDatumDate, HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = DateDiff(DateInterval.Day, CDate(HZalAbMo), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortBetrAb = Hilf2
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HZalMMwSt
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HZalAusVSt
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                ' 1000 minus the house number reverses the house order, so houses 7 and 12 give
                ' 993 and 988; the flat parts use 1000 and 100, and the account uses 100.
                HFunAnz1 = 1000 - HZalObjNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                HFunAnz1 = (1000 - HZalEhtNr1) : HFunAnz2 = (100 - HZalEhtNr2)
                LVItemAnzeige.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))

                HFunAnz1 = (100 - HZalVKtoNr)
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HFunAnz1 = (1000 - HZalObjNr)
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                ' The record number in the last column is what SubJourHausLoe reads.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

150:
                ' Text rows follow only for texts that FunAlphaFeldPruefen accepts, the second
                ' before the third, and both use Hilf2 and the other payment values still held in
                ' the fields.
                HZwAlphaFeld = HZalText2
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                    HZalText2oder3 = HZalText2
                    SubListViewAnzeigeAufbauText23()
                End If
                HZwAlphaFeld = HZalText3
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                    HZalText2oder3 = HZalText3
                    SubListViewAnzeigeAufbauText23()
                End If

            Next IndZalAnf

180:
            'Endsatz: the sort-key cells get HZwSortEndeString, so the row stays last.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = System.Drawing.Color.Gainsboro
            ' Subitems 1 to 31 are added: columns 4, 8 and 10 get the label and the two totals,
            ' other zero-width columns get HZwSortEndeString, and other visible columns stay
            ' empty.
            For Z4 = 1 To (ListViewAnzeige.Columns.Count - 1) Step 1
                Select Case Z4
                    Case 4
                        LVItemAnzeige.SubItems.Add("Summe EUR")
                    Case 8
                        HNumD = HSuMWStBetr
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    Case 10
                        HNumD = HSuVStBetr
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    Case Else
                        If ListViewAnzeige.Columns(Z4).Width = 0 Then
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                        Else
                            LVItemAnzeige.SubItems.Add(vbNullString)
                        End If
                End Select
            Next Z4

190:
            LblJourHausAnzahl.Text = "Anzahl Zahlungen " & HAnzahlZahlungen.ToString
            LblJourHausVorVonDatum.Text = "Zahlungen vor dem von-Datum " & HAnzahlVorVonDatum.ToString
            LblJourHausNachBisDatum.Text = "Zahlungen nach dem bis-Datum " & HAnzahlNachBisDatum.ToString

            'sortiert wird nach dem ersten sichtbaren Feld
            HSortSpalte = 0
            ' HSortSpalte is set first because attaching a sorter sorts the rows at once.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text &= "▲"

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' A failure anywhere in the build reports the last numbered label passed, then all
            ' files are closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Adds the row of a second or third booking text (HZalText2oder3) under its payment, with the
    ''' payment's sort keys and its record number, as in H5PJourAlle.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
        ' Reads the current payment fields (HZalDatumDate, HZalAbMo, Hilf2, HZalMMwSt, HZalAusVSt,
        ' HZalSatzNr and the rest) still set by the caller, so it must run right after that
        ' payment's row and before the next record is read.
        Try
114:        HNumI = DateDiff(DateInterval.Day, HDate1900, HZalDatumDate)
170:        LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
            ' The visible cells stay empty except the Text column, which gets the second or third
            ' text, while every hidden key repeats the payment's key, so the row sorts beside its
            ' payment.
            LVItemAnzeige.SubItems.Add(vbNullString)
            HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZalText2oder3)
            HSortBetrAuf = Hilf2
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HSortBetrAuf = HZalMMwSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HSortBetrAuf = HZalAusVSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HFunAnz1 = HZalObjNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(vbNullString)
            ' The flat key follows the same rule as on the payment row: HZwZalEhtNr12SortAuf for
            ' ZAL62, HZwSortEndeString otherwise.
            If HZalSKZ = "ZAL62" Then
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
            Else
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            End If
            LVItemAnzeige.SubItems.Add(vbNullString)
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            ' Column 18 holds HZalText1, the payment's first text and not this row's own text, so
            ' a sort on it groups the row with its payment.
            LVItemAnzeige.SubItems.Add(HZalText1)
            LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
            HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
            HNumI = DateDiff(DateInterval.Day, CDate(HZalAbMo), HDate2100)
            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
            HSortAlphaFeldAbVorgabe = HZalText1
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            HSortBetrAb = Hilf2
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HSortBetrAb = HZalMMwSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HSortBetrAb = HZalAusVSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            HFunAnz1 = 1000 - HZalObjNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            HFunAnz1 = (1000 - HZalEhtNr1) : HFunAnz2 = (100 - HZalEhtNr2)
            LVItemAnzeige.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
            HFunAnz1 = (100 - HZalVKtoNr)
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            HFunAnz1 = (1000 - HZalObjNr)
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            ' Because the record number is in the last column, the IsNumeric test in
            ' SubJourHausLoe treats a text row like its payment row.
            LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

        Catch ex As Exception
            ' Only two labels are numbered here, so every failure after the row is added reports
            ' the second one.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauText23 !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected payment row after one confirmation, then rebuilds the journal. Only
    ''' rows whose last column holds a number count as payments.
    ''' </summary>
    Private Sub SubJourHausLoe()
        Try
100:        Z4 = 0
            ' The first pass counts the selected rows whose last cell, the record-number column,
            ' is numeric; rows without a number there are not counted.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:            HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    Z4 = Z4 + 1
                End If
            Next
            ' With nothing selected, or only rows without a record number, the method stops here
            ' with a hint that a payment is marked in its date row.
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf & "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
            ' Three such rows give the question " 3 Zahlungen löschen ?", with a leading space.
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            ' Answering No leaves both the file and the list unchanged.
            If MsgBox(HText1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Each pass deletes at most one payment and scans again from row 0, because the
            ' removal shifts the later rows.
            Z2 = ListViewAnzeige.SelectedItems.Count
            ' The outer loop runs once per selected row, text rows and any other selected row
            ' included; a pass that finds no numeric selected row deletes nothing.
            For Z3 = 1 To Z2
110:            For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    ' With rows 4 and 9 selected, the first pass deletes row 4, row 9 moves up to
                    ' 8, and the next pass, which again starts from 0, finds it there.
                    If ListViewAnzeige.Items.Item(Z1).Selected Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)
117:                    HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
120:                    If IsNumeric(HText1) Then
                            ' HZalSatzNr is set from the cell just before SubZAL61626364Loeschen
                            ' runs.
                            HZalSatzNr = HText1
135:                        SubZAL61626364Loeschen()
137:                        ListViewAnzeige.Items.Item(Z1).Remove()
                            ' Exit For leaves only the row scan; the outer loop then starts its
                            ' next pass.
                            Exit For
                        End If
                    End If
140:
                Next
            Next
148:        SubListViewAnzeigeAufbau()
150:        Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            ' The numbered labels through the scan and delete steps let Err.Erl show which step
            ' failed, for example the label just before SubZAL61626364Loeschen.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubJourHausLoe" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonJourHausAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonJourHausAnzNeu.Click
        SubListViewAnzeigeAufbau()
    End Sub

    Private Sub LblJourHausVonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblJourHausVonHilfe.Click
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        Hilfe = Hilfe & vbNewLine & "Mit >Anzeige neu< werden die Zahlungen des Zeitraums angezeigt."
        ' The popup appears 100 to the right and 20 below the von label's top-left corner, in
        ' screen coordinates.
        Help.ShowPopup(Me, Hilfe, LblJourHausVon.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub MnuJourHausLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHausLoe.Click
        SubJourHausLoe()
    End Sub

    Private Sub MnuJourHausEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHausEnde.Click
        ' FileClose without arguments closes all files open through FileOpen.
        FileClose()
        Close()
    End Sub

    '------------------------------------------  Ansicht
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' Each Ansicht entry sets a code in HComDia1 before showing H5PComDia1: HF under the
        ' BackColor entry, FE and ME under the two font entries, which then call SubBsFelderAkt.
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    '------------------------------------------  Drucken
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        SubDruSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
20:     Try
            ' Preview and Drucken share PrintDocument1, so both pass through BeginPrint and
            ' PrintPage below.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            ' A preview closed with OK is also sent to the printer.
            If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
111:    Try
            PrintDialog1.Document = PrintDocument1
            ' The print dialog offers neither a selection nor a page range, and printing to a file
            ' is allowed.
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                ' HDruZ2 is cleared here before Print and again in BeginPrint.
                HDruZ2 = 0
                PrintDocument1.DefaultPageSettings.Landscape = False
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Resets the page counter and the first row at the start of every print or preview run.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
        HDruZ2 = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The heading is rebuilt for every page from the first ten characters of each picker's
        ' value.
        HTextUeb1 = "Journal für ein Haus, Buchungsdatum " &
            Strings.Left(DTPJourHausVon.Value, 10) & " - " & Strings.Left(DTPJourHausBis.Value, 10)
        SubDruListViewSeite(e, ListViewAnzeige, True)
    End Sub

End Class
