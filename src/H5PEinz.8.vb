Option Strict Off
Option Explicit On

Partial Friend Class H5PEinz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the payment list of the marked house from TWohZalSatzNr: the ZAL62 payments of all
    ''' tenants or of the marked one, for the Abr.-Jahr (Verarbeitungsart 32), the Vorjahr (31) or
    ''' both, by booking date or billing month from - to. Each tenant gets a sum row (Gainsboro,
    ''' no record number). Column 0 is the group key (tenant, date), so the sum rows stay under
    ''' their tenant; the last column holds the ZAL record number that SubEinzLoe reads.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauStart()

        ' The date bounds and HZalDate are compared as whole dates; the five sums and HAnzZahl
        ' hold one tenant's totals and are reset at the start of each tenant.
        Dim HVonDate As Date, HBisDate As Date, HZalDate As Date
        Dim HSuMKMiete As Decimal, HSuMGSMiete As Decimal, HSuMNK As Decimal, HSuMMwSt As Decimal, HSuGes As Decimal
        Dim HAnzZahl As Integer
        Dim HEhtNr12 As String, HEhtNr12Ab As String, HEhtAlpha As String, HEhtAlphaAb As String

        Try

100:
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.ListViewItemSorter = Nothing
            ListViewAnzeige.Columns.Clear()
            ' Every column that is added with width 0 is hidden and only holds a text key for
            ' sorting; the visible and hidden columns must stay in the same order as the SubItems
            ' added below, because SubEinzLoe reads the record number from column 29.
            ListViewAnzeige.Columns.Add(vbNullString, 0)                                      '  0 Gruppe Mieter/Datum
            ListViewAnzeige.Columns.Add("Woh.▲", HW57, HorizontalAlignment.Right)               '  1
            ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)          '  2
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)                '  3
            ListViewAnzeige.Columns.Add("AbMo", HW75, HorizontalAlignment.Left)                 '  4
            ListViewAnzeige.Columns.Add("Buchungstext", HW200, HorizontalAlignment.Left)        '  5
            ListViewAnzeige.Columns.Add("Kto", HW45, HorizontalAlignment.Right)                 '  6
            ListViewAnzeige.Columns.Add("Kaltmiete", HW105, HorizontalAlignment.Right)          '  7
            ListViewAnzeige.Columns.Add("Gar./Stpl.", HW105, HorizontalAlignment.Right)         '  8
            ' The heading of column 9 is built from the trimmed HAnwBkNk text, and the column
            ' shows HZalMNK and HZalMHz added together.
            ListViewAnzeige.Columns.Add(Trim(HAnwBkNk) & "k./Hzg.", HW105, HorizontalAlignment.Right) '  9
            ' 10 - 15 Sortierschlüssel
            For Z1 = 10 To 15
                ListViewAnzeige.Columns.Add(vbNullString, 0)
            Next
            ListViewAnzeige.Columns.Add("MwSt.", HW90, HorizontalAlignment.Right)              ' 16
            ' 17 - 25 Sortierschlüssel
            For Z1 = 17 To 25
                ListViewAnzeige.Columns.Add(vbNullString, 0)
            Next
            ListViewAnzeige.Columns.Add("Summe EUR", HW105, HorizontalAlignment.Right)         ' 26
            ListViewAnzeige.Columns.Add(vbNullString, 0)                                      ' 27
            ListViewAnzeige.Columns.Add(vbNullString, 0)                                      ' 28
            ListViewAnzeige.Columns.Add(vbNullString, 0)                                      ' 29 ZAL-Satz-Nr.

110:
            ' Also reached while the form is built (the designer checks the radios) and before a
            ' house is chosen: then the list stays empty.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' With one tenant chosen but none marked in ListViewEhtNr, the columns are built but
            ' no rows are added.
            If RadioEinzEineEht.Checked = True And ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub

            ' Zeitraum
            If RadioEinzAbMo.Checked = True Then
                ' DTPEinzAbMoVon.Value is a Date turned into text; with a dd.mm.yyyy short date,
                ' Mid from position 4 for 7 characters keeps mm.yyyy, which CDate reads as the
                ' first day of that month, so the day picked in the control is ignored.
                HVonDate = CDate(Mid(DTPEinzAbMoVon.Value, 4, 7))
                HBisDate = CDate(Mid(DTPEinzAbMoBis.Value, 4, 7))
            Else
                ' The first 10 characters are the date part of the Value text, so the time of day
                ' is dropped and payments on the Bis day itself still pass the inclusive check
                ' further down.
                HVonDate = CDate(Strings.Left(DTPEinzDatumVon.Value, 10))
                HBisDate = CDate(Strings.Left(DTPEinzDatumBis.Value, 10))
            End If

            ' markierter Mieter
            If RadioEinzEineEht.Checked = True Then
                ' The tenant number is taken from subitems 9 and 10 here, before the loop over
                ' ListViewEhtNr.Items below reuses LVItemEhtNr.
                LVItemEhtNr = ListViewEhtNr.SelectedItems(0)
                ZEhtNr1 = CShort(LVItemEhtNr.SubItems(9).Text)
                ZEhtNr2 = CShort(LVItemEhtNr.SubItems(10).Text)
            End If

            Me.Cursor = Cursors.WaitCursor

200:
            ' Each row of TWohZalSatzNr is one tenant: columns 1001 and 1002 hold the two parts of
            ' the tenant number, and columns 1 to 1000 hold ZAL record numbers up to the first 0.
            ' A row with both number parts 0 ends the table.
            For IndWoh1 = 1 To 500

                If TWohZalSatzNr(IndWoh1, 1001) = 0 And TWohZalSatzNr(IndWoh1, 1002) = 0 Then Exit For
                If RadioEinzEineEht.Checked = True Then
                    If TWohZalSatzNr(IndWoh1, 1001) <> ZEhtNr1 Or TWohZalSatzNr(IndWoh1, 1002) <> ZEhtNr2 Then Continue For
                End If

210:
                ' Mieter-Nr. und Alpha-Code aus der Mieterliste
                HFunAnz1 = TWohZalSatzNr(IndWoh1, 1001)
                HFunAnz2 = TWohZalSatzNr(IndWoh1, 1002)
                HEhtNr12 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                ' The complements build a reversed tenant key for column 10: tenant 5/2 gives
                ' 995/98, so a higher tenant number gets a lower key.
                HFunAnz1 = 1000 - TWohZalSatzNr(IndWoh1, 1001)
                HFunAnz2 = 100 - TWohZalSatzNr(IndWoh1, 1002)
                HEhtNr12Ab = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                HEhtAlpha = vbNullString
                ' If no tenant row matches, HEhtAlpha stays empty and the alpha keys in columns 11
                ' and 12 then hold only the date part.
                For Each LVItemEhtNr In ListViewEhtNr.Items
                    If CInt(LVItemEhtNr.SubItems(9).Text) = TWohZalSatzNr(IndWoh1, 1001) And CInt(LVItemEhtNr.SubItems(10).Text) = TWohZalSatzNr(IndWoh1, 1002) Then
                        HEhtAlpha = LVItemEhtNr.SubItems(2).Text
                        Exit For
                    End If
                Next
                ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and returns its
                ' result in HSortAlphaFeldAbAusgabe, so the two shared fields must be set and read
                ' around the call in this order.
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlpha)
                SubSortAlphaFeldAb()
                HEhtAlphaAb = HSortAlphaFeldAbAusgabe

                HSuMKMiete = 0 : HSuMGSMiete = 0 : HSuMNK = 0 : HSuMMwSt = 0 : HSuGes = 0
                HAnzZahl = 0

300:
                ' Each record is opened, read into the HZal fields and closed again, so the ZAL
                ' file is not left open between records or after the loop.
                For IndZal = 1 To 1000

                    If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Exit For

                    HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                    SubZalOpen()
                    SubZalGetH()
                    FileClose(DNr6Zal)

                    ' Deleted payments (ZAL60) keep their number in the table until the house is
                    ' chosen again.
                    If HZalSKZ <> "ZAL62" Then Continue For

310:
                    ' TVKtoVer gives the Verarbeitungsart of the payment's account. When neither
                    ' RadioEinzAbrj nor RadioEinzVorj is checked, no account filter applies and
                    ' both years are listed.
                    HVKtoVer = TVKtoVer(HZalVKtoNr)
                    If RadioEinzAbrj.Checked = True And HVKtoVer <> 32 Then Continue For
                    If RadioEinzVorj.Checked = True And HVKtoVer <> 31 Then Continue For

                    ' The radio that chose the Von/Bis source also chooses the payment field, so
                    ' the billing month is compared with month bounds and the booking date with
                    ' day bounds, both inclusive.
                    If RadioEinzAbMo.Checked = True Then
                        HZalDate = CDate(HZalAbMo)
                    Else
                        HZalDate = CDate(HZalDat)
                    End If
                    If HZalDate < HVonDate Or HZalDate > HBisDate Then Continue For

320:
                    ' HText1 counts days since HDate1900 and rises with the booking date. HText2
                    ' counts days left to HDate2100 and falls as the date rises. Appending HText1
                    ' to the tenant number in column 0 keeps each tenant's payments together in
                    ' date order.
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                    HText1 = FunNumDru60(HNumI)
                    HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                    HText2 = FunNumDru60(HNumI)

                    LVItemAnzeige = ListViewAnzeige.Items.Add(HEhtNr12 & HText1)           '  0
                    LVItemAnzeige.SubItems.Add(HEhtNr12)                                   '  1
                    LVItemAnzeige.SubItems.Add(HEhtAlpha)                                  '  2
                    LVItemAnzeige.SubItems.Add(HZalDat)                                    '  3
                    LVItemAnzeige.SubItems.Add(HZalAbMo)                                   '  4
                    LVItemAnzeige.SubItems.Add(Trim(HZalText1) & Space(1) & Trim(HZalText2) & Space(1) & Trim(HZalText3)) '  5
                    HFunAnz1 = HZalVKtoNr
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))                         '  6
                    HNumD = HZalMKMiete
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))                         '  7
                    HNumD = HZalMGSMiete
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))                         '  8
                    HNumD = HZalMNK + HZalMHz
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))                         '  9

330:
                    LVItemAnzeige.SubItems.Add(HEhtNr12Ab & HText1)                        ' 10
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlpha) & HText1)                   ' 11
                    LVItemAnzeige.SubItems.Add(HEhtAlphaAb & HText1)                       ' 12
                    LVItemAnzeige.SubItems.Add(HText1)                                     ' 13
                    LVItemAnzeige.SubItems.Add(HText2)                                     ' 14
                    ' Months left until HDate2100 give a falling billing-month key. Column 25
                    ' below counts months since HDate1900 as the rising one.
                    HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                    LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))                         ' 15
                    HNumD = HZalMMwSt
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))                         ' 16
                    HFunAnz1 = HZalVKtoNr
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))                         ' 17
                    ' 100 minus the account gives a reversed account key: account 31 gives 69 and
                    ' account 32 gives 68.
                    HFunAnz1 = 100 - HZalVKtoNr
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))                         ' 18

340:
                    ' For each of the three amounts, one rising key and one falling key are added:
                    ' columns 19/20 for Kaltmiete, 21/22 for Gar./Stpl. and 23/24 for NK plus Hzg.
                    ' Both Sub calls return in HSortBetrAusgabeStr, so it is read right after each
                    ' call.
                    For Each HBetr As Decimal In {HZalMKMiete, HZalMGSMiete, HZalMNK + HZalMHz} ' 19 - 24
                        HSortBetrAuf = HBetr
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                        HSortBetrAb = HBetr
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    Next

                    HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                    LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))                         ' 25

350:
                    ' The row total also counts HZalAusl and HZalKaut, which have no column of
                    ' their own, but it does not count HZalMMwSt from column 16.
                    HNumD = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))                         ' 26
                    HSortBetrAuf = HNumD
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)                        ' 27
                    HSortBetrAb = HNumD
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)                        ' 28
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)                        ' 29

                    HSuMKMiete = HSuMKMiete + HZalMKMiete
                    HSuMGSMiete = HSuMGSMiete + HZalMGSMiete
                    HSuMNK = HSuMNK + HZalMNK + HZalMHz
                    HSuMMwSt = HSuMMwSt + HZalMMwSt
                    ' HNumD still holds the row total from above, because the key calls in between
                    ' write only to HSortBetrAuf and HSortBetrAb.
                    HSuGes = HSuGes + HNumD
                    HAnzZahl = HAnzZahl + 1

                Next IndZal

400:
                ' Summenzeile des Mieters
                If HAnzZahl = 0 Then Continue For

                ' The sum row uses HZwSortEndeString in every date, amount and account key, with
                ' the tenant prefix kept in columns 0 and 10 to 12, so that it sorts with its own
                ' tenant under each of those keys.
                LVItemAnzeige = ListViewAnzeige.Items.Add(HEhtNr12 & HZwSortEndeString)   '  0
                LVItemAnzeige.BackColor = Color.Gainsboro
                LVItemAnzeige.SubItems.Add(HEhtNr12)                                       '  1
                LVItemAnzeige.SubItems.Add(HEhtAlpha)                                      '  2
                LVItemAnzeige.SubItems.Add(vbNullString)                                   '  3
                LVItemAnzeige.SubItems.Add(vbNullString)                                   '  4
                LVItemAnzeige.SubItems.Add("Summe " & HAnzZahl & " Zahlungen")             '  5
                LVItemAnzeige.SubItems.Add(vbNullString)                                   '  6
                LVItemAnzeige.SubItems.Add(FunNumDru72(HSuMKMiete))                        '  7
                LVItemAnzeige.SubItems.Add(FunNumDru72(HSuMGSMiete))                       '  8
                LVItemAnzeige.SubItems.Add(FunNumDru72(HSuMNK))                            '  9
                LVItemAnzeige.SubItems.Add(HEhtNr12Ab & HZwSortEndeString)                 ' 10
                LVItemAnzeige.SubItems.Add(Trim(HEhtAlpha) & HZwSortEndeString)            ' 11
                LVItemAnzeige.SubItems.Add(HEhtAlphaAb & HZwSortEndeString)                ' 12
                For Z1 = 13 To 15
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                Next
                LVItemAnzeige.SubItems.Add(FunNumDru72(HSuMMwSt))                          ' 16
                For Z1 = 17 To 25
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                Next
                LVItemAnzeige.SubItems.Add(FunNumDru72(HSuGes))                            ' 26
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)                              ' 27
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)                              ' 28
                ' no record number: SubEinzLoe and the print take this row as a sum row
                LVItemAnzeige.SubItems.Add(vbNullString)                                   ' 29

            Next IndWoh1

500:
            ' Items were added while ListViewItemSorter was Nothing, so they were not sorted one
            ' by one. Setting the comparer sorts the list once, on column 0 as given by
            ' HSortSpalte.
            HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl returns the last numbered label passed (100 to 500), which shows the section
            ' where the error happened. After the message, FileClose closes all open files and End
            ' stops the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

#Region "Drucken"

    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click

111:    On Error GoTo Fehler
        ' The dialog is only for choosing the printer. The pages themselves are drawn by the
        ' PrintDocument1 handlers, which step through the list rows using HDruZ2.
        PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = False

        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            HDruZ2 = 0              ' Index Ausgabebereich ListView
            PrintDocument1.Print()
        End If

        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Versand-Randleisten eingeben, Angaben in der Systemdatei 6 speichern
70:     On Error GoTo Fehler
        ' SysDat6 stays open while the dialog is shown and is closed after it on both OK and
        ' Cancel. On an error, the FileClose in Fehler closes it.
        SubSys6Open()                                           '   SysDat6 eröffnen
        SubSys6GetH()                                           '   SysDat6 lesen
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True        ' in cm

        ' Dateninhalt in Inch umrechnen !
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748     '  in Inch 1 Inch / 25.4 mm * 100
        ' The stored margins are millimetres, while Margins counts hundredths of an inch: 20 mm
        ' times 3.937 is 78.74, and with Option Strict Off this is stored as 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

80:     On Error GoTo Fehler
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            ' Multiplying by 0.254 turns hundredths of an inch back into millimetres. 79 becomes
            ' 20.066, and storing it back into the Integer margin rounds it to 20, which is the
            ' value saved for SysDat6.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254   '  in mm umrechnen
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' The new margins are written back only on OK. After Cancel the file keeps its old
            ' values.
            SubSys6PutH()                                       '   SysDat6 rückschreiben
        End If

        FileClose(DNr6Sys)
        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' HComDia1 is set before Show, and the call returns without waiting for H5PComDia1 to
        ' close.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

20:     On Error GoTo Fehler
        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window is placed at 10/10 and sized by HW900 and HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        ' Printing after the preview starts a new job, and BeginPrint resets the page and row
        ' counters again.
        If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
            HDruZ2 = 0              ' Index Ausgabebereich ListView
            PrintDocument1.Print()
        End If

        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' Every print job starts again at page 1 and row 0.
        SZ = 0                          '   Seitenzähler
        ' If HDruZ2 kept the row index of an earlier preview, the printed job would begin after
        ' the last row already printed and its first pages would be missing.
        HDruZ2 = 0              ' Index Ausgabebereich ListView

    End Sub

#End Region

End Class
