' Handles the events of a form that lists entries in ListViewAnzeige for a from–to date range and
' lets the user sort that list, pick an object number from a drop-down-like ListViewObjNr, and
' jump to other forms through menus. Sorting works through shared state: a header click stores a
' subitem index in HSortSpalte and assigns a fresh CompareByColumnA, which reads that index while
' the ListView sorts, and the sort direction is remembered only as a ▲ or ▼ character at the end
' of the header text. ListViewObjNr toggles between two heights held in HListViewObjNrHoeheVoll
' and HListViewObjNrHoeheKlein. Hover and focus colours and the background colour are copied from
' labels on HausMStart, so every form shares one colour scheme.
Partial Friend Class H5PVorSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sort comparer for ListViewAnzeige; it keeps no state of its own and sorts by whatever
    ''' subitem index HSortSpalte holds at the moment of comparison.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements System.Collections.IComparer.Compare

            ' Ordinal position of the two items follows String.Compare on the subitem text, so
            ' numbers and dates sort as text, and HSortSpalte must be a valid subitem index for
            ' every item or the lookup throws.
            Compare = String.Compare( _
                CType(x, ListViewItem).SubItems(HSortSpalte).Text, _
                CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class
    ''' <summary>
    ''' Cycles the clicked header through no arrow, ▲ and ▼; for example, clicking column 3 whose
    ''' header ends in ▲ sorts on subitem 21 and rewrites the header to end in ▼, and a second click
    ''' sorts on subitem 2 and shows ▲ again.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' Any exception ends the whole program in the Catch block, reporting the last line label
        ' reached (6, 7, 10, 12, 20 or 110).
        Try
6:          HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' Each sortable column has two subitem indexes: the ▲ state switches to the second
                ' one (20 here), while ▼ or no arrow uses the first (0 here).
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 20
                            ' HSortSpalte is set before the sorter is assigned because assigning
                            ' ListViewItemSorter sorts the list at once and the comparer reads
                            ' HSortSpalte during that sort.
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        ' No arrow yet, so the full header text is kept and ▲ is appended rather
                        ' than replacing the last character.
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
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
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 19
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
                Case 18
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 29
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 17
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 17
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                ' Columns without a case (0, 2, 5 and others) are not sortable; leaving here keeps
                ' the current sorter and every header unchanged.
                Case Else
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Removes any arrow from every header so at most one column shows a sort marker;
                ' the clicked column is stripped too and then gets its new text below.
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl reports the numeric line label last passed, which places the failure within
            ' the handler.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbNewLine & _
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' FileClose with no arguments closes all files opened through FileOpen before End
            ' stops the application.
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        Select Case e.KeyCode
            ' Only the Delete key is acted on, by calling SubVorStLoe; all other keys pass through
            ' with no effect here.
            Case Keys.Delete
                SubVorStLoe()
        End Select
    End Sub
    ''' <summary>
    ''' Shows the help text as a popup placed 100 pixels right and 20 pixels down from the top-left
    ''' of LblVorStVon, converted to screen coordinates.
    ''' </summary>
    Private Sub LblVorStVonBisHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVorStVonHilfe.Click
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        Hilfe = Hilfe & vbNewLine & "Die Sortierung ist nach allen Spalten möglich."
        Help.ShowPopup(Me, Hilfe, LblVorStVon.PointToScreen(New Point(100, 20)))
    End Sub
    Private Sub DTPVorStDatumBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPVorStBis.TextChanged
        ' Any change to the end date empties the list, so rows loaded for a different range are
        ' never left on screen.
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPVorStDatumVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPVorStVon.TextChanged
        ' Same rule for the start date: the list stays empty until it is filled again elsewhere.
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub ButtonVorStAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVorStAnzNeu.MouseEnter
        ' Hover colour comes from HausMStart.LblColorEnter so a colour change there reaches this
        ' button as well.
        ButtonVorStAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonVorStAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVorStAnzNeu.MouseLeave
        ButtonVorStAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblVorStVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVorStVonHilfe.MouseEnter
        LblVorStVonHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblVorStVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblVorStVonHilfe.MouseLeave
        LblVorStVonHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        ' Closes all open files and this form before showing the journal form, so nothing stays
        ' open across the switch.
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub
    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
        FileClose()
        Me.Close()
        H5PJourHaus.Show()
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' HComDia1 tells H5PComDia1 which setting to edit and must be set before Show; "FE" here,
        ' "ME" for menus, "HF" for the background.
        HComDia1 = "FE"
        H5PComDia1.Show()
        ' SubBsFelderAkt runs right after Show returns to apply the current font settings to this
        ' form's fields.
        SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        HComDia1 = "HF"
        H5PComDia1.Show()
        ' Copies the start form's background colour so this form matches it.
        Me.BackColor = HausMStart.BackColor
    End Sub
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' Hands the current object number and the caller tag "VorSt" to H5PObj1Anz through shared
        ' variables before it opens.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "VorSt"
        ' This form is disabled while H5PObj1Anz is shown and stays so until code elsewhere
        ' enables it again.
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub
    ''' <summary>
    ''' Acts as a drop-down: a click on the expanded list collapses it, and a click on the collapsed
    ''' list expands it only when it holds more items than HListViewObjNrMaxAnz.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:     Try
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ' Collapsing can scroll the selection out of view, so the selected item is brought
                ' back into the small visible area; with nothing selected the index is -1 and no
                ' scrolling happens.
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:            If ListViewObjNr.SelectedIndices.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                Else
                    HListViewObjNrIndex = -1
                End If
                If HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            Else
                ' With, say, a limit of 5 and 3 items the list fits in the small height, so it
                ' does not grow.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ' BringToFront lets the tall list overlap the controls below it instead of
                    ' being hidden behind them.
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & _
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ' Keyboard focus and mouse hover both use the same highlight colour from HausMStart.
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ' Losing focus always resets colour and collapses the list, whatever state a click left it
        ' in.
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' The same collapse-and-scroll steps as in the Click handler keep the selected object
        ' number visible in the small list.
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
        Else
            HListViewObjNrIndex = -1
        End If
        If HListViewObjNrIndex >= 0 Then
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        End If
    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ' Mouse leave only restores the colour; the height is changed only on Leave or Click.
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ' Focus loss restores the normal colour, matching MouseLeave.
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

End Class
