' Form code that sorts the ListViewVKtoNr list when a header is clicked and tints several controls
' while they are focused or under the mouse. A header click turns the arrow at the end of the
' header text into a choice of sort key: visible column n is sorted on subitem n, or on subitem
' n+5 when the header already shows ▲. The chosen index goes into the shared field HSortSpalte.
' The nested CompareByColumnA reads that field during each comparison, so the field must be set
' before a new comparer is assigned. The highlight colours are taken from two labels on
' HausMStart.
Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Header text is the only record of the sort state. Column 0 and any column above 5 are
    ''' ignored, and the arrows already shown on other headers stay unchanged in that case.
    ''' </summary>
    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick
        Try
4:          If e.Column = 0 Then Return '  nicht sortieren
            ' The last header character is taken as the possible arrow. The text without it is
            ' used only when an arrow is actually present; otherwise the full text is kept.
            HColTextGes = ListViewVKtoNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:         Select Case e.Column

                ' Each arrow state of columns 1 to 5 follows the same pattern. ▲ switches to
                ' subitem n+5 and shows ▼. ▼ or no arrow sorts on subitem n and shows ▲. Example:
                ' header "Betrag▲" on column 3 sets HSortSpalte to 8 and the text becomes
                ' "Betrag▼".
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            ' The ▼ order is produced by sorting ascending on a separate subitem,
                            ' not by reversing the comparison. Every row therefore needs subitems
                            ' up to index 10.
                            HSortSpalte = 6
                            ' A fresh comparer instance replaces the previous sorter, so the
                            ' ListView sorts again using the HSortSpalte just set.
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            ' A header with no arrow gets ▲ appended to its full text, because
                            ' nothing needs to be cut off.
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:

                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 7
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select

                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 8
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select

                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 9
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select

                Case 5
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select

                ' Columns above 5 return here, before any header text is changed.
                Case Else
                    Return '   Zahlspalte darf nicht angeklickt werden
            End Select

            'Für alle Spalten der Sortierpfeil löschen
20:         For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                ' The loop strips a trailing ▲ or ▼ from every header, including the clicked one.
                ' It must run before the clicked header is rewritten, or the new arrow would be
                ' removed again.
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                ' Only the two arrow characters are removed, so header titles that end in other
                ' characters keep their text.
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewVKtoNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl reports the most recent numeric line label that was reached. This lets the
            ' message narrow down which step failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewVKtoNr.ColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            ' After the message is shown, the following End statement terminates the whole
            ' application rather than returning to the form.
            SubFehlerMeldung()
            End
        End Try
    End Sub

    Private Sub ListViewVKtoNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.Leave
        ' Leave restores the colour held by LblColorLeave. Enter and MouseEnter apply
        ' LblColorEnter, so focus and hover share one highlight colour.
        ListViewVKtoNr.BackColor = My.Forms.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewVKtoNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.Enter
        ListViewVKtoNr.BackColor = My.Forms.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewVKtoNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.MouseEnter
        ListViewVKtoNr.BackColor = My.Forms.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewVKtoNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.MouseLeave
        ListViewVKtoNr.BackColor = My.Forms.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub CboVKto1Ver_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboVKto1Ver.MouseEnter
        ' The combo box uses the same Enter/Leave colour pair as the list view, for both mouse and
        ' keyboard focus.
        CboVKto1Ver.BackColor = My.Forms.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub CboVKto1Ver_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboVKto1Ver.MouseLeave
        CboVKto1Ver.BackColor = My.Forms.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub CboVKto1Ver_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboVKto1Ver.Enter
        CboVKto1Ver.BackColor = My.Forms.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub CboVKto1Ver_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboVKto1Ver.Leave
        CboVKto1Ver.BackColor = My.Forms.HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtVKto1Nr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVKto1Nr.Enter
        ' Entering the text box applies the highlight colour. No handler in this file resets it.
        TxtVKto1Nr.BackColor = My.Forms.HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtVKto1MwSt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVKto1MwSt.Enter
        TxtVKto1MwSt.BackColor = My.Forms.HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Orders ListViewItems by the text of one subitem. The subitem index comes from the form-wide
    ''' HSortSpalte, not from a field of the comparer.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' x and y must be ListViewItems that have a subitem at HSortSpalte. The comparison is
        ''' string-based, so numbers stored as text sort character by character; "10" comes before
        ''' "9".
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class

End Class
