Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' Zusatzauswertungen: lists over all tenants in the ListViewZus overlay, closed by "schließen".
''' </summary>
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Auswertetabelle füllen: computes the settlement of every tenant by selecting each row in
    ''' turn (SubAbr4Woh1 runs for it), so that sub-items 29, 31 and 32 hold every tenant's result,
    ''' costs and new advance, TEhtVKtoBetrag the amounts per tenant and account and TVKtoEht per
    ''' account (1) the expenses, (2) the distributed amounts, (3) their VAT, (4) the difference.
    ''' Then the selection is restored.
    ''' </summary>
    Private Sub SubAbr4InternAlle()
        Dim HIndexAlt As Integer
        Dim HZeile As Integer

10:
        Try
            ' ReDim discards the totals of an earlier run, so repeated calls do not add up. Column
            ' 1 keeps the expenses, and column 4 starts with them until the difference is
            ' computed.
            ReDim TVKtoEht(99, 4)
            For ZVKto1 = 1 To 99
                TVKtoEht(ZVKto1, 1) = TVKtoAbr2(ZVKto1, 1)
                TVKtoEht(ZVKto1, 4) = TVKtoAbr2(ZVKto1, 1)
            Next
            ' With no tenants the routine leaves before the flag is set, so TVKtoEht holds only
            ' the expenses and TEhtVKtoBetrag is not resized.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            HIndexAlt = -1
            ' Only the first selected row is remembered for restoring the selection.
            If ListViewEhtNr.SelectedIndices.Count > 0 Then HIndexAlt = ListViewEhtNr.SelectedIndices(0)
            ' One row per list row, indexed by position; SubAbr4AbrZeilen writes it through
            ' LVItemEhtNr.Index. The list must not change between this fill and the lists that
            ' read it.
            ReDim TEhtVKtoBetrag(ListViewEhtNr.Items.Count - 1, 99)
            Me.Cursor = Cursors.WaitCursor
20:
            ' While the flag is True, each SubAbr4AbrZeilen run records its amounts. The flag is
            ' reset after the loop and in the Catch, so a later single selection does not add to
            ' the totals again.
            HAbr4InternAlleJN = True
            For HZeile = 0 To ListViewEhtNr.Items.Count - 1
                ' Setting Selected raises ListViewEhtNr_SelectedIndexChanged, which runs
                ' SubAbr4Woh1 for this row; an already selected row is deselected first.
                If ListViewEhtNr.Items(HZeile).Selected Then ListViewEhtNr.Items(HZeile).Selected = False
                ListViewEhtNr.Items(HZeile).Selected = True
            Next
            HAbr4InternAlleJN = False
30:
            For ZVKto1 = 1 To 99
                ' The difference is the expenses minus the amounts distributed to all tenants. For
                ' example, 1200.00 − 1199.99 = 0.01, left over from rounding each tenant's share.
                TVKtoEht(ZVKto1, 4) = TVKtoEht(ZVKto1, 1) - TVKtoEht(ZVKto1, 2)
            Next
40:
            'vorige Auswahl wiederherstellen
            If HIndexAlt >= 0 Then
                ' Selecting the earlier row again runs its settlement with the flag False, so the
                ' form shows that tenant's figures again rather than the last row's.
                If ListViewEhtNr.Items(HIndexAlt).Selected Then ListViewEhtNr.Items(HIndexAlt).Selected = False
                ListViewEhtNr.Items(HIndexAlt).Selected = True
            Else
                ' Without an earlier selection, the selection made by the loop is removed.
                ListViewEhtNr.SelectedItems.Clear()
            End If
            ' The cursor is reset only on the normal path; the error path ends the program.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            HAbr4InternAlleJN = False
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4InternAlle !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' True for an account whose expenses are distributed to the tenants (not 31, 32 = payments of
    ''' the tenants, 40 = ohne Aufteilung).
    ''' </summary>
    Private Function FunAbr4KostenKonto(ByVal HKtoNr As Short) As Boolean
        FunAbr4KostenKonto = False
        ' Accounts excluded by TVKto51 are left out here as they are in SubAbr4AbrZeilen, so the
        ' control lists show the same accounts that got cost lines.
        If TVKto51(HKtoNr) = False Then Exit Function
        Select Case TVKtoVer(HKtoNr)
            ' These are exactly the key types that SubAbr4AbrZeilen distributes; types 10 to 14,
            ' 29, 30 and above 28 except 61 to 63 are not. A new key type must be added in both
            ' places.
            Case 1 To 9, 15 To 28, 61 To 63
                FunAbr4KostenKonto = True
        End Select
    End Function

    ''' <summary>
    ''' Number from a list cell written by FunNumDru72 (0 when empty).
    ''' </summary>
    Private Function FunAbr4Betrag(ByVal HText As String) As Decimal
        ' IsNumeric and CDec both follow the current culture's number format. Any text they
        ' reject, including an empty cell, counts as 0 instead of raising an error.
        HText = VB.Trim(HText)
        If IsNumeric(HText) Then
            FunAbr4Betrag = CDec(HText)
        Else
            FunAbr4Betrag = 0
        End If
    End Function

    ''' <summary>
    ''' Clears ListViewZus for a new evaluation and sets its first two columns (Woh., Mieter).
    ''' </summary>
    Private Sub SubAbr4ZusStart(ByVal HSpalte2 As String)
        ' The sorter is removed before the rows are cleared, so new rows keep the order in which
        ' they are added.
        ListViewZus.ListViewItemSorter = Nothing
        ListViewZus.Items.Clear()
        ListViewZus.Columns.Clear()
        ListViewZus.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
        ListViewZus.Columns.Add(HSpalte2, HW250, HorizontalAlignment.Left)
    End Sub

    ''' <summary>
    ''' New row of ListViewZus with the unit number and the name of the tenant's row LVItemEhtNr.
    ''' </summary>
    Private Sub SubAbr4ZusZeileEht()
        ' The unit number comes from sub-item 1 and the name from sub-item 5 of LVItemEhtNr. The
        ' caller must set LVItemEhtNr first and then appends its own cells to LVItemZus.
        LVItemZus = ListViewZus.Items.Add(LVItemEhtNr.SubItems(1).Text)
        LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(5).Text)
    End Sub

    ''' <summary>
    ''' New total row (Gainsboro) of ListViewZus.
    ''' </summary>
    Private Sub SubAbr4ZusZeileSumme(ByVal HText As String)
        ' LVItemZus is left on the new row, so the caller appends the total cells after the text
        ' cell.
        LVItemZus = ListViewZus.Items.Add(vbNullString)
        LVItemZus.BackColor = Color.Gainsboro
        LVItemZus.ForeColor = Color.Black
        LVItemZus.SubItems.Add(HText)
    End Sub

    ''' <summary>
    ''' Shows the overlay with its heading HTextUebZus over the settlement.
    ''' </summary>
    Private Sub SubAbr4ZusAnzeigen()
        LblListViewZus.Text = HTextUebZus
        LblListViewZus.Visible = True
        ButtonListViewZusEnde.Visible = True
        ListViewZus.Visible = True
        ' Each BringToFront moves its control to the top, so the list, brought last, ends up in
        ' front of the label and the button.
        LblListViewZus.BringToFront()
        ButtonListViewZusEnde.BringToFront()
        ListViewZus.BringToFront()
    End Sub

    Private Sub MnuAbr4ZusKontrolleSummen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusKontrolleSummen.Click
        ' SubAbr4ZusKontrolleSummen reads only TVKtoEht, so the table is rebuilt for all tenants
        ' first. The per-tenant lists read TEhtVKtoBetrag and the sub-items 29, 31 and 32, which
        ' are valid only after such a run for the current list.
        SubAbr4InternAlle() 'Auswertetabelle füllen
        SubAbr4ZusKontrolleSummen()
    End Sub

    ''' <summary>
    ''' Kontrolle der Aufteilungen, nur Summen: per account the expenses against the amounts
    ''' distributed to all tenants.
    ''' </summary>
    Private Sub SubAbr4ZusKontrolleSummen()
        ' Indexes 1 to 4 hold the column totals in the same order as the TVKtoEht columns.
        Dim HSu(4) As Decimal

10:
        Try
            HTextUebZus = "Kontrolle der Aufteilungen, nur Summen, Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString
            ' This is the same reset as SubAbr4ZusStart, but with account columns instead of the
            ' tenant columns.
            ListViewZus.ListViewItemSorter = Nothing
            ListViewZus.Items.Clear()
            ListViewZus.Columns.Clear()
            ListViewZus.Columns.Add("Konto", HW75, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Bezeichnung", HW210, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Kurzbez.", HW90, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Ausgaben", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("aufgeteilt", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("VorSt. aufgeteilt", HW150, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Differenz", HW126, HorizontalAlignment.Right)
20:
            For ZVKto1 = 1 To 99
                If FunAbr4KostenKonto(ZVKto1) = False Then Continue For
                ' An account that had neither expenses nor distributed amounts gets no row.
                If TVKtoEht(ZVKto1, 1) = 0 And TVKtoEht(ZVKto1, 2) = 0 Then Continue For
                LVItemZus = ListViewZus.Items.Add(CStr(ZVKto1))
                LVItemZus.SubItems.Add(VB.Trim(TVKtoKurz(ZVKto1)))
                LVItemZus.SubItems.Add(VB.Trim(TVerTK8(TVKtoVer(ZVKto1))))
                ' The four amounts are expenses, distributed amounts, distributed VAT and
                ' difference; each is also added to its column total.
                For Z2 = 1 To 4
                    HNumD = TVKtoEht(ZVKto1, Z2)
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HSu(Z2) = HSu(Z2) + HNumD
                Next
            Next
30:
            LVItemZus = ListViewZus.Items.Add(vbNullString)
            LVItemZus.BackColor = Color.Gainsboro
            LVItemZus.ForeColor = Color.Black
            LVItemZus.SubItems.Add("Summe")
            ' The empty cell keeps the totals under the amount columns.
            LVItemZus.SubItems.Add(vbNullString)
            For Z2 = 1 To 4
                HNumD = HSu(Z2)
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            Next
            SubAbr4ZusAnzeigen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusKontrolleSummen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Kontrolle der Aufteilungen für alle Mieter: one row per tenant and one column per account
    ''' with the distributed amounts, then the totals against the expenses.
    ''' </summary>
    Private Sub SubAbr4ZusKontrolleWohnungen()
        ' Maps each amount column, counted from 1, to its account number, so the tenant rows and
        ' the total rows use the same column order.
        Dim TSpalteKto(99) As Short     'Konto-Nr. je Betragsspalte
        Dim HAnzSpalten As Short
        Dim HSu As Decimal
        Dim HSuAusgaben As Decimal
        Dim HZeile As Integer

10:
        Try
            HTextUebZus = "Kontrolle der Aufteilungen für alle Mieter, Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString
            SubAbr4ZusStart("Mieter")
            HAnzSpalten = 0
            For ZVKto1 = 1 To 99
                If FunAbr4KostenKonto(ZVKto1) = False Then Continue For
                ' Same account filter as SubAbr4ZusKontrolleSummen, so both lists show the same
                ' accounts.
                If TVKtoEht(ZVKto1, 1) = 0 And TVKtoEht(ZVKto1, 2) = 0 Then Continue For
                HAnzSpalten = HAnzSpalten + 1
                TSpalteKto(HAnzSpalten) = ZVKto1
                ListViewZus.Columns.Add(VB.Trim(TVKtoKurz(ZVKto1)), HW126, HorizontalAlignment.Right)
            Next
            ListViewZus.Columns.Add("Summe", HW126, HorizontalAlignment.Right)
20:
            For HZeile = 0 To ListViewEhtNr.Items.Count - 1
                ' LVItemEhtNr is a shared field; after this loop it points to the last tenant row,
                ' not to the selected one.
                LVItemEhtNr = ListViewEhtNr.Items(HZeile)
                SubAbr4ZusZeileEht()
                HSu = 0
                For Z2 = 1 To HAnzSpalten
                    ' HZeile is the same row position that SubAbr4AbrZeilen used as the index when
                    ' it filled the table.
                    HNumD = TEhtVKtoBetrag(HZeile, TSpalteKto(Z2))
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HSu = HSu + HNumD
                Next
                HNumD = HSu
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            Next
30:
            ' The first total row adds the distributed amounts per account, and HSu keeps their
            ' grand total for the difference row.
            SubAbr4ZusZeileSumme("Summe aufgeteilt")
            HSu = 0
            For Z2 = 1 To HAnzSpalten
                HNumD = TVKtoEht(TSpalteKto(Z2), 2)
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HSu = HSu + HNumD
            Next
            HNumD = HSu
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            SubAbr4ZusZeileSumme("Ausgaben")
            HSuAusgaben = 0
            For Z2 = 1 To HAnzSpalten
                HNumD = TVKtoEht(TSpalteKto(Z2), 1)
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HSuAusgaben = HSuAusgaben + HNumD
            Next
            HNumD = HSuAusgaben
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))

            ' The last cell is total expenses minus total distributed, computed from the two sums
            ' above rather than by adding the per-account differences.
            SubAbr4ZusZeileSumme("Differenz")
            For Z2 = 1 To HAnzSpalten
                HNumD = TVKtoEht(TSpalteKto(Z2), 4)
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            Next
            HNumD = HSuAusgaben - HSu
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            SubAbr4ZusAnzeigen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusKontrolleWohnungen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Liste der Abrechnungsergebnisse: per tenant the costs, the advance payments and the
    ''' result (positive = Nachzahlung), with a total row.
    ''' </summary>
    Private Sub SubAbr4ZusListeAbrErgebnisse()
        Dim HKosten As Decimal
        Dim HErgebnis As Decimal
        Dim HSuKosten As Decimal
        Dim HSuErgebnis As Decimal
        Dim HZeile As Integer

10:
        Try
            HTextUebZus = "Liste der Abrechnungsergebnisse, Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString
            SubAbr4ZusStart("Mieter")
            ' The period, days and amounts are copied from the tenant list; nothing is
            ' recalculated here.
            ListViewZus.Columns.Add("von", HW105, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("bis", HW105, HorizontalAlignment.Center)
            ListViewZus.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Kosten", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Vorauszahlungen", HW150, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Ergebnis", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(vbNullString, HW105, HorizontalAlignment.Left)
20:
            For HZeile = 0 To ListViewEhtNr.Items.Count - 1
                LVItemEhtNr = ListViewEhtNr.Items(HZeile)
                SubAbr4ZusZeileEht()
                ' Sub-items 8, 9 and 10 (from, to, days) are copied as text without parsing.
                LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(8).Text)
                LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(9).Text)
                LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(10).Text)
                ' Costs (sub-item 31) and the signed result (sub-item 29) are parsed back from the
                ' text written by SubAbr4AbrZeilen and SubAbr4Abschluss. A row never settled
                ' yields 0 for both.
                HKosten = FunAbr4Betrag(LVItemEhtNr.SubItems(31).Text)
                HErgebnis = FunAbr4Betrag(LVItemEhtNr.SubItems(29).Text)
                HNumD = HKosten
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                ' The advances are derived, not read: result = costs − advances, so advances =
                ' costs − result. With 1500.00 of costs and a result of 300.00 this gives 1200.00,
                ' including the VAT of the advances for commercial tenants.
                HNumD = HKosten - HErgebnis
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HErgebnis
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                If HErgebnis > 0 Then
                    LVItemZus.SubItems.Add("Nachzahlung")
                ElseIf HErgebnis < 0 Then
                    LVItemZus.SubItems.Add("Guthaben")
                Else
                    LVItemZus.SubItems.Add(vbNullString)
                End If
                ' The totals start at 0 as local Decimals, so each call starts fresh.
                HSuKosten = HSuKosten + HKosten
                HSuErgebnis = HSuErgebnis + HErgebnis
            Next
30:
            SubAbr4ZusZeileSumme("Summe")
            ' Three empty cells cover the von, bis and Tage columns.
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)
            LVItemZus.SubItems.Add(vbNullString)
            HNumD = HSuKosten
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuKosten - HSuErgebnis
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuErgebnis
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            LVItemZus.SubItems.Add(vbNullString)
            SubAbr4ZusAnzeigen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusListeAbrErgebnisse !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Liste der Personentage: per tenant the person-days of the person types 1, 2 and 3 (days
    ''' times persons of a, b and c, sub-items 11 to 28 of the tenant list), with the totals.
    ''' </summary>
    Private Sub SubAbr4ZusPersTage()
        Dim HPersTT As Decimal
        Dim HZeile As Integer
        Dim HGruppe As Short

10:
        Try
            HTextUebZus = "Liste der Personentage, Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString
            SubAbr4ZusStart("Mieter")
            ListViewZus.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ' The headings are the key names of types 5, 6 and 7, the person keys of
            ' SubAbr4AbrZeilen.
            ListViewZus.Columns.Add(VB.Trim(TVerTK8(5)), HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(VB.Trim(TVerTK8(6)), HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add(VB.Trim(TVerTK8(7)), HW126, HorizontalAlignment.Right)
20:
            For HZeile = 0 To ListViewEhtNr.Items.Count - 1
                LVItemEhtNr = ListViewEhtNr.Items(HZeile)
                SubAbr4ZusZeileEht()
                LVItemZus.SubItems.Add(LVItemEhtNr.SubItems(10).Text)
                For HGruppe = 0 To 2
                    HPersTT = 0
                    'a, b, c: Tage in 11 + 6 * Gruppe + 2 * n, Personen eine Spalte dahinter
                    For Z2 = 11 + 6 * HGruppe To 15 + 6 * HGruppe Step 2
                        HPersTT = HPersTT + FunAbr4Betrag(LVItemEhtNr.SubItems(Z2).Text) * FunAbr4Betrag(LVItemEhtNr.SubItems(Z2 + 1).Text)
                    Next
                    HNumD = HPersTT
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                Next
            Next
30:
            SubAbr4ZusZeileSumme("Summe")
            LVItemZus.SubItems.Add(vbNullString)
            ' The totals are the house sums used as the person keys' basis, not sums of the rows
            ' shown.
            HNumD = HEhtSuPers1TT
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSuPers2TT
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEhtSuPers3TT
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            SubAbr4ZusAnzeigen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusPersTage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Reads the record of the tenant's row LVItemEhtNr (sub-item 7 = record number).
    ''' </summary>
    Private Sub SubAbr4ZusEhtLesen()
        ' Sub-item 7 holds the record number. If it is not numeric, a message is shown and nothing
        ' is read, so the HEht* fields keep the values of the record read before and the caller
        ' goes on with them.
        HText1 = LVItemEhtNr.SubItems(7).Text
        If IsNumeric(HText1) = False Then
            MsgBox("interner Fehler in H5PAbr4.SubAbr4ZusEhtLesen ! ", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If
        HEhtSatzNr = CInt(HText1)
        ' Each call opens the file, reads the record into the HEht* fields and closes the file
        ' again. This overwrites the fields of the tenant currently shown in the settlement.
        SubEhtOpen()
        SubEhtGetH()
        FileClose(DNr6Eht)
    End Sub

    ''' <summary>
    ''' Liste der Zählerstände of meter HAnzeigeZusZaehler (1 to 5): per tenant the meter number,
    ''' start, end and consumption, with the totals of SubListViewEhtNrFuellen.
    ''' </summary>
    Private Sub SubAbr4ZusZaehler15()
        Dim HZaehlerNr As String = Nothing
        Dim HAnf As Decimal
        Dim HEnd As Decimal
        Dim HSuAnf As Decimal
        Dim HSuEnd As Decimal
        Dim HZeile As Integer

10:
        Try
            ' Picks the meter's label and the house totals; any other value shows a message and
            ' leaves before the list is touched.
            Select Case HAnzeigeZusZaehler
                Case 1 : HText2 = HObjKBezZ1 : HSuAnf = HEhtSuZ1Anf : HSuEnd = HEhtSuZ1End
                Case 2 : HText2 = HObjKBezZ2 : HSuAnf = HEhtSuZ2Anf : HSuEnd = HEhtSuZ2End
                Case 3 : HText2 = HObjKBezZ3 : HSuAnf = HEhtSuZ3Anf : HSuEnd = HEhtSuZ3End
                Case 4 : HText2 = HObjKBezZ4 : HSuAnf = HEhtSuZ4Anf : HSuEnd = HEhtSuZ4End
                Case 5 : HText2 = HObjKBezZ5 : HSuAnf = HEhtSuZ5Anf : HSuEnd = HEhtSuZ5End
                Case Else
                    MsgBox("falsche Vorgabe für die Routine SubAbr4ZusZaehler15 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
            End Select
            HText2 = VB.Trim(HText2)
            ' A meter without a label is named by its number, such as "Zähler 3".
            If HText2 = "" Then HText2 = "Zähler " & HAnzeigeZusZaehler
            HTextUebZus = "Liste der Zählerstände " & HText2 & ", Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString
            SubAbr4ZusStart("Mieter")
            ListViewZus.Columns.Add("Zähler-Nr.", HW150, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Anfang", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Ende", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Verbrauch", HW126, HorizontalAlignment.Right)
20:
            For HZeile = 0 To ListViewEhtNr.Items.Count - 1
                LVItemEhtNr = ListViewEhtNr.Items(HZeile)
                ' The meter numbers and readings are not kept in the tenant list, so each tenant's
                ' record is read from the file.
                SubAbr4ZusEhtLesen()
                Select Case HAnzeigeZusZaehler
                    Case 1 : HZaehlerNr = HEhtZ1Nr : HAnf = HEhtZ1Anf : HEnd = HEhtZ1End
                    Case 2 : HZaehlerNr = HEhtZ2Nr : HAnf = HEhtZ2Anf : HEnd = HEhtZ2End
                    Case 3 : HZaehlerNr = HEhtZ3Nr : HAnf = HEhtZ3Anf : HEnd = HEhtZ3End
                    Case 4 : HZaehlerNr = HEhtZ4Nr : HAnf = HEhtZ4Anf : HEnd = HEhtZ4End
                    Case 5 : HZaehlerNr = HEhtZ5Nr : HAnf = HEhtZ5Anf : HEnd = HEhtZ5End
                End Select
                SubAbr4ZusZeileEht()
                LVItemZus.SubItems.Add(VB.Trim(HZaehlerNr))
                HNumD = HAnf
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HEnd
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                ' Consumption is end minus start for each tenant; the total row uses the house
                ' sums instead.
                HNumD = HEnd - HAnf
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            Next
30:
            SubAbr4ZusZeileSumme("Summe")
            ' The empty cell sits under the meter-number column.
            LVItemZus.SubItems.Add(vbNullString)
            HNumD = HSuAnf
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuEnd
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuEnd - HSuAnf
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            SubAbr4ZusAnzeigen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusZaehler15 !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Liste der Zählerstände of the meter group HAnzeigeZusZaehler (123, 234 or 345): per tenant
    ''' the numbers of the three meters and the sums of their start and end readings and
    ''' consumption, with the group totals of SubListViewEhtNrFuellen.
    ''' </summary>
    Private Sub SubAbr4ZusZaehlerGruppen()
        Dim HSuAnf As Decimal
        Dim HSuEnd As Decimal
        Dim HZeile As Integer

10:
        Try
            Select Case HAnzeigeZusZaehler
                Case 123 : HText2 = HObjKBezZ123 : HSuAnf = HEhtSuZ123Anf : HSuEnd = HEhtSuZ123End
                Case 234 : HText2 = HObjKBezZ234 : HSuAnf = HEhtSuZ234Anf : HSuEnd = HEhtSuZ234End
                Case 345 : HText2 = HObjKBezZ345 : HSuAnf = HEhtSuZ345Anf : HSuEnd = HEhtSuZ345End
                Case Else
                    MsgBox("falsche Vorgabe für die Routine SubAbr4ZusZaehlerGruppen !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
            End Select
            HText2 = VB.Trim(HText2)
            ' Without a label the group's three digits are joined with plus signs, so 234 becomes
            ' "Zähler 2+3+4".
            If HText2 = "" Then HText2 = "Zähler " & Strings.Left(CStr(HAnzeigeZusZaehler), 1) & "+" & Mid(CStr(HAnzeigeZusZaehler), 2, 1) & "+" & Strings.Right(CStr(HAnzeigeZusZaehler), 1)
            HTextUebZus = "Liste der Zählerstände " & HText2 & ", Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString
            SubAbr4ZusStart("Mieter")
            ListViewZus.Columns.Add("Zähler-Nr.", HW240, HorizontalAlignment.Left)
            ListViewZus.Columns.Add("Anfang", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Ende", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Verbrauch", HW126, HorizontalAlignment.Right)
20:
            For HZeile = 0 To ListViewEhtNr.Items.Count - 1
                LVItemEhtNr = ListViewEhtNr.Items(HZeile)
                SubAbr4ZusEhtLesen()
                Select Case HAnzeigeZusZaehler
                    Case 123
                        ' The three meter numbers are joined with " / ", and the readings of the
                        ' three meters are added for start and end.
                        HText1 = VB.Trim(HEhtZ1Nr) & " / " & VB.Trim(HEhtZ2Nr) & " / " & VB.Trim(HEhtZ3Nr)
                        Hilf1 = HEhtZ1Anf + HEhtZ2Anf + HEhtZ3Anf
                        Hilf2 = HEhtZ1End + HEhtZ2End + HEhtZ3End
                    Case 234
                        HText1 = VB.Trim(HEhtZ2Nr) & " / " & VB.Trim(HEhtZ3Nr) & " / " & VB.Trim(HEhtZ4Nr)
                        Hilf1 = HEhtZ2Anf + HEhtZ3Anf + HEhtZ4Anf
                        Hilf2 = HEhtZ2End + HEhtZ3End + HEhtZ4End
                    Case 345
                        HText1 = VB.Trim(HEhtZ3Nr) & " / " & VB.Trim(HEhtZ4Nr) & " / " & VB.Trim(HEhtZ5Nr)
                        Hilf1 = HEhtZ3Anf + HEhtZ4Anf + HEhtZ5Anf
                        Hilf2 = HEhtZ3End + HEhtZ4End + HEhtZ5End
                End Select
                SubAbr4ZusZeileEht()
                LVItemZus.SubItems.Add(HText1)
                HNumD = Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                HNumD = Hilf2 - Hilf1
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            Next
30:
            SubAbr4ZusZeileSumme("Summe")
            LVItemZus.SubItems.Add(vbNullString)
            HNumD = HSuAnf
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuEnd
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuEnd - HSuAnf
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            SubAbr4ZusAnzeigen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusZaehlerGruppen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Liste der neuen Vorauszahlungen: per tenant the monthly advance of the tenant record (NK +
    ''' Heizung) against the new one of the settlement (sub-item 32), with the totals. Tenants who
    ''' moved out get no new advance.
    ''' </summary>
    Private Sub SubAbr4ZusNeueVoraus()
        Dim HAlt As Decimal
        Dim HNeu As Decimal
        Dim HSuAlt As Decimal
        Dim HSuNeu As Decimal
        Dim HZeile As Integer

10:
        Try
            HTextUebZus = "Liste der neuen Vorauszahlungen, Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString
            SubAbr4ZusStart("Mieter")
            ListViewZus.Columns.Add("bisher mtl.", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("neu mtl.", HW126, HorizontalAlignment.Right)
            ListViewZus.Columns.Add("Differenz", HW126, HorizontalAlignment.Right)
20:
            For HZeile = 0 To ListViewEhtNr.Items.Count - 1
                LVItemEhtNr = ListViewEhtNr.Items(HZeile)
                ' The current monthly advance is not kept in the list, so each tenant's record is
                ' read to get it.
                SubAbr4ZusEhtLesen()
                ' The current advance is the monthly amount for other costs plus heating from the
                ' record.
                HAlt = HEhtMLNK + HEhtMLHz
                SubAbr4ZusZeileEht()
                HNumD = HAlt
                LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                ' Tenants without a new advance are also left out of both totals, so the totals
                ' compare only tenants who stay.
                If VB.Trim(LVItemEhtNr.SubItems(32).Text) = "" Then
                    'ausgezogen: keine neue Vorauszahlung
                    LVItemZus.SubItems.Add(vbNullString)
                    LVItemZus.SubItems.Add(vbNullString)
                Else
                    HNeu = FunAbr4Betrag(LVItemEhtNr.SubItems(32).Text)
                    HNumD = HNeu
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    ' A positive difference means a higher advance: from 100.00 to 125.00 gives
                    ' +25.00.
                    HNumD = HNeu - HAlt
                    LVItemZus.SubItems.Add(FunNumDru72(HNumD))
                    HSuAlt = HSuAlt + HAlt
                    HSuNeu = HSuNeu + HNeu
                End If
            Next
30:
            SubAbr4ZusZeileSumme("Summe")
            HNumD = HSuAlt
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuNeu
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuNeu - HSuAlt
            LVItemZus.SubItems.Add(FunNumDru72(HNumD))
            SubAbr4ZusAnzeigen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4ZusNeueVoraus !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
