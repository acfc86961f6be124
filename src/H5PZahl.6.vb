' Runs part of a payment-entry form. Help labels build German text in the shared Hilfe string and
' show it as a popup next to the field they describe, and many labels and text boxes change colour
' on hover. A unit list is filled from a fixed-length record file and keeps only records whose key
' is "EHT61". Each row also carries zero-width columns with sort keys, so a header click can
' switch between ascending and descending through one comparer that reads the shared HSortSpalte.
' Choosing a unit marks it and calls SubZahlVKto, and choosing a booking text splits it into three
' 15-character fields. Errors in the list handlers report through SubFehlerMeldung, close all
' files and end the program.
Partial Friend Class H5PZahl
    Inherits Form

    Private Sub LblAusgabeBetrHilfe_Click(sender As Object, e As EventArgs) Handles LblAusgabeBetrHilfe.Click

        ' Hilfe is a shared field that is overwritten and rebuilt line by line with vbCrLf.
        ' Help.ShowPopup gets a screen point 100,20 pixels into the amount box, so the popup stays
        ' beside that field wherever the form is on screen.
        Hilfe = "Der Zahlungsbetrag für eine Ausgabe"
        Hilfe = Hilfe & vbCrLf & "in der Regel mit Minus-Vorzeichen."
        Hilfe = Hilfe & vbCrLf & "Es werden immer Bruttobeträge einschl. Mehrwertsteuer erfasst."
        Help.ShowPopup(Me, Hilfe, TxtZahlAusgabeBetr.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblZahlVStProzHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlVStProzHilfe.Click

        Hilfe = "Das Feld 'Vorsteuer %' wird nur angezeigt, wenn auch Vorsteuer nach der Verarbeitungsart des Kontos möglich ist."
        ' The menu caption is read from MnuStVKto at run time, so the help text names the same
        ' entry the user sees even if that caption changes.
        Hilfe = Hilfe & vbCrLf & "Für die Errechnung des Vorsteuerbetrages wird der Mehrwertsteuersatz aus dem HausM-Konto genommen, siehe Aufruf >" & MnuStVKto.Text & "<"
        Hilfe = Hilfe & vbCrLf & "Hier wird der Vorsteuer-Prozentsatz mit dem errechneten Vorsteuer-Betrag angezeigt und evtl. von Ihnen verändert."
        Hilfe = Hilfe & vbCrLf & "Die Vorsteuer-Erfassung ist nur sinnvoll bei gewerblichen Mietern in dem gewählten Haus."
        Help.ShowPopup(Me, Hilfe, TxtZahlVStProz.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblZahlVStBetrHilfe_Click(sender As Object, e As EventArgs) Handles LblZahlVStBetrHilfe.Click

        Hilfe = "Das Feld 'Vorsteuer EUR' wird nur angezeigt, wenn auch Vorsteuer nach der Verarbeitungsart des Kontos möglich ist."
        Hilfe = Hilfe & vbCrLf & "Der errechnete Vorsteuerbetrag kann von Ihnen geändert werden."
        Hilfe = Hilfe & vbCrLf & "Die Vorsteuer-Erfassung ist nur sinnvoll bei gewerblichen Mietern im gewählten Haus."
        ' The popup is anchored to TxtZahlMwStBetr, the box that takes the input-tax amount this
        ' label describes.
        Help.ShowPopup(Me, Hilfe, TxtZahlMwStBetr.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub LblZahlArbeit24Hilfe_Click(sender As Object, e As EventArgs) Handles LblZahlArbeit24Hilfe.Click

        Hilfe = "Bei Ausgaben für das Haus stehen hier 3 Felder zur Verfügung für die Lohnanteile aus haushaltsnahen Beschäftigungsverhältnissen oder Dienstleistungen nach § 35 a EStG:"
        Hilfe = Hilfe & vbCrLf & "   Lohnanteile für sozialversicherungspflichtige Anstellung."
        Hilfe = Hilfe & vbCrLf & "   Lohnanteile für haushaltsnahe Dienstleistungen, einschl. Mini-Jobs"
        Hilfe = Hilfe & vbCrLf & "   Lohnanteile für Handwerkerleistungen"
        ' Both menu captions come from the start form H30Test.HausMStart, so the path shown in the
        ' help matches its menus.
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Die Einzelaufstellung der Lohnanteile finden Sie im Programmaufruf >" & H30Test.HausMStart.MnuAus.Text & "/" & H30Test.HausMStart.MnuAusObjAu.Text & "<"
        Hilfe = Hilfe & vbCrLf & "Die Zusammenstellung der Lohnanteile finden Sie im Bildschirm 'Abrechnung'."
        Help.ShowPopup(Me, Hilfe, LblZahlHinweis.PointToScreen(New Point(100, 20)))

    End Sub

    Private Sub H5PZahl_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove

        ' A form's MouseMove fires only over form surface not covered by a child control, so the
        ' label is hidden once the pointer reaches empty form area.
        LblZahlSpEnde.Visible = False

    End Sub

    Private Sub ListViewZahlAlt_KeyDown(sender As Object, e As KeyEventArgs) Handles ListViewZahlAlt.KeyDown

        ' Only the Delete key triggers the deletion of the marked recent payments; every other key
        ' is left to the list view's default handling.
        If e.KeyCode = Keys.Delete Then
            SubZahlAltLoe()
        End If

    End Sub

    Private Sub LblListViewZahlAltHilfe_Click(sender As Object, e As EventArgs) Handles LblListViewZahlAltHilfe.Click

        Hilfe = "Hier werden die letzten gebuchten Zahlungen angezeigt."
        Hilfe = Hilfe & vbCrLf & "Sie können einzelne Zahlungen markieren und löschen mit dem Aufruf >" & MnuZahlLoe.Text & "<"
        Help.ShowPopup(Me, Hilfe, ListViewZahlAlt.PointToScreen(New Point(100, 20)))

    End Sub

    ''' <summary>
    ''' Rebuilds the unit list from scratch: first the column layout, then one row per matching
    ''' record, then the default sort on unit number.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()

        '    *** EHT-Nr. in der ListView anzeigen ***

30:
        ' The numeric labels such as 30, 130 and 170 exist so that Err.Erl in the Catch block can
        ' report the last point reached.
        Try

            ListViewEhtNr.Columns.Clear()
            ' Column 0 is an unnamed marker column, which gets a "►" when the row is selected;
            ' columns 1 to 4 are the visible data.
            ListViewEhtNr.Columns.Add(Nothing, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW300, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW111, HorizontalAlignment.Left)
            ' Columns 5 to 9 have width zero and stay hidden. Column 5 holds the complemented unit
            ' number, 6 to 8 hold the SubSortAlphaFeldAb results for alpha code, name and
            ' location, and 9 holds the record number.
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Items.Clear()
            ' The sorter is cleared before the rows are added, because a ListView with a sorter
            ' re-sorts on every insert.
            ListViewEhtNr.ListViewItemSorter = Nothing
            Cursor = Cursors.WaitCursor

            SubEhtOpen()
            ' The record count is file length divided by the record size of 10000 bytes, and Int
            ' truncates the result. A 35000-byte file gives 3 records, and a trailing partial
            ' record is ignored.
            HEhtSatzAnz = CInt(Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000))
            ' The file is closed right after measuring. Each record below is then opened, read and
            ' closed on its own, so no handle stays open between iterations.
            FileClose(DNr6Eht)

            '    *** Prüfung ob EHT 'leer' ist ***
            If HEhtSatzAnz = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Record numbers start at 1, and HEhtSatzNr is set before the read because the HEht
            ' fields used below come from SubEhtGetH.
            For IndEhtAnf = 1 To HEhtSatzAnz

                HEhtSatzNr = IndEhtAnf
130:
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)

                ' Records with any other key are skipped and add no row.
                If HEhtSKZ <> "EHT61" Then
                    Continue For
                End If

170:
                ' The row is created with empty text in column 0, so no unit starts out marked as
                ' selected.
                LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing))
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))
                ' The complement values reverse the numeric order. Unit 3/5 becomes 997/95 and
                ' unit 4/1 becomes 996/99, so an ascending compare on column 5 lists units from
                ' highest to lowest.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                ' Each sort key goes through the shared HSortAlphaFeldAbVorgabe input and
                ' HSortAlphaFeldAbAusgabe output, so every call must be read out before the next
                ' one overwrites it.
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)

            Next IndEhtAnf

            ' The initial sort is on column 1. Its header gets "▲" so that the first header click
            ' finds an arrow and switches to descending.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            ListViewEhtNr.Columns.Item(1).Text = ListViewEhtNr.Columns.Item(1).Text & "▲"
            Cursor = Cursors.Default

        Catch ex As Exception

            ' Err.Erl returns the last numeric label passed before the failure, which points to
            ' the step that failed.
            HSubFehlerText1 = "Fehler in der Routine  " & Name & ".SubListViewEhtNrFuellen !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' FileClose with no argument closes every file opened through FileOpen, and End then
            ' stops the whole application.
            FileClose()
            End
        End Try

    End Sub

    Private Sub ListViewBuTexte_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewBuTexte.ColumnClick

        '    *** Buchungstext anzeigen und sortieren je angeklickter Spalte ***

111:
        Try

            ' Before sorting, the list grows to its full height and is brought to the front.
            ' HMarkierteSpalte passes the clicked column on to SubListViewBuTexteSORT.
            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll
            ListViewBuTexte.BringToFront()
            HMarkierteSpalte = e.Column
            SubListViewBuTexteSORT()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Name & ".ListViewBuTexteColumnClick !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub ListViewBuTexte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewBuTexte.SelectedIndexChanged

        '    *** Auswahl für einen Buch.-Text auswerten und evtl. eintragen ***

111:
        Try

            ' SelectedIndexChanged also fires when the selection is cleared. The two checks leave
            ' the text fields untouched in that case.
            If ListViewBuTexte.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewBuTexte.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' If several rows are selected, each overwrites the fields in turn and the last one
            ' processed wins.
            For Each LVItemBuTexte In ListViewBuTexte.SelectedItems
                HText1 = LVItemBuTexte.SubItems.Item(0).Text
                ' The text is cut into characters 1–15, 16–30 and 31–45, and anything beyond 45 is
                ' dropped. A 20-character text fills field 1 with 15 characters and field 2 with
                ' 5, and Mid past the end returns "", so field 3 ends up empty.
                TxtZahlText1.Text = Strings.Left(HText1, 15)
                TxtZahlText2.Text = Mid(HText1, 16, 15)
                TxtZahlText3.Text = Mid(HText1, 31, 15)
            Next

            Exit Sub

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Name & ".ListViewBuTexte.SelectedIndex !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub ButtonZahlSp_MouseEnter(sender As Object, e As EventArgs) Handles ButtonZahlSp.MouseEnter
        ButtonZahlSp.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonZahlSp_MouseLeave(sender As Object, e As EventArgs) Handles ButtonZahlSp.MouseLeave
        ButtonZahlSp.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    '    *** Eingabefeld für das Abrechnungsdatum aktualisieren ***
    Private Sub DTPZahlDatum_CloseUp(sender As Object, e As EventArgs) Handles DTPZahlDatum.CloseUp
        ' Takes characters 4 to 10 of the date's string form and assigns them to DTPZahlAbMo. With
        ' a dd.MM.yyyy form these are the month and year, so the settlement month follows the
        ' payment date.
        DTPZahlAbMo.Value = Mid(DTPZahlDatum.Value, 4, 7)
    End Sub

    '    *** Eingabefeld für das Abrechnungsdatum aktualisieren ***
    Private Sub DTPZahlDatum_Leave(sender As Object, e As EventArgs) Handles DTPZahlDatum.Leave
        ' The same copy runs when focus leaves, so a date typed in without opening the dropdown is
        ' also carried over.
        DTPZahlAbMo.Value = Mid(DTPZahlDatum.Value, 4, 7)
    End Sub

    Private Sub ListViewEhtNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick

        '    *** Columns sorting ***
        '    *** Col 1 = 'Ehtnr1' numeric
        '    *** Col 2 = 'Alpha-Code' Alpha
        '    *** Col 3 = 'Eht-Bez' Alpha
        '    *** Col 4 = 'Lage' Alpha
        '    *** Col 5 = 'Sortier-EHTNr' numerisch
        '    *** Col 6 = 'Sortier-Alpha-Code' alpha
        '    *** Col 7 = 'Sortier-Eht-Bez' alpha
        '    *** Col 8 = 'Sortier-Lage' alpha

80:
        Try

            ' Column 0 is the marker column and cannot be sorted.
            If e.Column = 0 Then
                Exit Sub
            End If

            ' The list is enlarged only when it holds more rows than HListViewEhtNrMaxAnz; shorter
            ' lists keep their size.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.Top = HListViewEhtNrTopVoll
                ListViewEhtNr.BringToFront()
            End If

            HColTextGes = ListViewEhtNr.Columns.Item(e.Column).Text
            ' The header text without its last character is only meaningful when that character is
            ' an arrow, and it is used only in the "▲" and "▼" branches.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:
            ' A header ending in "▲" switches the sort to the hidden key column (visible column +
            ' 4) and gets "▼"; any other header sorts on the visible column and gets "▲". A first
            ' click on "Name" sets HSortSpalte 3 and shows "Name▲", and a second click sets 7 and
            ' shows "Name▼". HSortSpalte must be set before the new comparer is assigned, because
            ' the assignment triggers the re-sort.
            Select Case e.Column

                Case 1

                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:

                Case 2

                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
20:

                Case 3

                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
30:

                Case 4

                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select

                ' Columns 5 to 9 have no width and take no part in sorting, so their headers are
                ' left unchanged.
                Case Else

                    Exit Sub

            End Select

40:
            ' Arrows are removed from every header so that at most one column shows a sort
            ' direction. HColTextGes was built earlier and keeps its new arrow.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1

            ListViewEhtNr.Columns.Item(e.Column).Text = HColTextGes

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Name & ".ListViewEhtNrColumnClick !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub ListViewEhtNr_SelectedIndexChanged1(sender As Object, e As EventArgs) Handles ListViewEhtNr.SelectedIndexChanged

        '    *** Einen Vermieter aus der EHT-nr-Liste wählen ***

222:
        Try

            ' Deselection also raises this event. Leaving early keeps the current marker and data
            ' until a new row is chosen.
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' Every row is visited so the old marker is cleared, and only selected rows get the
            ' "►" character (ChrW 9658) in column 0.
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems.Item(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems.Item(0).Text = ChrW(9658)
                End If
            Next

            '    *** Eingetragenen EHT-V-Daten lesen ***
            SubZahlVKto()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Name & ".ListViewEhtNrSelectedIndex !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Hover colours come from two labels on the start form, so every form that reads them shows
    ''' the same enter and leave colours.
    ''' </summary>
    Private Sub LblListViewZahlAltHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblListViewZahlAltHilfe.MouseEnter
        LblListViewZahlAltHilfe.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlArbeit24Hilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblZahlArbeit24Hilfe.MouseEnter
        LblZahlArbeit24Hilfe.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlDatumHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblZahlDatumHilfe.MouseEnter
        LblZahlDatumHilfe.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlVStBetrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblZahlVStBetrHilfe.MouseEnter
        LblZahlVStBetrHilfe.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblZahlVStProzHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblZahlVStProzHilfe.MouseEnter
        LblZahlVStProzHilfe.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewZahlAltHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblListViewZahlAltHilfe.MouseLeave
        LblListViewZahlAltHilfe.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlArbeit24Hilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblZahlArbeit24Hilfe.MouseLeave
        LblZahlArbeit24Hilfe.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlDatumHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblZahlDatumHilfe.MouseLeave
        LblZahlDatumHilfe.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlVStBetrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblZahlVStBetrHilfe.MouseLeave
        LblZahlVStBetrHilfe.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblZahlVStProzHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblZahlVStProzHilfe.MouseLeave
        LblZahlVStProzHilfe.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAusgabeBetrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAusgabeBetrHilfe.MouseEnter
        LblAusgabeBetrHilfe.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblAusgabeBetrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAusgabeBetrHilfe.MouseLeave
        LblAusgabeBetrHilfe.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlText1_Leave(sender As Object, e As EventArgs) Handles TxtZahlText1.Leave
        ' Leaving a text field sets it back to the leave colour that the mouse-enter handlers
        ' replaced.
        TxtZahlText1.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlText2_Leave(sender As Object, e As EventArgs) Handles TxtZahlText2.Leave
        TxtZahlText2.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlText3_Leave(sender As Object, e As EventArgs) Handles TxtZahlText3.Leave
        TxtZahlText3.BackColor = H30Test.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtZahlArbeit2_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlArbeit2.MouseEnter
        ' On entry the labour-share boxes take the same hover colour as the other input fields.
        TxtZahlArbeit2.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit3_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlArbeit3.MouseEnter
        TxtZahlArbeit3.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit4_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlArbeit4.MouseEnter
        TxtZahlArbeit4.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAusgabeBetr_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlAusgabeBetr.MouseEnter
        TxtZahlAusgabeBetr.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlMwStBetr_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlMwStBetr.MouseEnter
        TxtZahlMwStBetr.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlLNK_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlLNK.MouseEnter
        TxtZahlLNK.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlText1_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlText1.MouseEnter
        TxtZahlText1.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlText2_MouseEnter(sender As Object, e As EventArgs) Handles TxtZahlText2.MouseEnter
        TxtZahlText2.BackColor = H30Test.HausMStart.LblColorEnter.BackColor
    End Sub

End Class
