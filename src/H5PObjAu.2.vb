' Builds a per-account booking report for one house and keeps the house list in step with the
' start form HausMStart. SubListViewObjNrFuellen copies the house rows from HausMStart.
' SubListViewVKtoNrFuellen builds the account list from the loaded account tables.
' SubListViewAufbauEinKonto then turns the selected account, or every listed one, into blocks in
' ListViewAnzeige. The methods pass data through shared form and module variables such as HVKtoNr,
' the HZal* record fields, the HSu* sums and LVItemAnzeige, so the account list must be filled
' before the report is built. On closing, the house list and its selection are copied back to
' HausMStart.
Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each account block gets a header row, one row per payment record that passes the filters,
    ''' and a totals row, and the finished list is then sorted by installing a comparer. It needs a
    ''' selected house and at least one listed account, and returns silently otherwise.
    ''' </summary>
    Private Sub SubListViewAufbauEinKonto()

        Dim ZalIndex As Int32
        Dim HVKtoNrZeilen As IEnumerable

        Try

            ' Without a house, or with none selected, the report stays as it is and nothing is
            ' shown.
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
5:          If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            If ListViewVKtoNr.Items.Count = 0 Then
                Exit Sub
            End If
15:         If ListViewVKtoNr.SelectedItems.Count = 0 Then
                ' In single-account mode this makes sure SelectedItems below is not empty, so the
                ' first listed account is reported when the user picked none.
                ListViewVKtoNr.Items(0).Selected = True
            End If
            ' With "alle angezeigten Konten" every listed account gets its block, one after the
            ' other; SubListViewAufbauStart has emptied the list before.
            If RadioObjAuAlleKonten.Checked = True Then
                HVKtoNrZeilen = ListViewVKtoNr.Items
            Else
                HVKtoNrZeilen = ListViewVKtoNr.SelectedItems
            End If
            For Each LVItemVKtoNr In HVKtoNrZeilen
120:            HVKtoNr = LVItemVKtoNr.SubItems(1).Text
130:            If HVKtoNr < 1 Or HVKtoNr > 99 Then
                    ' An account number outside 1 to 99 stops the whole build, and any blocks
                    ' already added stay in the list.
                    MsgBox("HausM-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' In single-account mode each account replaces the previous report, while in
                ' all-accounts mode the blocks pile up.
                If RadioObjAuAlleKonten.Checked = False Then ListViewAnzeige.Items.Clear()
                ' The sorter is removed so that each Items.Add appends in build order; a sorter
                ' left in place would re-sort on every add and split the header, booking and
                ' totals rows apart.
                ListViewAnzeige.ListViewItemSorter = Nothing
                HFunAnz1 = HVKtoNr
140:            LVItemAnzeige = ListViewAnzeige.Items.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.BackColor = Color.WhiteSmoke
                LVItemAnzeige.ForeColor = Color.Black
                LVItemAnzeige.SubItems.Add("")
                LVItemAnzeige.SubItems.Add("")
                ' The header text is the short name, two spaces, the processing-type text, two
                ' spaces, then the VAT rate with "%".
                HText1 = TVKtoKurz(HVKtoNr)
                HVKtoVer = TVKtoVer(HVKtoNr)
                HText1 = HText1 & Space(2) & TVerText(HVKtoVer) & Space(2)
                HNumD = TVKtoMwStProz(HVKtoNr)
                HText1 = HText1 & FunNumDru22(HNumD) & "%"
                LVItemAnzeige.SubItems.Add(HText1)
                ' The padding makes the row exactly as wide as the column count, with the item
                ' text as subitem 0 and 1 to 3 already added, so SubItems(12) and (13) exist
                ' below. With 15 columns this adds indexes 4 to 14.
                For Z3 = 4 To ListViewAnzeige.Columns.Count - 1
                    LVItemAnzeige.SubItems.Add("")
                Next
                ' Columns 12 and 13 sort the blocks of all accounts by account number, up and
                ' down, each block with its header row first and its totals row last.
                HFunAnz1 = HVKtoNr
                LVItemAnzeige.SubItems(12).Text = FunAnz3N(HFunAnz1)
                ' Subtracting from 100 turns a rising account number into a falling key: account 7
                ' gives 93 and account 12 gives 88, so an ascending sort on column 13 puts 12
                ' before 7.
                HFunAnz1 = 100 - HVKtoNr
                LVItemAnzeige.SubItems(13).Text = FunAnz3N(HFunAnz1)
150:            HSuVKtoBetr = 0
                HSuVKtoVSt = 0
                HSuArbeit2 = 0
                HSuArbeit3 = 0
                HSuArbeit4 = 0
160:            ZalIndex = 0
                ' The loop reads up to 1000 payment-record slots for the account, and empty
                ' (Nothing) slots are skipped.
                For ZalIndex = 1 To 1000
200:                HZalSatzNr = TVKtoZALSatzNr(HVKtoNr, ZalIndex)
                    If HZalSatzNr = Nothing Then
                        Continue For
                    End If
                    ' The file is opened, one record is read into the HZal* fields, and the file
                    ' is closed again before any Continue For. This leaves no handle open while
                    ' skipping or while SubListViewAufbauEineBuchung runs.
                    SubZalOpen()
                    SubZalGetH()
                    FileClose(DNr6Zal)
                    ' Records with the key "ZAL60" never appear in the report.
                    If HZalSKZ = "ZAL60" Then
                        Continue For
                    End If
                    HZalDatumDate = HZalDat
                    HZalAbMoDate = HZalAbMo
                    ' Both bounds are inclusive. With neither radio button checked, every record
                    ' is shown.
                    If RadioObjAuDatum.Checked = True Then
                        If HZalDatumDate < HEingabeDatumVonDate Then
                            Continue For
                        End If
                        If HZalDatumDate > HEingabeDatumBisDate Then
                            Continue For
                        End If
                    End If
                    If RadioObjAuAbMo.Checked = True Then
                        If HZalAbMoDate < HEingabeAbMoVonDate Then
                            Continue For
                        End If
                        If HZalAbMoDate > HEingabeAbMoBisDate Then
                            Continue For
                        End If
                    End If
                    ' This call works on the HZal* fields just read and on the current
                    ' LVItemAnzeige/HVKtoNr state, so it must come after SubZalGetH.
                    SubListViewAufbauEineBuchung()
                Next
                HFunAnz1 = HVKtoNr
300:            LVItemAnzeige = ListViewAnzeige.Items.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.BackColor = Color.Gainsboro
                LVItemAnzeige.ForeColor = Color.Black
                LVItemAnzeige.SubItems.Add("")
                LVItemAnzeige.SubItems.Add("")
                LVItemAnzeige.SubItems.Add("Summe EUR")

                ' The five sums fill columns 4 to 8, in the same order in which they were reset
                ' above.
                HNumD = HSuVKtoBetr
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuVKtoVSt
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuArbeit2
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuArbeit3
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HSuArbeit4
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                LVItemAnzeige.SubItems.Add("")
                LVItemAnzeige.SubItems.Add("")
                LVItemAnzeige.SubItems.Add("")

                ' At this point the row holds subitems 0 to 11. Every remaining sort column gets
                ' only the end marker, and 12 and 13 are then set to the account key followed by
                ' that marker.
                For Z3 = 12 To ListViewAnzeige.Columns.Count - 1
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                Next
                HFunAnz1 = HVKtoNr
                LVItemAnzeige.SubItems(12).Text = FunAnz3N(HFunAnz1) & HZwSortEndeString
                HFunAnz1 = 100 - HVKtoNr
                LVItemAnzeige.SubItems(13).Text = FunAnz3N(HFunAnz1) & HZwSortEndeString
            Next
400:        HSortSpalte = 14
            ' Assigning ListViewItemSorter makes the ListView sort at once with CompareByColumnA,
            ' after HSortSpalte has been set to 14 on the line before.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
520:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Any "▲" left on a column caption from an earlier sort is stripped, so that only
                ' column 1 carries the marker afterwards.
                HText1 = ListViewAnzeige.Columns(Z1).Text
540:            If Microsoft.VisualBasic.Right(HText1, 1) = "▲" Then
                    HText1 = Microsoft.VisualBasic.Left(HText1, Len(HText1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HText1
                End If
            Next
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & "▲"

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' Any failure ends the program. The message names the routine, and Err.Erl gives the
            ' nearest numeric label reached before the error. All open files are closed before
            ' End.
            Me.Cursor = Cursors.Default
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name +
                    ".SubListViewAufbauEinKonto !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' Copies the columns (caption, width, alignment) and the rows of HausMStart.ListViewObjNr.
    ''' Columns from index 3 on are hidden with width 0. The first row selected there is selected
    ''' here by the same index, which works because the rows are copied in the same order.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()

        Try

110:        ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
            ' Vorlaufdaten holen aus HausMStart.ListViewObjNr
115:        For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1 ' hier Abweichung zu anderen reinen ListView- Routinen !
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next
125:        For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0
            Next
            ' The columns are copied before the empty check, so even without a house the list has
            ' its headers.
            ListViewObjNr.Columns(2).Width = HW210 + HW6
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox(
                    "Noch kein Haus gespeichert !" & vbCrLf &
                    "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                    " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                    MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
180:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' This writes to the LVItemObjNr field of HausMStart, not to this form's own
                ' field.
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                HText1 = HausMStart.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    HText1 = HausMStart.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
220:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' Only the first selected row is carried over, and the loop stops there.
                If HausMStart.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next

            ' The selected row is scrolled into view so the preselected house is visible without
            ' scrolling.
            If ListViewObjNr.SelectedItems.Count > 0 Then
310:            HListViewObjNrIndex = ListViewObjNr.SelectedIndices()(0)
                If HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name +
                    ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' Builds eleven columns: six visible ones and five zero-width sort-key columns. It then adds
    ''' one row for each account from 1 to 99 whose TVKto51 flag is set and whose processing type is
    ''' not 29 to 39. The hidden keys at indexes 6 to 10 are 100 minus the number, the sortable
    ''' forms of the short name, the processing type, 99 minus the VAT rate, and the remark.
    ''' </summary>
    Private Sub SubListViewVKtoNrFuellen()

        Try

120:        ListViewVKtoNr.Columns.Clear()
            ListViewVKtoNr.Items.Clear()
            ListViewVKtoNr.ListViewItemSorter = Nothing
            ListViewVKtoNr.Columns.Add(Nothing, HW18, HorizontalAlignment.Center)
            ListViewVKtoNr.Columns.Add("Nr.▲", HW45, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW140, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW240, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("MwSt. %", HW75, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Bemerkung", HW150, HorizontalAlignment.Left)
            HFunAnz1 = (100 - IndVKtoAnf)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
150:        SubVKtoTLaden()
            ListViewVKtoNr.Items.Clear()
            For IndVKtoAnf = 1 To 99
                If TVKto51(IndVKtoAnf) = False Then
                    Continue For
                End If
                HVKtoVer = TVKtoVer(IndVKtoAnf)
                ' vereinnahmte Darlehen - Dollfinanz-Zeiten ausgenommen:
                If HVKtoVer <= 28 Or HVKtoVer >= 40 Then
                    LVItemVKtoNr = ListViewVKtoNr.Items.Add("")
                    HFunAnz1 = IndVKtoAnf

                    LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoKurz(IndVKtoAnf)))
                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer))

                    HNumD = TVKtoMwStProz(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                    LVItemVKtoNr.SubItems.Add(TVKtoBem(IndVKtoAnf))

                    HFunAnz1 = (100 - IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                    HSortAlphaFeldAbVorgabe = Trim(TVKtoKurz(IndVKtoAnf))
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    HSortAlphaFeldAbVorgabe = Trim(TVerText(HVKtoVer))
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)


                    ' 99 minus the rate inverts the order: 19 gives 80 and 7 gives 92, so an
                    ' ascending sort on this key lists the higher rates first.
                    HNumD = 99 - TVKtoMwStProz(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                    HSortAlphaFeldAbVorgabe = Trim(TVKtoBem(IndVKtoAnf))
                    SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End If
            Next
            If ListViewVKtoNr.SelectedItems.Count > 0 Then
310:            HListViewVKtoNrIndex = ListViewVKtoNr.SelectedIndices()(0)
                If HListViewVKtoNrIndex >= 0 Then
312:                ListViewVKtoNr.Items(HListViewVKtoNrIndex).EnsureVisible()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name +
                    ".SubListViewVKtoNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
    ''' <summary>
    ''' Applies the menu font from HausMStart to both menu strips and the field font to every other
    ''' listed control, so this form follows the start form's font settings.
    ''' </summary>
    Private Sub SubBsFelderAkt()

        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        LblObjAuUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        ListViewVKtoNr.Font = HausMStart.LblBsFontFelder.Font
        GroupObjAuAnzeige.Font = HausMStart.LblBsFontFelder.Font
        RadioObjAuEinKonto.Font = HausMStart.LblBsFontFelder.Font
        RadioObjAuAlleKonten.Font = HausMStart.LblBsFontFelder.Font

        GroupObjAuDatumAbMo.Font = HausMStart.LblBsFontFelder.Font
        RadioObjAuDatum.Font = HausMStart.LblBsFontFelder.Font
        DTPObjAuDatumVon.Font = HausMStart.LblBsFontFelder.Font
        LblObjAuDatumBis.Font = HausMStart.LblBsFontFelder.Font
        DTPObjAuDatumBis.Font = HausMStart.LblBsFontFelder.Font
        ButtonObjAuDatumAnzNeu.Font = HausMStart.LblBsFontFelder.Font
        RadioObjAuAbMo.Font = HausMStart.LblBsFontFelder.Font
        DTPObjAuAbMoVon.Font = HausMStart.LblBsFontFelder.Font
        LblObjAuAbMoBis.Font = HausMStart.LblBsFontFelder.Font
        DTPObjAuAbMoBis.Font = HausMStart.LblBsFontFelder.Font
        ButtonObjAuAbMoAnzNeu.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
    End Sub
    ''' <summary>
    ''' Closes all open files and rebuilds HausMStart.ListViewObjNr from this form's house list. The
    ''' column captions, the rows in their current order and the selected rows are carried back.
    ''' </summary>
    Private Sub H5PObjAu_FormClosing(ByVal sender As Object,
                            ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

160:        FileClose()
            Me.Cursor = Cursors.Default

200:        HausMStart.ListViewObjNr.Items.Clear()
            ' With no sorter, rows are added in order, so each row keeps the index it has here,
            ' and the selection loop below depends on that.
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Only the captions are copied, over this list's column count. HausMStart's list
                ' must have at least as many columns, which holds because this list was built from
                ' it.
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                HausMStart.LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' A row is selected by its Index in this list, which matches the rebuilt row in
                ' HausMStart.
                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name +
                ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub ' Me.FormClosing
    ''' <summary>
    ''' Escape collapses one enlarged list per key press: the house list first, and the account list
    ''' only if the house list is already small. The collapsed list gets the leave colour and keeps
    ''' its selection in view. Enter is turned into a Tab, so the focus moves to the next control.
    ''' </summary>
    Private Sub H5PObjAu_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

125:
        Try
            Select Case Asc(eventArgs.KeyChar)
                Case 27
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices()(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                    Else
                        If ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll Then
                            ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
                            ListViewVKtoNr.BackColor = HausMStart.LblColorLeave.BackColor
                            If ListViewVKtoNr.SelectedItems.Count > 0 Then
410:                            HListViewVKtoNrIndex = ListViewVKtoNr.SelectedIndices()(0)
                                If HListViewVKtoNrIndex >= 0 Then
412:                                ListViewVKtoNr.Items(HListViewVKtoNrIndex).EnsureVisible()
                                End If
                            End If
                        End If
                    End If
                    Exit Sub

                Case 13
                    ' Clearing KeyChar and setting Handled keeps the focused control from
                    ' processing Enter itself before the Tab is sent.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
            End Select

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                    ".KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub


End Class
