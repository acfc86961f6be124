Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums the payments of the house H6ObjNr whose booking date lies in the range of the two
    ''' pickers per HausM account into TAus and shows one row per account and a "Summe EUR" row in
    ''' ListViewAnzeige, and the summary for the VAT return (Ist-Versteuerung) in ListViewUSt.
    ''' Amounts are taken as Zahlungen erfassen stores them: gross, the MwSt inside the rent
    ''' parts, expenses with a minus sign and the Vorsteuer positive.
    ''' A tenant payment (ZAL62) is income: its rent parts, taxable when it carries MwSt
    ''' (HZalMMwSt). An expense (ZAL61) is HZalAus; it is taxable when it carries
    ''' Vorsteuer (HZalAusVSt). So the MwSt and Vorsteuer here are the totals of the two
    ''' Einzelnachweise for the same range.
    ''' TAus(Konto, n): 0 income tax-free, 1 income taxable (gross), 2 MwSt, 3 expenses tax-free,
    ''' 4 expenses taxable (gross), 5 Vorsteuer, 6 surplus, 7 number of payments.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()
        Dim HEinnahmen As Decimal
        Dim HAusgaben As Decimal
        Try
5:
            ListViewAnzeige.Items.Clear()
            ListViewUSt.Items.Clear()
10:
            ' Only the date part of the picker's text counts, not the time of day.
            HEingabeDatumVonDate = Strings.Left(DTPDatumVon.Value, 10)
            HEingabeDatumBisDate = Strings.Left(DTPDatumBis.Value, 10)

            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

20:
            ' Column 0 keeps the rows in account order, as in the other lists of the program.
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Kto.", HW45, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Kontobezeichnung", HW150, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Anz.", HW45, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Einn. stfrei EUR", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Einn. stpfl. EUR", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("MwSt. EUR", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Ausg. stfrei EUR", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Ausg. stpfl. EUR", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("VSt. EUR", HW90, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Überschuss EUR", HW126, HorizontalAlignment.Right)
            ListViewAnzeige.ListViewItemSorter = Nothing

            ListViewUSt.Columns.Clear()
            ListViewUSt.Columns.Add(vbNullString, 0)
            ListViewUSt.Columns.Add("Ist-Versteuerung", HW150, HorizontalAlignment.Left)
            ListViewUSt.Columns.Add("stfreie Einnahmen EUR", HW150, HorizontalAlignment.Right)
            ListViewUSt.Columns.Add("stpfl. Einn. netto EUR", HW150, HorizontalAlignment.Right)
            ListViewUSt.Columns.Add("MwSt. EUR", HW105, HorizontalAlignment.Right)
            ListViewUSt.Columns.Add("Ausg. mit VSt. netto EUR", HW150, HorizontalAlignment.Right)
            ListViewUSt.Columns.Add("Vorsteuer EUR", HW105, HorizontalAlignment.Right)
            ListViewUSt.Columns.Add("Zahllast EUR", HW105, HorizontalAlignment.Right)

            Me.Cursor = Cursors.WaitCursor

            ReDim TAus(99, 10)
            HSuBruStFrei = 0
            HSuBruStPfli = 0
            HSuMWStBetr = 0
            HSuVStBetr = 0
            HSuVStBru = 0

100:
            ' Each record in H6DZALM is 500 bytes long.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)

110:
            For IndZalAnf = 1 To IndZalEnd Step 1

                HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                ' Closed right after the read, so Continue For never leaves it open.
                FileClose(DNr6Zal)

                If HZalSKZ <> "ZAL61" And HZalSKZ <> "ZAL62" Then Continue For
                If HZalObjNr <> H6ObjNr Then Continue For

                HZalDatumDate = HZalDat
                If HZalDatumDate < HEingabeDatumVonDate Then Continue For
                If HZalDatumDate > HEingabeDatumBisDate Then Continue For

120:
                TAus(HZalVKtoNr, 7) = TAus(HZalVKtoNr, 7) + 1
                If HZalSKZ = "ZAL62" Then
                    Hilf2 = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz
                    If HZalMMwSt = 0 Then
                        TAus(HZalVKtoNr, 0) = TAus(HZalVKtoNr, 0) + Hilf2
                        HSuBruStFrei = HSuBruStFrei + Hilf2
                    Else
                        TAus(HZalVKtoNr, 1) = TAus(HZalVKtoNr, 1) + Hilf2
                        TAus(HZalVKtoNr, 2) = TAus(HZalVKtoNr, 2) + HZalMMwSt
                        HSuBruStPfli = HSuBruStPfli + Hilf2
                        HSuMWStBetr = HSuMWStBetr + HZalMMwSt
                    End If
                    TAus(HZalVKtoNr, 6) = TAus(HZalVKtoNr, 6) + Hilf2
                Else
                    If HZalAusVSt = 0 Then
                        TAus(HZalVKtoNr, 3) = TAus(HZalVKtoNr, 3) + HZalAus
                    Else
                        TAus(HZalVKtoNr, 4) = TAus(HZalVKtoNr, 4) + HZalAus
                        TAus(HZalVKtoNr, 5) = TAus(HZalVKtoNr, 5) + HZalAusVSt
                        HSuVStBru = HSuVStBru + HZalAus
                        HSuVStBetr = HSuVStBetr + HZalAusVSt
                    End If
                    TAus(HZalVKtoNr, 6) = TAus(HZalVKtoNr, 6) + HZalAus
                End If

            Next IndZalAnf

180:
            ' One row per account with payments in the range, then the totals of all accounts,
            ' which TAus keeps in its row 0 (no payment has account 0).
            For IndVKtoAnf = 1 To 99
                If TAus(IndVKtoAnf, 7) = 0 Then Continue For
                HFunAnz1 = IndVKtoAnf
                LVItemAnzeige = ListViewAnzeige.Items.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(Trim(TVKtoKurz(IndVKtoAnf)))
                LVItemAnzeige.SubItems.Add(TAus(IndVKtoAnf, 7).ToString)
                For Z2 = 0 To 6
                    HNumD = TAus(IndVKtoAnf, Z2)
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    TAus(0, Z2) = TAus(0, Z2) + TAus(IndVKtoAnf, Z2)
                Next Z2
                TAus(0, 7) = TAus(0, 7) + TAus(IndVKtoAnf, 7)
            Next IndVKtoAnf

            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = System.Drawing.Color.Gainsboro
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("Summe EUR")
            LVItemAnzeige.SubItems.Add(TAus(0, 7).ToString)
            For Z2 = 0 To 6
                HNumD = TAus(0, Z2)
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            Next Z2

190:
            ' Umsatzsteuer: the net amounts are the gross ones without the tax they carry (the
            ' negative expenses plus their Vorsteuer), the Zahllast is MwSt less Vorsteuer.
            HEinnahmen = HSuBruStPfli - HSuMWStBetr
            HAusgaben = HSuVStBru + HSuVStBetr
            LVItemAnzeige = ListViewUSt.Items.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("Summe EUR")
            HNumD = HSuBruStFrei
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HEinnahmen
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuMWStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HAusgaben
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuVStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuMWStBetr - HSuVStBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonAnzNeuDatum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuDatum.Click
        SubListViewAnzeigeAufbau()
    End Sub

    Private Sub LblAnzNeuDatumHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAnzNeuDatumHilfe.Click
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        Hilfe = Hilfe & vbNewLine & "Mit >Anzeige neu< werden die Zahlungen des Zeitraums zusammengefasst."
        Help.ShowPopup(Me, Hilfe, LblAnzNeuDatumHilfe.PointToScreen(New Point(20, 20)))
    End Sub

    Private Sub MnuEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuEnde.Click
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
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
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

    ''' <summary>
    ''' Prints the account rows and, after them, the VAT summary.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        HTextUeb1 = "Einnahmenüberschussrechnung, Buchungsdatum " &
            Strings.Left(DTPDatumVon.Value, 10) & " - " & Strings.Left(DTPDatumBis.Value, 10)
        SubDruListViewSeite(e, ListViewAnzeige, True, ListViewUSt)
    End Sub

End Class
