' Handles sorting and interaction for the form's list views. Clicking a header in ListViewAnzeige
' picks a subitem index, stores it in the shared H5PKonst.HSortSpalte and installs
' CompareByColumnA, which reads that shared index on every comparison; the ▲/▼ marker then moves
' to the clicked header. The two radio buttons decide which headers react: with all accounts only
' column 0 sorts, with one account columns 1 to 8. The lookup lists ListViewObjNr and
' ListViewVKtoNr expand on click when they hold more items than their limit, and collapse on a
' second click or when focus leaves, remembering the selected index in H5PKonst. Errors in the
' click handlers report the last line label reached and end the application.
Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A header click switches between two subitem keys per visible column. The header's trailing
    ''' character records which key is active, so the header text itself holds the sort state
    ''' between clicks.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

        Try

            ' With all accounts shown only column 0 is sortable; clicking any other header exits
            ' before any marker is touched.
            If RadioObjAuAlleKonten.Checked = True Then

5:              H5PKonst.HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text
                ' Drops the last character, which is the arrow when one is present. Only the ▲ and
                ' ▼ branches use this result, because without an arrow that character belongs to
                ' the title.
                H5PKonst.HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
                H5PKonst.HColZeichenRechts = Microsoft.VisualBasic.Right(H5PKonst.HColTextGes, 1)

6:              Select Case e.Column

                    Case Is = 0

                        Select Case H5PKonst.HColZeichenRechts

                            ' Example: if column 0 shows ▲, it switches to subitem 13 and ▼; if it
                            ' shows ▼ or no arrow, it goes to subitem 12 and ▲. So the first click
                            ' always starts on the even key.
                            Case Is = "▲"

                                ' HSortSpalte must be set before the sorter is assigned, because
                                ' assigning ListViewItemSorter sorts at once and CompareByColumnA
                                ' reads HSortSpalte during that sort.
                                H5PKonst.HSortSpalte = 13
                                ' A fresh comparer instance is assigned on every click, so setting
                                ' the property triggers a new sort each time.
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 12
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 12
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                ' No arrow was present, so the full title is kept and ▲ is
                                ' appended.
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Else

                        Exit Sub

                End Select

            End If

            ' In single-account mode column n (1 to 8) uses subitem 12 + 2n while ▲ is shown and
            ' 13 + 2n while ▼ is shown; for example, column 3 uses 18 and 19.
            If RadioObjAuEinKonto.Checked = True Then

                ' Column 0 exits before its header is read, so nothing changes.
                If e.Column = 0 Then Exit Sub

8:              H5PKonst.HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text
                H5PKonst.HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
                H5PKonst.HColZeichenRechts = Microsoft.VisualBasic.Right(H5PKonst.HColTextGes, 1)

10:             Select Case e.Column

                    Case Is = 1

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 15
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 14
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 14
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Is = 2

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 17
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 16
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 16
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Is = 3

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 19
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 18
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 18
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Is = 4

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 21
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 20
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 20
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Is = 5

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 23
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 22
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 22
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Is = 6

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 25
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 24
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 24
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Is = 7

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 27
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 26
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 26
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Is = 8

                        Select Case H5PKonst.HColZeichenRechts

                            Case Is = "▲"

                                H5PKonst.HSortSpalte = 29
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                            Case Is = "▼"

                                H5PKonst.HSortSpalte = 28
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                            Case Else

                                H5PKonst.HSortSpalte = 28
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                        End Select

                    Case Else

                        ' Columns beyond 8 leave without changing any header text.
                        Exit Sub

                End Select

            End If

            'Alle Überschriften = " " bzw. normal anzeigen.
20:         For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1

                ' Strips the marker from every header, the clicked one included. The new text in
                ' HColTextGes is written only after this loop, so the loop must stay before that
                ' assignment or it would remove the new marker. Z1 is a shared counter in
                ' H5PKonst.
                H5PKonst.HSortSpalte1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Microsoft.VisualBasic.Right(H5PKonst.HSortSpalte1, 1)

                ' Only headers ending in an arrow lose a character, so titles without a marker
                ' stay whole.
                If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then

                    H5PKonst.HSortSpalte1 = Microsoft.VisualBasic.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1

                End If

            Next

110:        ListViewAnzeige.Columns.Item(e.Column).Text = H5PKonst.HColTextGes

        Catch ex As Exception

            ' Err.Erl gives the last numbered label passed (5, 6, 8, 10, 20 or 110 here), which
            ' narrows down the failing step.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbNewLine & _
                                  "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlerMeldung()

            ' FileClose without arguments closes every file opened through the VB FileOpen
            ' functions before End stops the whole application. A sort error therefore ends the
            ' program instead of returning to the form.
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' A click toggles the list between its compact and full heights, which are held in form
    ''' fields.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewObjNr.Click

22:     Try

            ' Exact equality with the full height is the test for expanded; any other height
            ' counts as compact.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then

                ListViewObjNr.Height = HListViewObjNrHoeheKlein

310:            If ListViewObjNr.SelectedIndices.Count > 0 Then
                    ' Keeps the first selected index in H5PKonst for other code to read; -1 marks
                    ' no selection.
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                Else
                    H5PKonst.HListViewObjNrIndex = -1
                End If
                ' Scrolls the chosen item into view in the shrunken list so the selection stays
                ' visible.
                If H5PKonst.HListViewObjNrIndex >= 0 Then

312:                ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()

                End If

            Else

                ' Expands only when there are more items than HListViewObjNrMaxAnz. BringToFront
                ' lets the taller list overlap the controls beneath it.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then

                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()

                End If

            End If

        Catch ex As Exception

            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & _
                                  "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlerMeldung()

            FileClose()
            End

        End Try

    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewObjNr.Enter

        ' The highlight colour comes from a label on HausMStart, so changing that label's
        ' BackColor changes the colour here too.
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewObjNr.MouseEnter

        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewVKtoNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewVKtoNr.Enter

        ListViewVKtoNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewVKtoNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewVKtoNr.MouseEnter

        ListViewVKtoNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewObjNr.Leave

        ' Losing focus collapses the list and stores the selection the same way the collapsing
        ' click does, so the stored index matches the last selection.
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

        ListViewObjNr.Height = HListViewObjNrHoeheKlein

        If ListViewObjNr.SelectedIndices.Count > 0 Then
            H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
        Else
            H5PKonst.HListViewObjNrIndex = -1
        End If
        If H5PKonst.HListViewObjNrIndex >= 0 Then
            ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
        End If

    End Sub


    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewObjNr.MouseLeave

        ' Mouse leave only restores the colour; the list stays expanded until a click or loss of
        ' focus.
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub ListViewVKtoNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewVKtoNr.Leave

        ' Same collapse and index capture as the ObjNr list, using the VKtoNr heights and
        ' H5PKonst.HListViewVKtoNrIndex.
        ListViewVKtoNr.BackColor = HausMStart.LblColorLeave.BackColor

        ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein

        If ListViewVKtoNr.SelectedIndices.Count > 0 Then
            H5PKonst.HListViewVKtoNrIndex = ListViewVKtoNr.SelectedIndices(0)
        Else
            H5PKonst.HListViewVKtoNrIndex = -1
        End If
        If H5PKonst.HListViewVKtoNrIndex >= 0 Then
            ListViewVKtoNr.Items(H5PKonst.HListViewVKtoNrIndex).EnsureVisible()
        End If

    End Sub

    Private Sub ListViewVKtoNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewVKtoNr.Click

22:     Try

            ' Same toggle as ListViewObjNr_Click, with this list's own height, count limit and
            ' index fields.
            If ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll Then

                ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein

310:            If ListViewVKtoNr.SelectedIndices.Count > 0 Then
                    H5PKonst.HListViewVKtoNrIndex = ListViewVKtoNr.SelectedIndices(0)
                Else
                    H5PKonst.HListViewVKtoNrIndex = -1
                End If
                If H5PKonst.HListViewVKtoNrIndex >= 0 Then

312:                ListViewVKtoNr.Items(H5PKonst.HListViewVKtoNrIndex).EnsureVisible()

                End If

            Else

                If ListViewVKtoNr.Items.Count > HListViewVKtoNrMaxAnz Then

                    ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
                    ListViewVKtoNr.BringToFront()

                End If

            End If

        Catch ex As Exception

            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewVKtoNr.Click !" & vbNewLine & _
                                  "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlerMeldung()

            FileClose()
            End

        End Try

    End Sub

    Private Sub ListViewVKtoNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ListViewVKtoNr.MouseLeave

        ' Unlike the ObjNr list, moving the mouse off this list also collapses it, without
        ' updating HListViewVKtoNrIndex.
        ListViewVKtoNr.BackColor = HausMStart.LblColorLeave.BackColor

        ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein

    End Sub

    ''' <summary>
    ''' Compares two ListViewItems by the text of subitem H5PKonst.HSortSpalte, read at call time.
    ''' String.Compare here is culture-aware and case-sensitive and gives ascending order.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Every item must have more than HSortSpalte subitems; for example, column 8 in
            ' single-account mode needs at least 30. Otherwise the SubItems index throws inside
            ' the sort.
            Return String.Compare(CType(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, CType(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)
        End Function

    End Class

End Class
