' Event handling for the journal list form, with column sorting at its centre. Clicking a sortable
' header stores a sub-item index in HSortSpalte and installs a CompareByColumnA sorter that reads
' that index. It also moves a ▲/▼ marker onto the clicked header. Ascending order uses one
' sub-item index and descending switches to a separate higher index, so the direction is kept only
' in the header's last character and the comparer itself never reverses. Changing either date
' picker empties the list and its labels, and the remaining handlers show help, delete on the
' Delete key, open H5PJourHaus and recolour controls with colours taken from HausMStart's labels.
Partial Class H5PJourAlle
    Inherits System.Windows.Forms.Form

    '#######################################################################################################################################
    '--------------------------------------  Steuerroutinen
    Friend Class CompareByColumnA
        Implements IComparer

        ''' <summary>
        ''' Orders two ListViewItems by the text of the sub-item at HSortSpalte, which is read on
        ''' every comparison, so HSortSpalte must already hold the new index when the sorter is
        ''' assigned. Both arguments must be ListViewItems with more than HSortSpalte sub-items, or
        ''' the cast or the index fails.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare


            ' String.Compare here is culture-aware and case-sensitive and compares text only, so
            ' for example "10" sorts before "9".
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)

        End Function


    End Class
    ''' <summary>
    ''' Toggles the sort of the clicked column. A header ending in ▲ switches to the descending
    ''' sub-item and gets ▼, while a header ending in ▼ or without a marker sorts ascending and gets
    ''' ▲. For example, clicking an unmarked column 1 sorts by sub-item 0, and a second click sorts
    ''' by sub-item 20.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' Any exception in this routine is reported and then ends the whole program in the Catch
        ' below.
        Try
            '--------  Sortieren und den alten Sortierwert in den Überschriften löschen
6:          HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
            '--------------  Spalte sortieren
10:         Select Case e.Column
                ' Column 1: ▲ means it is currently ascending, so the next order uses sub-item 20.
                ' ▼ or no marker sorts on sub-item 0. The Case Else appends to the full header
                ' text because there is no marker to cut off.
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 20
                            ' Setting ListViewItemSorter makes the ListView sort at once, and a
                            ' new comparer instance always differs from the old one, so every
                            ' click forces a re-sort with the updated HSortSpalte.
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                ' The remaining sortable columns repeat the same pattern with their own
                ' ascending/descending pairs, e.g. column 3 uses 2 and 21, column 4 uses 18 and
                ' 22, and column 12 uses 11 and 30.
                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 22
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 6
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 23
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 8
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 24
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 10
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 25
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 12
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 30
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 14
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 27
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 16
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 28
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 17
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 29
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    ' Any other column, such as 0, 2 or 5, is not sortable. The jump skips the
                    ' header cleanup and the new marker, so order and headers stay as they were.
                    GoTo Fehler_Exit
            End Select
            '-------------------------  nach dem Sortieren, den Kopf in der neuen Größe anzeigen
20:         For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Strips a trailing marker from every header, the clicked one included, so at most
                ' one header carries an arrow afterwards. This runs after HColTextGes was built,
                ' so the new marker written below survives.
                HSortSpalte1 = ListViewAnzeige.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1
            '-------------------------  Vergrößerte Kopfzeile anzeigen
110:        ListViewAnzeige.Columns.Item(e.Column).Text = HColTextGes
' Reached both on normal completion and by the jump for columns that are not sortable.
Fehler_Exit:
        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached before the failure, which locates the
            ' failing step within this routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened through FileOpen before End
            ' stops the program.
            FileClose()
            End
        End Try
    End Sub
    '--------------------------------------  Steuerroutinen
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        ' KeyCode carries the key without modifier flags, so it fits a Short. 46 is Keys.Delete,
        ' so both Delete and Shift+Delete call SubJourLoe.
        Dim KeyCode As Short = e.KeyCode
        '--------------  Löschen
        If KeyCode = 46 Then
            SubJourLoe()
        End If
    End Sub
    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.Click
        ' The help text is built line by line and shown as a popup next to the list.
        Hilfe = "Anzeige aller gebuchten Zahlungen des gewählten Bankkontos."
        Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie nach jeder Spalte sortieren."
        ' Point(800, 20) is relative to the list's client area and is converted to screen
        ' coordinates, so the popup stays over the list wherever the form is placed.
        Help.ShowPopup(CType(Me, Control), Hilfe, ListViewAnzeige.PointToScreen(New System.Drawing.Point(800, 20)))
    End Sub
    Private Sub DTPBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPBis.TextChanged
        ' A new end date no longer matches the listed payments, so the list, its count and the
        ' date labels are emptied until the list is filled again.
        ListViewAnzeige.Items.Clear()
        LblAnzahl.Text = Nothing
        LblVorVonDatum.Text = Nothing
        LblNachBisDatum.Text = Nothing

    End Sub

    Private Sub DTPVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPVon.TextChanged
        ' Same reset as for the end date, so no rows from the old start date remain visible.
        ListViewAnzeige.Items.Clear()
        LblAnzahl.Text = Nothing
        LblVorVonDatum.Text = Nothing
        LblNachBisDatum.Text = Nothing

    End Sub

    Private Sub ButtonAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeu.MouseEnter
        ' Hover colours come from the BackColor of HausMStart's LblColorEnter and LblColorLeave
        ' labels, so changing those labels changes every highlight on this form.
        ButtonAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeu.MouseLeave
        ButtonAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        ' The help label uses the same enter colour to show it can be clicked.
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblJourVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVonHilfe.MouseEnter
        ' The handler names differ from the control they recolour, but the Handles clause binds
        ' them to LblVonHilfe.
        LblVonHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblJourVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVonHilfe.MouseLeave
        LblVonHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuJourHaus_Click(sender As Object, e As EventArgs) Handles MnuJourHaus.Click
30:     Try
            ' Open files are closed before this form closes and H5PJourHaus is shown. Any error
            ' here ends the program after the message.
            FileClose()
            Me.Close()
            H5PJourHaus.Show()
            '----------------------------------------
        Catch ex As Exception
            ' The message names this form via Me.Name, so the same text pattern works in other
            ' forms.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '------------------------------------------  Farbänderungen 
    Private Sub ListViewAnzeige_Enter(sender As Object, e As EventArgs) Handles ListViewAnzeige.Enter
        ' The list is highlighted on keyboard focus and on mouse hover alike.
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(sender As Object, e As EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_Leave(sender As Object, e As EventArgs) Handles ListViewAnzeige.Leave
        ' Either Leave or MouseLeave restores the normal colour, so moving the mouse off the list
        ' clears the highlight even while the list keeps focus.
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(sender As Object, e As EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
End Class
