Option Strict Off
Option Explicit On

Partial Friend Class H5PVorSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the ZAL61 expenses of the house H6ObjNr with Vorsteuer whose booking date lies in the
    ''' range of the two pickers, one row per expense (Betrag = HZalAus, VSt = HZalAusVSt), a row
    ''' for each second and third text, and a "Summe EUR" row. The layout is the one of H5PMwSt:
    ''' every visible column has a hidden ascending and a hidden descending sort key (see
    ''' ListViewAnzeige_ColumnClick), the last column holds the record number for deleting.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()

        Try
5:
            ListViewAnzeige.Items.Clear()
10:
            ' Only the date part of the picker's text counts, not the time of day.
            HEingabeDatumVonDate = Strings.Left(DTPVorStVon.Value, 10)

            HEingabeDatumBisDate = Strings.Left(DTPVorStBis.Value, 10)

            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Datum ", (HW90 - HW6), HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Ab-Mo ", HW75, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add("Text ", HW150, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("VSt. EUR", (HW90 + HW6), HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Kto.", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Kontobez. ", HW126, HorizontalAlignment.Left)
            For Z1 = 19 To 30
                ListViewAnzeige.Columns.Add(vbNullString, 0)
            Next Z1

            ListViewAnzeige.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor

            ' Hilf4 sums the amounts and Hilf3 the Vorsteuer for the totals row.
            Hilf2 = 0
            Hilf3 = 0
            Hilf4 = 0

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

                ' Only the expenses (ZAL61) of the chosen house are taken.
                If HZalSKZ <> "ZAL61" Then Continue For
                If HZalObjNr <> H6ObjNr Then Continue For

                HZalDatumDate = HZalDat
                If HZalDatumDate < HEingabeDatumVonDate Then Continue For
                If HZalDatumDate > HEingabeDatumBisDate Then Continue For

                ' Expenses without Vorsteuer are not listed.
                If HZalAusVSt = 0 Then Continue For

                Hilf2 = HZalAus
                Hilf4 = Hilf4 + Hilf2
                Hilf3 = Hilf3 + HZalAusVSt

                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
170:
                HZwZalDatSortAuf = FunNumDru60(HNumI)

                ' The subitems follow the column order built above.
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
                LVItemAnzeige.SubItems.Add(HZalDat)

                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                HZwZalAbMoSortAuf = FunNumDru60(HNumI)
                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
                LVItemAnzeige.SubItems.Add(HZalAbMo)

                LVItemAnzeige.SubItems.Add(HZalText1)

                ' The result comes back in the shared HSortBetrAusgabeStr and is read at once.
                HSortBetrAuf = Hilf2
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = Hilf2
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(vbNullString)

                HSortBetrAuf = HZalAusVSt
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HNumD = HZalAusVSt
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                For Z1 = 11 To 14
                    LVItemAnzeige.SubItems.Add(vbNullString)
                Next Z1

                HFunAnz1 = HZalVKtoNr : LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                HFunAnz1 = HZalVKtoNr : LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                LVItemAnzeige.SubItems.Add(HZalText1)

                ' Counting up to HDate2100 gives keys whose ascending order is the descending
                ' date order.
                HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                HZwZalDatSortAb = FunNumDru60(HNumI)
                LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)

                HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                HZwZalAbMoSortAb = FunNumDru60(HNumI)
                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)

                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortBetrAb = Hilf2
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                LVItemAnzeige.SubItems.Add(vbNullString)

                HSortBetrAb = HZalAusVSt
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                LVItemAnzeige.SubItems.Add(vbNullString)
                LVItemAnzeige.SubItems.Add(vbNullString)

                HFunAnz1 = (100 - HZalVKtoNr) : LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' The record number in the last column is what the delete routine reads.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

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
            'Endsatz
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)
            LVItemAnzeige.BackColor = System.Drawing.Color.Gainsboro
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("Summe EUR")
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            HNumD = Hilf4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            HNumD = Hilf3
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
            ' Every sort-key cell of the totals row sorts last; the visible ones stay empty.
            For Z4 = 11 To (ListViewAnzeige.Columns.Count - 1) Step 1
                If ListViewAnzeige.Columns(Z4).Width = 0 Then
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                Else
                    LVItemAnzeige.SubItems.Add(vbNullString)
                End If
            Next Z4

            'sortiert wird nach dem ersten sichtbaren Feld
            HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA

            ListViewAnzeige.Columns(1).Text &= "▲"

            Me.Cursor = Cursors.Default

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Adds the row of a second or third booking text (HZalText2oder3) under its expense. It takes
    ''' the sort keys of the expense row, so the text stays with it in every sort order; its last
    ''' column stays empty, so it is never counted as a payment to delete.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
        Try
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZalText2oder3)
            HSortBetrAuf = Hilf2
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HSortBetrAuf = HZalAusVSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            For Z1 = 10 To 14
                LVItemAnzeige.SubItems.Add(vbNullString)
            Next Z1
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(HZalText1)
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)
            HSortAlphaFeldAbVorgabe = HZalText1
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            HSortBetrAb = Hilf2
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HSortBetrAb = HZalAusVSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            HFunAnz1 = 100 - HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            LVItemAnzeige.SubItems.Add(vbNullString)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauText23 !" & vbCrLf & "Fehlerzeile = " & (Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected payment row after one confirmation, then rebuilds the list. Only rows
    ''' whose last column holds a number count as payments.
    ''' </summary>
    Private Sub SubVorStLoe()
        Try
100:        Z4 = 0
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:            HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) = True Then Z4 = Z4 + 1
            Next
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf &
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !",
                       vbInformation, HProgBez)
                Exit Sub
            End If
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            If MsgBox(HText1, vbYesNo + vbQuestion, HProgBez) = vbNo Then Exit Sub
            ' Each pass removes at most one row and scans again from row 0, because the removal
            ' shifts the later rows.
            Z2 = ListViewAnzeige.SelectedItems.Count
            For Z3 = 1 To Z2
110:            For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items(Z1).Selected = True Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)
117:                    HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
120:                    If IsNumeric(HText1) = True Then
                            HZalSatzNr = HText1
135:                        SubZAL61626364Loeschen()
137:                        ListViewAnzeige.Items(Z1).Remove()
                            Exit For
                        End If
                    End If
140:
                Next
            Next
148:        SubListViewAnzeigeAufbau()
            Cursor = Cursors.Default
        Catch excpt As System.Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubVorStLoe" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuVorStLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuVorStLoe.Click
        SubVorStLoe()
    End Sub

    Private Sub MnuVorStEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuVorStEnde.Click
        FileClose()
        Close()
    End Sub

End Class
