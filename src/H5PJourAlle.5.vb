Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Friend Class H5PJourAlle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists every payment of every house whose booking date lies in the range of the two pickers:
    ''' one row per payment (Betrag = HZalAus for an expense ZAL61, the rent parts for a tenant
    ''' payment), a row for each second and third text (SubListViewAnzeigeAufbauText23, which fixes
    ''' the 32 columns: the visible ones 1, 3, 4, 6, 8, 10, 12, 14, 16, 17, hidden sort keys, the
    ''' record number last) and a "Summe EUR" row with the MwSt and VSt totals. The labels show the
    ''' number of payments listed and of those before and after the range.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()
        ' Counts only the payments inside the range; the before and after counts and the two tax
        ' totals are fields outside this method, reset below on each rebuild.
        Dim HAnzahlZahlungen As Integer
        Try
5:
            ' The rows are cleared before the range check, so a rejected range leaves an empty
            ' list under the old columns.
            ListViewAnzeige.Items.Clear()
10:
            ' Only the date part of the picker's text counts, not the time of day.
            HEingabeDatumVonDate = Strings.Left(DTPVon.Value, 10)
            HEingabeDatumBisDate = Strings.Left(DTPBis.Value, 10)

            ' Both ends are included: a payment booked on the bis date itself is listed, and only
            ' a strictly later one counts as after the range.
            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

20:
            ' The columns are rebuilt on every call, 32 in all; a zero-width column in front of
            ' most visible ones carries that column's sort key, and columns 18 to 31 hold further
            ' hidden keys and the record number.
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

            ' With no sorter the rows stay in file order while they are added; the sorter is
            ' attached once at the end and sorts them in one go.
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
            ' Records are numbered from 1; a file of 1250 bytes gives 2 full records and its last
            ' 250 bytes are not read, and an empty file gives no pass, leaving only the sum row.
            For IndZalAnf = 1 To IndZalEnd Step 1

                ' HZalSatzNr is set before the file is opened and read, and it is also the number
                ' later written into the last column.
                HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                ' Closed right after the read, so Continue For never leaves it open.
                FileClose(DNr6Zal)

                ' Empty records are skipped.
                If HZalSKZ = "ZAL60" Then Continue For

                ' Payments outside the range are only counted for the labels.
                HZalDatumDate = HZalDat
                ' The before and after counts take in payments of every type except ZAL60 records,
                ' because the ZAL60 test comes first.
                If HZalDatumDate < HEingabeDatumVonDate Then
                    HAnzahlVorVonDatum = HAnzahlVorVonDatum + 1
                    Continue For
                End If
                If HZalDatumDate > HEingabeDatumBisDate Then
                    HAnzahlNachBisDatum = HAnzahlNachBisDatum + 1
                    Continue For
                End If

120:
                HAnzahlZahlungen = HAnzahlZahlungen + 1
                ' An expense carries its amount in HZalAus, a tenant payment in its rent parts.
                If HZalSKZ = "ZAL61" Then
                    Hilf2 = HZalAus
                Else
                    ' Any code other than ZAL61 takes the sum of the four rent parts; for example
                    ' 500 + 20 + 150 + 80 gives a Betrag of 750.
                    Hilf2 = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz
                End If
                ' MwSt and VSt are added for every listed payment, whatever its type; Betrag
                ' itself is not totalled, so the sum row leaves that column empty.
                HSuMWStBetr = HSuMWStBetr + HZalMMwSt
                HSuVStBetr = HSuVStBetr + HZalAusVSt

                ' The flat key is built before the row so that both flat columns below can use it.
                HFunAnz1 = HZalEhtNr1 : HFunAnz2 = HZalEhtNr2 : HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

130:
                ' The subitems follow the column order built above and the order of
                ' SubListViewAnzeigeAufbauText23, so a text row sorts with its payment.
                HNumI = DateDiff(DateInterval.Day, HDate1900, HZalDatumDate)
                ' Column 0 holds the day count from HDate1900 as the date key, while the visible
                ' Datum column shows HZalDat as stored.
                LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add(HZalDat)

                ' DateDiff in months counts the month boundaries from HDate1900, so every day of
                ' one Ab-Mo month gives the same key.
                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add(HZalAbMo)

                LVItemAnzeige.SubItems.Add(HZalText1)

                ' Each sort routine returns its result in HSortBetrAusgabeStr, read at once.
                HSortBetrAuf = Hilf2
                SubSortBetrAuf(HSortBetrAuf)
                ' Each amount gets its key in the hidden column in front of it and its printed
                ' value in the visible column after it.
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

                ' The house number goes in twice, as hidden key and as visible Haus; the account
                ' number below does the same and adds its short name.
                HFunAnz1 = HZalObjNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                ' Only a tenant payment belongs to a flat; an expense sorts after them.
                If HZalSKZ = "ZAL62" Then
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                Else
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                End If

                HFunAnz1 = HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                ' Columns 18 and 19 repeat the first text and the account short name, so a text
                ' row that carries the same values there sorts with its payment.
                LVItemAnzeige.SubItems.Add(HZalText1)
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

140:
                ' Counting days from the booking date up to HDate2100 reverses the order: a
                ' payment two days later gets a key two smaller, so an ascending sort on this
                ' column lists the newest first.
                HNumI = DateDiff(DateInterval.Day, HZalDatumDate, HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = DateDiff(DateInterval.Day, CDate(HZalAbMo), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' SubSortBetrAb writes to the same HSortBetrAusgabeStr as SubSortBetrAuf, so its
                ' result too is added before the next call.
                HSortBetrAb = Hilf2
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HZalMMwSt
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HZalAusVSt
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                ' Subtracting from 1000 for the house, 1000 and 100 for the flat parts and 100 for
                ' the account turns rising numbers into falling keys; houses 7 and 12 give 993 and
                ' 988.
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

                ' The record number in the last column is what SubJourLoe reads.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

150:
                ' A text row is added only when FunAlphaFeldPruefen accepts the text, and the
                ' second text comes before the third, each right after the rows already added for
                ' this payment.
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
            ' any other zero-width column gets HZwSortEndeString, and any other visible column
            ' gets an empty cell.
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
            ' The three counts together make up every record in the file not marked ZAL60.
            LblAnzahl.Text = "Anzahl Zahlungen " & HAnzahlZahlungen.ToString
            LblVorVonDatum.Text = "Zahlungen vor dem von-Datum " & HAnzahlVorVonDatum.ToString
            LblNachBisDatum.Text = "Zahlungen nach dem bis-Datum " & HAnzahlNachBisDatum.ToString

            'sortiert wird nach dem ersten sichtbaren Feld
            HSortSpalte = 0
            ' HSortSpalte is set before the sorter is attached, because attaching it sorts the
            ' list at once; the ▲ marks the Datum heading.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text &= "▲"

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' A failure is reported with the last numbered label passed, then all files are closed
            ' and End ends the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeu.Click
        SubListViewAnzeigeAufbau()
    End Sub

    Private Sub LblVonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVonHilfe.Click
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        Hilfe = Hilfe & vbNewLine & "Mit >Anzeige neu< werden die Zahlungen des Zeitraums angezeigt."
        ' The popup appears 100 to the right and 20 below the von label's top-left corner,
        ' converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, LblVon.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub MnuJourAlleLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlleLoe.Click
        SubJourLoe()
    End Sub

    Private Sub MnuJourAlleEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlleEnde.Click
        ' FileClose with no argument closes every file opened with FileOpen before the window
        ' closes.
        FileClose()
        Close()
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
            ' The preview uses the same PrintDocument1 as Drucken, so both go through BeginPrint
            ' and PrintPage.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            ' Only when the preview dialog returns OK is the document also sent to the printer.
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
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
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
        ' The heading is rebuilt on every page from the first ten characters of each picker's
        ' current value.
        HTextUeb1 = "Journal alle Häuser, Buchungsdatum " &
            Strings.Left(DTPVon.Value, 10) & " - " & Strings.Left(DTPBis.Value, 10)
        SubDruListViewSeite(e, ListViewAnzeige, False)
    End Sub

End Class
