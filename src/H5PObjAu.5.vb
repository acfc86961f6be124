' Lets the user pick a house and an account and view its records. Choosing a house in
' ListViewObjNr reads that house's master data and fills the account list ListViewVKtoNr. It then
' scans the H6DZALM record file for ZAL61 records of that house and stores their record numbers
' per account in TVKtoZALSatzNr, then calls SubListViewAufbauStart to build ListViewAnzeige.
' Clicking a column in the account list re-sorts it and moves a ▲/▼ arrow in the headers. Radio
' buttons, buttons and date pickers rebuild or clear the display, and menus switch forms or open
' dialogs. Any exception in a guarded handler shows SubFehlerMeldung, closes every open file and
' ends the program.
Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a click on an account column header. Column 0 is ignored; columns 1 to 5 set
    ''' HSortSpalte, install a new CompareByColumnA and flip the arrow at the end of the header
    ''' text. Any other column leaves the headers unchanged.
    ''' </summary>
    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick

        Try
4:          If e.Column = 0 Then Exit Sub

            ' When there are more rows than HListViewVKtoNrMaxAnz, the list is enlarged to
            ' HListViewVKtoNrHoeheVoll and raised above overlapping controls, so that more sorted
            ' rows are visible.
            If ListViewVKtoNr.Items.Count > HListViewVKtoNrMaxAnz Then
                ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
                ListViewVKtoNr.BringToFront()
            End If

            ' The header text is split into its last character and the rest. The rest is used only
            ' when that last character is an arrow; otherwise the full text is kept and ▲ is
            ' added.
            HColTextGes =
            ListViewVKtoNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' Every case follows one rule. If the header shows ▲, HSortSpalte becomes the
                ' column plus 5 and the header gets ▼; if it shows ▼ or no arrow, HSortSpalte is
                ' the column itself and the header gets ▲. For example, column 2 showing ▲ gives 7
                ' and ▼, and the next click gives 2 and ▲. Assigning ListViewItemSorter makes the
                ' ListView sort at once.
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 6
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 7
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 8
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 9
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 5
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                ' Columns above 5 return here, before any header text is changed.
                Case Else
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                ' All arrows are stripped from every header, including the clicked one, and then
                ' the clicked header receives HColTextGes. As a result, only one column carries an
                ' arrow at a time.
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next
110:        ListViewVKtoNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Errors are reported through SubFehlerMeldung, all files are closed, and End
            ' terminates the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewVKtoNrColumnClick !" & vbNewLine &
            "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the house selection changes. It loads the house and its accounts, indexes that
    ''' house's ZAL61 records by account, presets the date ranges and builds the display.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
12:
        Try
100:        If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' The event also fires when a selection is removed. With nothing selected, the handler
            ' returns and the current display stays as it is.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' The display is cleared before any check, so it stays empty if a check below stops
            ' the load.
            ListViewAnzeige.Items.Clear()

            ' The first subitem serves as a marker column: ► for selected rows and cleared for all
            ' others.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text =
                    CStr(Nothing)
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' Each selected row runs the full load in turn. If several rows are selected, the
            ' shared fields hold the data of the last one. Non-numeric house-number text makes
            ' CShort throw, which ends the program through the Catch.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
120:            H6ObjNr =
                CShort(LVItemObjNr.SubItems(1).Text)
130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' Only house numbers 1 to 999 are accepted; anything else shows a message and
                    ' leaves the handler.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' The house record is read between SubObjOpen and SubObjGetH, and channel DNr6Obj
                ' is closed before the record file is opened below.
                SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)
                MnuAnzStObj.Text = "Stammdaten anzeigen für das Haus Nr. " & H6ObjNr.ToString

200:            ReDim TVKtoZALSatzNr(99, 1000)
                ' The ReDim above has just reset TVKtoZALSatzNr to all zeros, with account rows 0
                ' to 99 and slots 0 to 1000. The account list is then refilled for this house.
                SubListViewVKtoNrFuellen()
                ' A house without account data stops here, before the dates, the scan and the
                ' display are set up.
                If ListViewVKtoNr.Items.Count = 0 Then
                    MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbNewLine &
                           "Keine weitere Verarbeitung möglich !",
                           MsgBoxStyle.Exclamation, HProgBez)
                    Exit Sub
                End If
                ' Selecting the first account raises ListViewVKtoNr.SelectedIndexChanged if the
                ' row was not already selected. In single-account mode, that handler builds the
                ' display while the record index is still all zeros; the call after the scan
                ' builds it again.
                ListViewVKtoNr.Items(0).Selected = True

                ' The "from" date is the day after the settlement date in HObjlNKAbr, and the "to"
                ' date is today. Setting the pickers can fire their TextChanged handlers, which
                ' only clear ListViewAnzeige.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                DTPObjAuDatumVon.Value = HDateHilfTTMMJJJJ
                DTPObjAuDatumBis.Value = CDate(HTagesDatumTTMMJJJJ)

                DTPObjAuAbMoVon.Value = HDateHilfTTMMJJJJ
                DTPObjAuAbMoBis.Value = CDate(HTagesDatumTTMMJJJJ)

                Cursor = Cursors.WaitCursor

250:            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
                ' The number of records is the file length divided by 500, truncated by Int; for
                ' example, 25,250 bytes gives 50 records, and a partial record at the end is
                ' skipped. Records are numbered from 1, and the file is opened, read and closed
                ' again for each one.
                For IndZalAnf = 1 To IndZalEnd
                    HZalSatzNr = IndZalAnf
                    SubZalOpen()
                    SubZalGetH()
                    FileClose(DNr6Zal)
                    ' Only ZAL61 records belonging to the selected house pass this point.
                    If HZalSKZ <> "ZAL61" Then Continue For
                    If HZalObjNr <> H6ObjNr Then Continue For
                    ' A record is indexed only when its account number appears in subitem 1 of
                    ' some row of the account list, found by a linear search.
                    Dim VKtoBekannt As Boolean = False
580:                For Z1 = 0 To ListViewVKtoNr.Items.Count - 1
                        LVItemVKtoNr = ListViewVKtoNr.Items(Z1)
                        If CShort(LVItemVKtoNr.SubItems(1).Text) = HZalVKtoNr Then
                            VKtoBekannt = True
                            Exit For
                        End If
                    Next
                    If VKtoBekannt = False Then Continue For
600:                For Z1 = 1 To 1000
                        ' The record number goes into the account's first zero slot, starting at
                        ' slot 1. Because record numbers start at 1, a zero marks the end of the
                        ' list. When all 1000 slots are taken, the record is not stored. An
                        ' account number above 99 falls outside the first dimension and raises an
                        ' error, which ends the program.
                        If TVKtoZALSatzNr(HZalVKtoNr, Z1) = 0 Then
                            TVKtoZALSatzNr(HZalVKtoNr, Z1) = HZalSatzNr
                            Exit For
                        End If
                    Next
                Next IndZalAnf

                ' If neither account mode is chosen, single-account and date mode are set as
                ' defaults. Checking RadioObjAuDatum fires its CheckedChanged, which builds the
                ' display once more before the call below.
                If RadioObjAuAlleKonten.Checked = False And RadioObjAuEinKonto.Checked = False Then
                    RadioObjAuEinKonto.Checked = True
                    RadioObjAuDatum.Checked = True
                End If

                SubListViewAufbauStart()

            Next LVItemObjNr

            ' The wait cursor is reset only here. The early exits inside the loop return without
            ' this line.
            Cursor = Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine &
            "FehlerZeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Marks the chosen account with ► and clears the marks on the other rows. Only in
    ''' single-account mode is the display cleared and rebuilt for that account; in all-accounts
    ''' mode the selection has no effect on it.
    ''' </summary>
    Private Sub ListViewVKtoNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
112:
        Try
            If ListViewVKtoNr.Items.Count = 0 Then Exit Sub
            If ListViewVKtoNr.SelectedItems.Count = 0 Then Exit Sub

            For Each LVItemVKtoNr In ListViewVKtoNr.Items
                If LVItemVKtoNr.Selected = False Then
                    LVItemVKtoNr.SubItems(0).Text =
                    CStr(Nothing)
                Else
                    LVItemVKtoNr.SubItems(0).Text = "►"
                End If
            Next

            If RadioObjAuEinKonto.Checked = True Then
                ListViewAnzeige.Items.Clear()
                SubListViewAufbauStart()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine &
            "FehlerZeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewAnzeige_KeyDown(sender As Object, e As KeyEventArgs) Handles ListViewAnzeige.KeyDown
123:
        Try
            ' Key code 46 is the Delete key, so pressing Delete in the display calls SubObjAuLoe.
            ' Other keys are ignored.
            Select Case CShort(e.KeyCode)
                Case 46
                    SubObjAuLoe()
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewAnzeige.KeyDown !" & vbNewLine &
            "FehlerZeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub RadioObjAuAlleKonten_MouseEnter(sender As Object, e As EventArgs) Handles RadioObjAuAlleKonten.MouseEnter
        ' Hover colors are copied from two labels on HausMStart, so changing those labels'
        ' BackColor changes the hover look here and in the similar handlers below.
        Me.RadioObjAuAlleKonten.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioObjAuEinKonto_MouseEnter(sender As Object, e As EventArgs) Handles RadioObjAuEinKonto.MouseEnter
        Me.RadioObjAuEinKonto.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioObjAuAlleKonten_MouseLeave(sender As Object, e As EventArgs) Handles RadioObjAuAlleKonten.MouseLeave
        Me.RadioObjAuAlleKonten.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioObjAuEinKonto_MouseLeave(sender As Object, e As EventArgs) Handles RadioObjAuEinKonto.MouseLeave
        Me.RadioObjAuEinKonto.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonObjAuAbMoAnzNeu_Click(sender As Object, e As EventArgs) Handles ButtonObjAuAbMoAnzNeu.Click
        ' If the radio button is still unchecked, checking it fires its CheckedChanged handler,
        ' which builds the display. Otherwise the display is built directly, so each click builds
        ' it exactly once.
        If RadioObjAuAbMo.Checked = False Then
            RadioObjAuAbMo.Checked = True
        Else
            SubListViewAufbauStart()
        End If
    End Sub

    Private Sub ButtonObjAuDatumAnzNeu_Click(sender As Object, e As EventArgs) Handles ButtonObjAuDatumAnzNeu.Click
        ' Works the same way for the date mode: either checking RadioObjAuDatum triggers the
        ' build, or the display is built directly.
        If RadioObjAuDatum.Checked = False Then
            RadioObjAuDatum.Checked = True
        Else
            SubListViewAufbauStart()
        End If
    End Sub

    Private Sub ButtonObjAuAbMoAnzNeu_MouseEnter(sender As Object, e As EventArgs) Handles ButtonObjAuAbMoAnzNeu.MouseEnter
        Me.ButtonObjAuAbMoAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObjAuDatumAnzNeu_MouseEnter(sender As Object, e As EventArgs) Handles ButtonObjAuDatumAnzNeu.MouseEnter
        Me.ButtonObjAuDatumAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonObjAuAbMoAnzNeu_MouseLeave(sender As Object, e As EventArgs) Handles ButtonObjAuAbMoAnzNeu.MouseLeave
        Me.ButtonObjAuAbMoAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonObjAuDatumAnzNeu_MouseLeave(sender As Object, e As EventArgs) Handles ButtonObjAuDatumAnzNeu.MouseLeave
        Me.ButtonObjAuDatumAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub DTPObjAuAbMoBis_TextChanged(sender As Object, e As EventArgs) Handles DTPObjAuAbMoBis.TextChanged
        ' Any change to a date picker clears the display, so no rows from the old range remain. A
        ' new list is built only by a button, a radio button or a new selection.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPObjAuAbMoVon_TextChanged(sender As Object, e As EventArgs) Handles DTPObjAuAbMoVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPObjAuDatumBis_TextChanged(sender As Object, e As EventArgs) Handles DTPObjAuDatumBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPObjAuDatumVon_TextChanged(sender As Object, e As EventArgs) Handles DTPObjAuDatumVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub LblObjAuAbMoBisHilfe_Click(sender As Object, e As EventArgs) Handles LblObjAuAbMoBisHilfe.Click
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        ' Both help labels place the popup 100,20 pixels from the top-left of
        ' LblObjAuDatumBisHilfe, converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, LblObjAuDatumBisHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblObjAuDatumBisHilfe_Click(sender As Object, e As EventArgs) Handles LblObjAuDatumBisHilfe.Click
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        Help.ShowPopup(Me, Hilfe, LblObjAuDatumBisHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblObjAuAbMoBisHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblObjAuAbMoBisHilfe.MouseEnter
        LblObjAuAbMoBisHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblObjAuDatumBisHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblObjAuDatumBisHilfe.MouseEnter
        LblObjAuDatumBisHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblObjAuDatumBisHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblObjAuDatumBisHilfe.MouseLeave
        LblObjAuDatumBisHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblObjAuAbMoBisHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblObjAuAbMoBisHilfe.MouseLeave
        LblObjAuAbMoBisHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioObjAuAbMoVon_CheckedChanged(sender As Object, e As EventArgs) Handles RadioObjAuAbMo.CheckedChanged
        ' CheckedChanged also fires when the button is unchecked; only the checked state starts a
        ' build.
        If RadioObjAuAbMo.Checked Then SubListViewAufbauStart()
    End Sub

    ' Not joined to RadioObjAuAbMo.Click: a click checks the button first, and its CheckedChanged
    ' handler above already builds the list, so the list would be built twice.
    Private Sub RadioObjAuAbMoVon_Click(sender As Object, e As EventArgs)
        If RadioObjAuAbMo.Checked = False Then
            RadioObjAuAbMo.Checked = True
        Else
            SubListViewAufbauStart()
        End If
    End Sub

    Private Sub RadioObjAuAbMoVon_MouseEnter(sender As Object, e As EventArgs) Handles RadioObjAuAbMo.MouseEnter
        RadioObjAuAbMo.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioObjAuAbMoVon_MouseLeave(sender As Object, e As EventArgs) Handles RadioObjAuAbMo.MouseLeave
        RadioObjAuAbMo.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub


    Private Sub RadioObjAuDatumVon_CheckedChanged(sender As Object, e As EventArgs) Handles RadioObjAuDatum.CheckedChanged
        ' Same rule as for RadioObjAuAbMo: only the change to checked builds the display.
        If RadioObjAuDatum.Checked Then SubListViewAufbauStart()
    End Sub


    ' Not joined to RadioObjAuDatum.Click: a click checks the button first, and its CheckedChanged
    ' handler above already builds the list, so the list would be built twice.
    Private Sub RadioObjAuDatumVon_Click(sender As Object, e As EventArgs)
        If RadioObjAuDatum.Checked = False Then
            RadioObjAuDatum.Checked = True
        Else
            SubListViewAufbauStart()
        End If
    End Sub

    Private Sub RadioObjAuDatumVon_MouseEnter(sender As Object, e As EventArgs) Handles RadioObjAuDatum.MouseEnter
        RadioObjAuDatum.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioObjAuDatumVon_MouseLeave(sender As Object, e As EventArgs) Handles RadioObjAuDatum.MouseLeave
        RadioObjAuDatum.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuJourHaus_Click(sender As Object, e As EventArgs) Handles MnuJourHaus.Click
30:
        Try
            ' All file channels are closed before this form closes and the journal form opens.
            FileClose()
            Me.Close()
            H5PJourHaus.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbNewLine &
            "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub MnuJourAlle_Click(sender As Object, e As EventArgs) Handles MnuJourAlle.Click
        ' Has no Try block, so an error here is not passed to SubFehlerMeldung.
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub


    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' HComDia1 tells H5PComDia1 which setting to edit ("FE", "ME" or "HF"). Show is modeless,
        ' so SubBsFelderAkt runs right after the dialog opens, not after it closes.
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click
        HComDia1 = "HF"
        H5PComDia1.Show()
        ' The back color is copied from HausMStart right after the dialog opens, for the same
        ' reason.
        Me.BackColor = HausMStart.BackColor
    End Sub

    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click
        ' The house number and the caller tag "ObjAu" are passed through shared fields. This form
        ' is then disabled, and H5PObj1Anz is opened modelessly.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "ObjAu"
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub


End Class
