Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The two colours are read from the BackColor of HausMStart.LblColorLeave and
    ''' HausMStart.LblColorEnter on each event, so changing those labels changes every highlight in
    ''' this form without touching these handlers.
    ''' </summary>
    Private Sub RadioAnzStAlleObj_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAlleObj.Leave
        ' Leave and MouseLeave both restore the normal colour, so moving the mouse off a focused
        ' control removes its highlight even though the focus stays.
        RadioAnzStAlleObj.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Enter and MouseEnter set the same colour, so a button that gets keyboard focus looks the
    ''' same as one under the mouse.
    ''' </summary>
    Private Sub RadioAnzStAlleObj_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAlleObj.MouseEnter
        RadioAnzStAlleObj.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Same pattern as the all-houses button: Leave and MouseLeave restore the normal colour, Enter
    ''' and MouseEnter set the highlight.
    ''' </summary>
    Private Sub RadioAnzStLeerstand_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStLeerstand.Leave
        RadioAnzStLeerstand.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnzStLeerstand_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStLeerstand.MouseEnter
        RadioAnzStLeerstand.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The current-tenant button follows the same four-event colour pattern, and its Click handler
    ''' below also rebuilds a list.
    ''' </summary>
    Private Sub RadioAnzStMieterAkt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAkt.Leave
        RadioAnzStMieterAkt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnzStMieterAkt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAkt.MouseEnter
        RadioAnzStMieterAkt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' MouseLeave resets the colour even while the button keeps focus, so whichever of these events
    ''' fired last decides what the user sees.
    ''' </summary>
    Private Sub RadioAnzStAlleObj_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAlleObj.MouseLeave
        RadioAnzStAlleObj.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnzStLeerstand_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStLeerstand.MouseLeave
        RadioAnzStLeerstand.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnzStMieterAkt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAkt.MouseLeave
        RadioAnzStMieterAkt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Leaves this form for the house journal; the navigation items further down use the same
    ''' close-then-show order.
    ''' </summary>
    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
30:     Try                                                      '   Click-Ereignisprozedur "MnuJour_Haus"
            ' This form is closed before the journal is shown, so the journal does not open on top
            ' of it.
            FileClose()
            Close()
            ' Show opens the journal without waiting for it, so this handler returns at once and
            ' the journal stays open on its own.
            H5PJourHaus.Show()
        Catch ex As Exception
            ' Erl is the most recent numeric label reached before the error. Everything in this
            ' Try follows label 30, so any failure reports 30.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuJourHaus.Click " & vbCrLf & "Fehlerzeile = " & Err().Erl
            ' The message is passed through H5PKonst.HSubFehlerText1, set just before, because
            ' SubFehlerMeldung is called without arguments.
            SubFehlerMeldung()
            ' FileClose runs before End because End stops the process at once and skips the
            ' closing events of the open forms.
            FileClose()
            End                                                     '   Abbruch
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the house journal item but without a Try, so a failure in Close or Show is not
    ''' reported through SubFehlerMeldung and does not reach the End used by the other handlers.
    ''' </summary>
    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        ' FileClose with no arguments closes every file opened through the VB FileOpen function,
        ' so none of them stays open after this form closes.
        FileClose()
        Close()
        H5PJourAlle.Show()
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' H6ObjNr holds the house last marked in ListViewObjNr, set by
        ' ListViewObjNr_SelectedIndexChanged and shown in this item's caption; if no house was
        ' marked yet, whatever H6ObjNr already held is passed on.
        H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
        ' HAufrufObj1Anz receives "AnzSt" as the caller key, filled before Show like the house
        ' number, so the object display can read both as it opens.
        H5PKonst.HAufrufObj1Anz = "AnzSt"
        ' Disabling this form blocks it while the object display is open, and the shared values
        ' are filled before Show.
        Enabled = False
        ' Unlike the navigation items, this form is not closed: it stays open but disabled behind
        ' the object display.
        H5PObj1Anz.Show()
    End Sub

    Private Sub RadioAnzStMieterAkt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAkt.Click
        ' Click also fires on a button that is already checked, so the list is rebuilt on every
        ' click. The current-tenant and all-tenant choices share one routine.
        If RadioAnzStMieterAkt.Checked = True Then
            ' Only a checked button leads to a rebuild, and ListViewObjNr_SelectedIndexChanged
            ' runs the same routine when the marked house changes.
            SubListeMieterAktAlle()
        End If
    End Sub
    ''' <summary>
    ''' The all-tenants button shares SubListeMieterAktAlle with the current-tenants button, under
    ''' the same checked guard.
    ''' </summary>
    Private Sub RadioAnzStMieterAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAlle.Click
        If RadioAnzStMieterAlle.Checked = True Then
            SubListeMieterAktAlle()
        End If
    End Sub

    ''' <summary>
    ''' Colour handlers for the all-tenants button, matching those of the other radio buttons in
    ''' this form.
    ''' </summary>
    Private Sub RadioAnzStMieterAlle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAlle.Leave
        RadioAnzStMieterAlle.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStMieterAlle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAlle.MouseEnter
        RadioAnzStMieterAlle.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAnzStMieterAlle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAlle.MouseLeave
        RadioAnzStMieterAlle.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Enter sets the highlight when the button gets keyboard focus, the same colour MouseEnter
    ''' uses.
    ''' </summary>
    Private Sub RadioAnzStMieterAlle_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAlle.Enter
        RadioAnzStMieterAlle.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:     Try                                                      '   Error abfangen:
            ' Each click toggles the list between its full and its small height. Only these two
            ' exact heights are recognised, so any other height counts as small.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ' The height is reduced before the selection is read, so the EnsureVisible below
                ' scrolls within the small view that stays on screen.
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:            If ListViewObjNr.SelectedIndices.Count > 0 Then
                    ' Only the first selected index is kept; any further selected rows are not
                    ' stored.
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)  '         .Click
                Else
                    ' -1 marks "nothing selected" in the shared index, and other code reading
                    ' HListViewObjNrIndex sees this too.
                    H5PKonst.HListViewObjNrIndex = -1
                End If
                ' Example: if the fifth row is selected, the index is 4 and EnsureVisible scrolls
                ' the shrunken list so that row shows; with -1 the scroll is skipped, since
                ' Items.Item accepts only existing indices.
                If H5PKonst.HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items.Item(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                End If
            Else
                ' The list only grows when it holds more entries than fit at the small height.
                ' BringToFront lets the grown list cover the controls below it.
                If ListViewObjNr.Items.Count() > HListViewObjNrMaxAnz Then
                    ' Example, if HListViewObjNrMaxAnz were 10: ten houses leave the list small,
                    ' while eleven make a click grow it to HListViewObjNrHoeheVoll.
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            ' A failure in the shrinking branch reports 22, 310 or 312, depending on the last
            ' label passed; in the growing branch it always reports 22, as labels 310 and 312 sit
            ' in the other branch.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Click !" & vbCrLf & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End                                                     '   Abbruch
        End Try
    End Sub

    ''' <summary>
    ''' The house list uses the same highlight colours as the radio buttons, for focus and hover
    ''' alike.
    ''' </summary>
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' Leaving the list always shrinks it back and scrolls the selected entry into view,
        ' whatever height it had.
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        ' The same selection-to-index step as in ListViewObjNr_Click, so
        ' H5PKonst.HListViewObjNrIndex matches the selection after either event, or is -1 when
        ' nothing is selected.
        If ListViewObjNr.SelectedIndices.Count > 0 Then
            H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)           '     .Leave
        Else
            H5PKonst.HListViewObjNrIndex = -1
        End If
        If H5PKonst.HListViewObjNrIndex >= 0 Then
            ' The guard above keeps the -1 case away from Items.Item, which accepts only existing
            ' indices.
            ListViewObjNr.Items.Item(H5PKonst.HListViewObjNrIndex).EnsureVisible()
        End If
    End Sub
    ''' <summary>
    ''' MouseLeave only resets the colour and leaves the height as it is.
    ''' </summary>
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The display list takes the same highlight colours as the house list on hover and focus.
    ''' </summary>
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' The Enter handlers of the three radio buttons set the highlight on keyboard focus and pair
    ''' with their Leave handlers above.
    ''' </summary>
    Private Sub RadioAnzStAlleObj_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAlleObj.Enter
        RadioAnzStAlleObj.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAnzStLeerstand_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStLeerstand.Enter
        RadioAnzStLeerstand.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAnzStMieterAkt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterAkt.Enter
        RadioAnzStMieterAkt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Opens the data form for the marked house, passing its number through
    ''' H5PKonst.HUebergabeObjNr and the caller key "AnzSt" through HAufrufEhtSuAbr.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
10:     Try                                                      ' Click-ereigniss - "Anzeige-Objekt"
            ' With no selection, nothing is set and no form opens.
            If ListViewObjNr.SelectedItems.Count() = 0 Then                 ' kein Eintrag ausgewählt
                Exit Sub
            End If
            '           Einstellungen Datenfenster
            '           Übergabe 
20:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' SubItems(1) holds the house number; column 0 only carries the "►" mark set in
                ' ListViewObjNr_SelectedIndexChanged.
                If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' IsNumeric also accepts text such as "1.5" or "40000". CType rounds "1.5" to 2,
                ' and "40000" does not fit a Short, so it lands in the Catch and ends the program.
                H5PKonst.H6ObjNr = CType(LVItemObjNr.SubItems(1).Text, Short)                    '   1. Sub Spalte
                ' Or evaluates both sides, which is harmless here. "0" and "1000" are rejected,
                ' while "999" passes and is handed on as 999.
                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' Only a number that passed both checks reaches the shared hand-over field.
                H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
133:            H5PKonst.HAufrufEhtSuAbr = "AnzSt"
                ' This form stays disabled until something sets Enabled back to True. The caller
                ' key and house number are set before Show so the opened form can read them.
                Enabled = False                                ' Deaktivieren der aufrufenden Form
                ' Each selected item sets the shared fields and calls Show in turn, so after the
                ' loop the fields hold the values of the last selected item.
                H5PEhtSuAbr.Show()                             ' aufrufen der Daten-Form
            Next LVItemObjNr
            '           Anzeige-Objekt !
        Catch ex As Exception
            ' Erl reports the last numeric label passed, so a failure here shows 10, 20 or 133,
            ' not the exact statement.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuAnzEhtEhtSuAbr !" & vbCrLf & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End                                                     '   Abbruch
        End Try
    End Sub

    ''' <summary>
    ''' The colour handlers of RadioAnzStMieterBetr follow the same pattern as the other radio
    ''' buttons.
    ''' </summary>
    Private Sub RadioAnzStMieterBetr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterBetr.Enter
        RadioAnzStMieterBetr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' A click on the checked button rebuilds through SubListeMieterBetr, and
    ''' ListViewObjNr_SelectedIndexChanged calls the same routine when the marked house changes
    ''' while this button is checked.
    ''' </summary>
    Private Sub RadioAnzStMieterBetr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterBetr.Click
        If RadioAnzStMieterBetr.Checked = True Then
            SubListeMieterBetr()
        End If
    End Sub
    Private Sub RadioAnzStMieterBetr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterBetr.Leave
        RadioAnzStMieterBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStMieterBetr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterBetr.MouseLeave
        RadioAnzStMieterBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnzStMieterBetr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStMieterBetr.MouseEnter
        RadioAnzStMieterBetr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Comparer for ListViewObjNr. It keeps no state and reads the column from the shared
    ''' H5PKonst.HSortSpalte on each comparison, so ListViewObjNr_ColumnClick sets that field before
    ''' assigning a new instance.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' The compare is by text under the current culture, so numbers sort as strings: "10"
            ' comes before "9". HSortSpalte must be set before Sort is called and must not exceed
            ' any item's sub-item count.
            Return String.Compare(CType(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, CType(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)
        End Function
    End Class

    ''' <summary>
    ''' Moves the "►" mark to the selected house, checks its number, names it in the menu caption
    ''' and rebuilds the tenant list that depends on the marked house.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
70:     Try
150:        If ListViewObjNr.Items.Count = 0 Then
                ' An empty list has nothing to mark, so the handler leaves before touching any
                ' row.
                Exit Sub
            End If
            ' SelectedIndexChanged also fires when the old row is deselected; with no selection
            ' there is nothing to do.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' Column 0 shows "►" at the marked house only.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    ' Every row is visited, so the previous row loses its mark in the same pass
                    ' that gives the selected row its "►".
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next LVItemObjNr
220:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The number check repeats the one in MnuAnzEhtSuAbr_Click, with the same message.
                If IsNumeric(LVItemObjNr.SubItems(1).Text) = False Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' The text is converted implicitly on assignment rather than with CType, so text
                ' that IsNumeric accepts but that does not fit H6ObjNr's type raises an error and
                ' ends in the Catch.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                ' Example: a row showing 0 passes IsNumeric but fails here, so the message
                ' appears, the caption keeps its old number and no list is rebuilt.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' Example: marking house 7 gives the caption "Stammdaten für das Haus Nr. 7
                ' anzeigen", and MnuAnzStObj_Click then hands that same H6ObjNr on.
                MnuAnzStObj.Text = "Stammdaten für das Haus Nr. " & H6ObjNr.ToString & " anzeigen"
            Next LVItemObjNr

230:        ' The lists of one house are built again for the newly marked house; the lists over
            ' all houses do not depend on the mark.
            If RadioAnzStMieterBetr.Checked = True Then
                SubListeMieterBetr()
            End If
            ' Or evaluates both tests; the two tenant buttons share one routine, so a single test
            ' covers either.
            If RadioAnzStMieterAkt.Checked = True Or RadioAnzStMieterAlle.Checked = True Then
                SubListeMieterAktAlle()
            End If
        Catch ex As Exception
            ' Erl reports 150 for a failure up to and in the marking loop, 220 in the number loop
            ' and 230 during the rebuild.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Column 1 switches between column 1 (ascending) and hidden column 3 (descending house
    ''' number), column 2 between column 2 and hidden column 5 (descending street), as in the main
    ''' window's house list.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 only carries the mark, so clicking its header neither sorts nor changes any
            ' header.
            If e.Column = 0 Then Exit Sub
            ' As in ListViewObjNr_Click, the list grows to HListViewObjNrHoeheVoll and comes to
            ' the front only when it holds more rows than HListViewObjNrMaxAnz, so a header click
            ' also shows the re-sorted rows at full height.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' Example: the header "Nr ▲" ends in "▲", so HSortSpalte becomes 3 and the header
                ' becomes "Nr ▼"; a header "Nr" with no arrow falls to Case Else, which appends to
                ' the full text and gives "Nr▲".
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3
                            ' HSortSpalte is set before the new comparer is assigned, because
                            ' assigning ListViewItemSorter sorts the list at once and the comparer
                            ' reads the column during that sort.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:             Case 2
                    ' Column 2 mirrors column 1, with hidden column 5 for the second direction.
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
                ' A click on any other header leaves the sort order and all headers unchanged.
                Case Else
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' The loop strips an arrow from every header, the clicked one included; that
                ' header's new text was saved in HColTextGes beforehand and is written back after
                ' the loop, so after each click only the clicked header shows an arrow.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                ' Example: after sorting by column 1, a click on column 2 turns "Nr ▲" back into
                ' "Nr ", and column 2 then gets its "▲".
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            ' Erl reports the last label passed: 6 to 12 while the header is read and the sort is
            ' chosen, 20 while arrows are stripped, 110 while the new header is written, and 0 for
            ' a failure before label 6.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The help text is built from three lines joined with vbNewLine and shown as a popup next to
    ''' the house list.
    ''' </summary>
    Private Sub LblListViewObjNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.Click
        Hilfe = "Hier markieren Sie das Haus für die Mieterlisten." _
          & vbNewLine & "Die Kurzliste und die Leerstände zeigen alle Häuser." _
          & vbNewLine & "Die Anzeige können Sie neu sortieren durch Klick auf die gewünschte Spalte."
        ' The popup point is 400 pixels right of and 20 pixels below the list's top-left corner,
        ' converted to screen coordinates as Help.ShowPopup expects.
        Help.ShowPopup(Me, Hilfe, ListViewObjNr.PointToScreen(New Point(400, 20)))
    End Sub

    ''' <summary>
    ''' Ends this form only, after closing the files opened with FileOpen; no other form is shown
    ''' here.
    ''' </summary>
    Public Sub MnuAnzStEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnzStEnde.Click
        FileClose()
        Me.Close()
    End Sub

    '********************************************************************
    ' Menüzeile wie in der HausM-Startseite: dieses Formular schliessen, dann das Programm zeigen

    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' Each navigation item here closes the files, closes this form and only then shows its
        ' target, so this form is gone before the target appears.
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        ' The guard reads the house list on HausMStart, not this form's ListViewObjNr, and with no
        ' house it keeps this form open and shows only the message.
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        ' This form is already open, so only a message is shown.
        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
    End Sub

    ''' <summary>
    ''' Same saved-house guard as MnuStEht_Click, applied before this form is closed.
    ''' </summary>
    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub

    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub

    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
111:
        ' The only label in this routine is 111, so Erl reports 111 for any failure caught here.
        Try
            ' The parent item only checks for a saved house; its sub-items open the programs.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The sub-items of MnuBuch leave this form the same way as the main menu items.
    ''' </summary>
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    ''' <summary>
    ''' Same parent-item guard as MnuBuch_Click, with the same single label 111 for Erl.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
111:
        Try
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAus" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Public Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Me.Close()
        H5PEinz.Show()
    End Sub

    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMwSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    ''' <summary>
    ''' Same guard as MnuBuch_Click but without a Try, so a failure here is not passed to
    ''' SubFehlerMeldung.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If
    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    ''' <summary>
    ''' Unlike MnuAbrManA_Click, this item checks for a saved house itself before the form is
    ''' closed.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub

    ''' <summary>
    ''' The MnuSich sub-items leave this form the same way as the other navigation items.
    ''' </summary>
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

End Class
