Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the booking list for the marked account or for all listed accounts, with the
    ''' bookings whose booking date (RadioObjAuDatum) or billing month (RadioObjAuAbMo) lies in the
    ''' range of the pickers. The 31 columns: 0-8 visible (Kto., Datum, AbMo, Text, Betrag, VSt and
    ''' the three kinds of wages), 9-11 empty, 12/13 the account keys of the all-accounts sort,
    ''' then an ascending and a descending key for each of the columns 1 to 8 (column c uses 2c+12
    ''' and 2c+13), and the record number last.
    ''' </summary>
    Private Sub SubListViewAufbauStart()
        Try
            Me.Cursor = Cursors.WaitCursor
            ListViewAnzeige.Items.Clear()
10:
            ' Only the date part of the picker's text counts. The billing months compare as the
            ' first of the month, as the bookings' "MM.yyyy" does.
            HEingabeDatumVonDate = Strings.Left(DTPObjAuDatumVon.Value, 10)
            HEingabeDatumBisDate = Strings.Left(DTPObjAuDatumBis.Value, 10)
            HEingabeAbMoVonDate = Mid(DTPObjAuAbMoVon.Value, 4, 7)
            HEingabeAbMoBisDate = Mid(DTPObjAuAbMoBis.Value, 4, 7)
            If RadioObjAuDatum.Checked = True And HEingabeDatumBisDate < HEingabeDatumVonDate Then
                Me.Cursor = Cursors.Default
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            If RadioObjAuAbMo.Checked = True And HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                Me.Cursor = Cursors.Default
                MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

20:
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add("Kto. ", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Datum ", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("AbMo ", HW75, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add("Text ", HW200, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Vorst. EUR ", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Anstellung ", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Dienstleistg. ", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Handwerker ", HW105, HorizontalAlignment.Right)
            For Z1 = 9 To 30
                ListViewAnzeige.Columns.Add(vbNullString, 0)
            Next Z1

30:
            If RadioObjAuEinKonto.Checked = True Then
                SubListViewAufbauEinKonto()
            End If
            If RadioObjAuAlleKonten.Checked = True Then
                SubListViewAufbauEinKonto()
                ' All accounts are sorted by account number (column 0, keys 12 and 13), so every
                ' account keeps its block.
                HSortSpalte = 12
                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                HText1 = ListViewAnzeige.Columns(1).Text
                If Strings.Right(HText1, 1) = "▲" Then
                    ListViewAnzeige.Columns(1).Text = Strings.Left(HText1, Len(HText1) - 1)
                End If
                ListViewAnzeige.Columns(0).Text = ListViewAnzeige.Columns(0).Text & "▲"
            End If

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name +
                    ".SubListViewAufbauStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Adds the row of the booking just read (HZal*, account HVKtoNr) with its sort keys, adds its
    ''' amounts to the account's totals and adds a row for a second and a third text.
    ''' </summary>
    Private Sub SubListViewAufbauEineBuchung()
        Try
100:
            HNumI = DateDiff(DateInterval.Day, HDate1900, HZalDatumDate)
            HZwZalDatSortAuf = FunNumDru60(HNumI)
            HNumI = DateDiff(DateInterval.Day, HZalDatumDate, HDate2100)
            HZwZalDatSortAb = FunNumDru60(HNumI)
            HNumI = DateDiff(DateInterval.Month, HDate1900, HZalAbMoDate)
            HZwZalAbMoSortAuf = FunNumDru60(HNumI)
            HNumI = DateDiff(DateInterval.Month, HZalAbMoDate, HDate2100)
            HZwZalAbMoSortAb = FunNumDru60(HNumI)
            ' Within the block of its account a booking sorts by its date, up or down.
            HFunAnz1 = HVKtoNr
            HVKtoNrSortAuf = FunAnz3N(HFunAnz1) & HZwZalDatSortAuf
            HFunAnz1 = 100 - HVKtoNr
            HVKtoNrSortAb = FunAnz3N(HFunAnz1) & HZwZalDatSortAb

110:
            HFunAnz1 = HVKtoNr
            LVItemAnzeige = ListViewAnzeige.Items.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(HZalDat)
            LVItemAnzeige.SubItems.Add(HZalAbMo)
            LVItemAnzeige.SubItems.Add(HZalText1)
            HNumD = HZalAus
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuVKtoBetr = HSuVKtoBetr + HNumD
            HNumD = HZalAusVSt
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuVKtoVSt = HSuVKtoVSt + HNumD
            HNumD = HZalArbeit2
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuArbeit2 = HSuArbeit2 + HNumD
            HNumD = HZalArbeit3
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuArbeit3 = HSuArbeit3 + HNumD
            HNumD = HZalArbeit4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            HSuArbeit4 = HSuArbeit4 + HNumD
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)

120:
            ' The keys follow the order of SubListViewAufbauText23, so a text row sorts with its
            ' booking.
            LVItemAnzeige.SubItems.Add(HVKtoNrSortAuf)
            LVItemAnzeige.SubItems.Add(HVKtoNrSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAuf)
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)
            LVItemAnzeige.SubItems.Add(HZalText1)
            HSortAlphaFeldAbVorgabe = HZalText1
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            ' Each sort routine returns its result in HSortBetrAusgabeStr, read at once.
            For Each HNumD In New Decimal() {HZalAus, HZalAusVSt, HZalArbeit2, HZalArbeit3, HZalArbeit4}
                HSortBetrAuf = HNumD
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HNumD
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            Next
            ' The record number in the last column is what SubObjAuLoe reads.
            LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

130:
            HZwAlphaFeld = HZalText2
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HZalText2oder3 = HZalText2
                SubListViewAufbauText23()
            End If
            HZwAlphaFeld = HZalText3
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HZalText2oder3 = HZalText3
                SubListViewAufbauText23()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name +
                    ".SubListViewAufbauEineBuchung !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuObjAuLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuObjAuLoe.Click
        SubObjAuLoe()
    End Sub

    Private Sub MnuObjAuEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuObjAuEnde.Click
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

    ''' <summary>
    ''' Resets the page counter and the first row at the start of every print or preview run.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
        HDruZ2 = 0
    End Sub

End Class
