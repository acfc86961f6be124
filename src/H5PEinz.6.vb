' Lets the user sort ListViewAnzeige by clicking a column header, open the display form H5PEhtAnz
' for rows selected in ListViewEhtNr, fold ListViewObjNr between a small and a full height, and
' tint controls on focus and mouse hover. Sorting runs through shared state: the click handler
' writes a sub-item index into H5PKonst.HSortSpalte and then installs CompareByColumnA, which
' reads that field on every comparison. The header text itself holds the current direction as a
' trailing ▲ or ▼, so no separate direction flag exists. Each of the three handlers with a Try
' reports the last numbered label through Err.Erl, then closes all open files and ends the
' program.
Partial Class H5PEinz
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

#End Region

    ''' <summary>
    ''' Toggles the sort of ListViewAnzeige for the clicked column, and the header's last character
    ''' decides the next state: ▲ leads to ▼ and the first index of the pair, while ▼ or no arrow
    ''' leads to ▲ and the second. Example for column 2 with header "Name▲": the last character is
    ''' ▲, so HSortSpalte becomes 12 and the header becomes "Name▼"; a second click gives 11 and
    ''' "Name▲". Clicks on column 0, column 5 and every column above 9 except 26 change nothing.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

        ' The numbered labels in this block are what Err.Erl reports in the Catch. The header is
        ' split before the Select, so an empty header text makes Strings.Left get a length of -1,
        ' which throws and ends in the Catch.
        Try

6:          H5PKonst.HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:          H5PKonst.HColTextOhneSortPfeil = Strings.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
8:          H5PKonst.HColZeichenRechts = Strings.Right(H5PKonst.HColTextGes, 1)

100:        Select Case e.Column
                ' Each case follows the same pattern, and only the pair of sub-item indexes
                ' differs, here 10 and 0. CompareByColumnA always sorts ascending with
                ' String.Compare, so the two directions differ only in which sub-item is compared.
                Case 1

                    ' HColZeichenRechts holds the last character of the clicked header, split off
                    ' before this Select.
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            ' HSortSpalte must be written before the sorter is assigned, because
                            ' assigning ListViewItemSorter makes the ListView sort at once, and
                            ' the comparer reads this field during that sort.
                            H5PKonst.HSortSpalte = 10
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 0
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        ' This branch covers a header without an arrow: the full text gets ▲
                        ' appended, since HColTextOhneSortPfeil has lost a real character of the
                        ' title in that case.
                        Case Else
                            H5PKonst.HSortSpalte = 0
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
200:
                Case 2

210:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 12
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 11
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 11
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
300:
                Case 3

310:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 14
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 13
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 13
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
400:
                Case 4

410:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 15
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        ' For column 4, the ▼ and no-arrow states use sub-item 25 rather than the
                        ' number following 15, unlike the pattern of the other columns.
                        Case "▼"
                            H5PKonst.HSortSpalte = 25
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 25
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
600:
                Case 6

610:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 18
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 17
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 17
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
700:
                Case 7

710:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 20
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 19
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 19
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
800:
                Case 8

810:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 22
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 21
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 21
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
900:
                Case 9

910:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 24
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 23
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 23
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
950:
                ' Column 26 is the only listed column above 9; it uses sub-items 28 and 27.
                Case 26

951:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 28
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 27
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 27
                            Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select

                ' Unlisted columns return before the arrow cleanup, so every header keeps its
                ' text.
                Case Else

                    Exit Sub
            End Select

            'alle vorhandenen Pfeile weg machen.
1600:       For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Strips a trailing ▲ or ▼ from every header, the clicked one included, so
                ' afterwards only the clicked column shows an arrow. The loop counter is the
                ' shared H5PKonst.Z1, not a local variable.
                H5PKonst.HSortSpalte1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
                If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then
                    H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ' This cleanup has to run before the clicked header gets its new text after
                    ' the loop, otherwise the fresh arrow would be stripped again.
                    ListViewAnzeige.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next H5PKonst.Z1

1620:       ListViewAnzeige.Columns(e.Column).Text = H5PKonst.HColTextGes

        Catch ex As Exception
            ' Err.Erl gives the last numbered label passed, such as 100 or 1600, so the message
            ' narrows the failure down to one section of the method.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbCrLf & " Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlerMeldung()
            ' FileClose without arguments closes every file opened with FileOpen, before End stops
            ' the whole program.
            FileClose()
            End
        End Try


    End Sub

    ''' <summary>
    ''' Opens the display form for the selected rows of ListViewEhtNr. The record number comes from
    ''' the last column of each row and is placed in the shared H5PKonst.HEhtSatzNr before the
    ''' argument-less H5PALLG2 calls run.
    ''' </summary>
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
        ' Mieter anzeigen zum EhtNr in ListView
155:
        Try

            ' An empty list returns silently, while a filled list with no selection shows a
            ' message instead.
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("kein Mieter markiert !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If

            ' With several selected rows the steps repeat for each one, so the shared record
            ' number ends up holding the last row's value.
            For Each LVItemEhtNr In Me.ListViewEhtNr.SelectedItems
                ' The last column is read by index Columns.Count - 1; a text such as "17" gives
                ' 17, while non-numeric text makes CInt throw and leads to the Catch.
                H5PKonst.HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)

                H5PALLG2.SubEhtOpen()
                H5PALLG2.SubEhtGetH()

                ' Only the file number H5PKonst.DNr6Eht is closed here, right after the two
                ' H5PALLG2 calls.
                FileClose(H5PKonst.DNr6Eht)
133:            H5PKonst.HAufrufEhtAnz = "Einz"
                ' HAufrufEhtAnz is set to "Einz" and this form is disabled just before H5PEhtAnz
                ' is shown.
                Me.Enabled = False
                H5PEhtAnz.Show()
            Next

        Catch ex As Exception
            ' Same error path as in the column click handler: message, close all files, end.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

#Region "ListView ObjNr "

    ''' <summary>
    ''' Toggles ListViewObjNr between two heights on each click. At full height it shrinks and
    ''' scrolls the selected row into view. Otherwise it grows only when the list holds more than
    ''' HListViewObjNrMaxAnz items, so a short list stays small.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
        ' Größe einer ListView verändern.
        'Hoehe ist in Pixel !
22:
        Try

            ' The height is tested for equality with HListViewObjNrHoeheVoll, so any other height
            ' counts as folded.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:            If ListViewObjNr.SelectedIndices.Count > 0 Then
                    ' The selection is kept in H5PKonst.HListViewObjNrIndex, with -1 meaning none;
                    ' the check below skips EnsureVisible for -1, since Items(-1) would throw.
                    H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                Else
                    H5PKonst.HListViewObjNrIndex = -1
                End If

                If H5PKonst.HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                End If
            Else

                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll

                    ' BringToFront raises the enlarged list above the sibling controls it now
                    ' overlaps.
                    ListViewObjNr.BringToFront()

                End If
            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' The colors come from the back colors of the labels LblColorEnter and LblColorLeave on
    ''' HausMStart, so changing those labels changes the highlight of every control here.
    ''' </summary>
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        'neue Hintergrundfarbe eines Controls bei Enter

        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' Mouse hover uses the same color as keyboard focus.
    ''' </summary>
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        'neue Hintergrundfarbe eines Controls bei Enter

        ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        'neue Hintergrundfarbe eines Controls bei Enter

        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' Leaving the list also folds it back to the small height, like the shrink branch of the Click
    ''' handler, and records the selection in HListViewObjNrIndex.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        'Hintergrundfarbe wieder auf Normal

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

    ''' <summary>
    ''' MouseLeave only restores the color, and the height stays as it is.
    ''' </summary>
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Works like the ObjNr Leave handler, but with the EhtNr height and index fields.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
        'Hintergrundfarbe wieder auf Normal

        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

        If ListViewEhtNr.SelectedIndices.Count > 0 Then
            H5PKonst.HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
        Else
            H5PKonst.HListViewEhtNrIndex = -1
        End If
        If H5PKonst.HListViewEhtNrIndex >= 0 Then
            ListViewEhtNr.Items(H5PKonst.HListViewEhtNrIndex).EnsureVisible()
        End If

    End Sub

    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' For ListViewAnzeige only the color changes, with no height handling.
    ''' </summary>
    Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        'Hintergrundfarbe wieder auf Normal

        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

#End Region

    ''' <summary>
    ''' The radio buttons get the same focus color as the list views.
    ''' </summary>
    Private Sub RadioEinzAbrj_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzAbrj.Enter
        'neue Hintergrundfarbe eines Controls bei Enter

        RadioEinzAbrj.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub RadioEinzVorj_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEinzVorj.Enter
        'neue Hintergrundfarbe eines Controls bei Enter

        RadioEinzVorj.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' Comparer for ListViewAnzeige that orders items by the text of one sub-item. The index is
    ''' taken from H5PKonst.HSortSpalte at compare time, not stored in the instance.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' String.Compare is a culture-aware text comparison, so numbers compare by characters:
            ' "10" sorts before "9". An item with fewer sub-items than HSortSpalte + 1 makes the
            ' SubItems indexer throw during the sort.
            Return String.Compare(CType(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, CType(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)
        End Function
    End Class

End Class
