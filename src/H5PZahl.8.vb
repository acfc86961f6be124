' Drives two list views on the H5PZahl form. A click expands or collapses them between a short and
' a tall height, a header click re-sorts the object list through CompareByColumnA, and picking an
' object loads its data, fills the unit list and selects its first unit. Sorting depends on one
' shared column index, HSortSpalte, which the header handler sets before installing a new comparer
' that reads it. Leaving the VNK amount box normalises its text and calls SubZahlSummeUndMwSt,
' while the cancel button resets all amount boxes to zero and returns focus to the date picker.
' Most other handlers only swap a control's back colour between the two colours held by labels on
' HausMStart, and every Try block reports failures and then ends the program.
Imports System.Drawing.Color

Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The click toggles the unit list. At full height it collapses to the short height and short
    ''' top position, shows ButtonListViewEhtNr as the way to reopen it, and scrolls the selection
    ''' back into view. At any other height it expands only when there are more items than
    ''' HListViewEhtNrMaxAnz, so a list whose items all fit stays short. Example: with a maximum of
    ''' 5 and 8 items, the first click expands the list and the second collapses it.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click

        Const MSubName As String = "ListViewEhtNr_Click"

22:     Try


            '* Anzeige der gesamten Mieternummern je nach HListViewEhtNrMaxAnz

            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ButtonListViewEhtNr.Visible = True
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                ListViewEhtNr.Top = HListViewEhtNrTopKlein         'nur anders HButtonListViewEhtNr.Top muss mitgendert werden !

                'falls ein Wert im ListView vorhanden und angeklickt wurde
                If ListViewEhtNr.SelectedIndices.Count > 0 Then
                    ' The first selected index is kept in HListViewEhtNrIndex so the selection
                    ' outlives this handler. EnsureVisible then scrolls the shortened list so that
                    ' row is not cut off by the smaller viewport.
                    HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)

                    If HListViewEhtNrIndex >= 0 Then                        'falls ein Wert im ListView vorhanden und angeklickt wurde
                        ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible() 'Stelle den Index sichtbar
                    End If
                End If
            Else
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.Top = HListViewEhtNrTopVoll  'nur anders HButtonListViewEhtNr.Top muss mitgendert werden !
                    ' The tall list overlaps neighbouring controls, so without BringToFront its
                    ' expanded part could be drawn behind them.
                    ListViewEhtNr.BringToFront()               'Controll ganz nach vorn holen 
                End If
            End If
        Catch ex As Exception
            ' This is the error path shared by every Try in this file. Err.Erl yields the last
            ' numeric label reached, so the message points to the step that failed. After
            ' SubFehlerMeldung reports it, FileClose without arguments closes all files opened
            ' with FileOpen and End stops the whole program, so no handler here recovers and
            ' carries on.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewEhtNr.Click !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try


    End Sub

    ''' <summary>
    ''' This is the same expand and collapse toggle as for the unit list, but for the object list
    ''' only the height changes. Its Top stays put and no reopen button is shown, so collapsing just
    ''' shrinks it in place.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click


        Const MSubName As String = "ListViewObjNr_Click"

22:     Try


            '* Anzeige der gesamten Objektnummern je nach HListViewObjNrMaxAnz
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then

                ListViewObjNr.Height = HListViewObjNrHoeheKlein

                If ListViewObjNr.SelectedIndices.Count > 0 Then
310:                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) 'falls ein Wert im ListView vorhanden und angeklickt wurde

                    If HListViewObjNrIndex >= 0 Then                        'falls ein Wert im ListView vorhanden und angeklickt wurde
312:                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible() 'Stelle den Index sichtbar
                    End If
                End If
            Else

                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()               'Controll ganz nach vorn holen 
                End If
            End If


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try


    End Sub

    ''' <summary>
    ''' Each sortable header maps to two sub-item indices: column 1 to 1 or 3, column 2 to 2 or 5,
    ''' column 4 to 8 or 11, column 6 to 9 or 12, and column 7 to 10 or 13. The arrow at the end of
    ''' the header decides which is used. No arrow or ▼ sorts by the lower index and shows ▲, while
    ''' ▲ sorts by the higher index and shows ▼. The comparer always orders ascending, so the ▼
    ''' order comes only from what the higher sub-item holds.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick

        '* Sortieren nach Ausgabetext Spalte 2
        '* Dazu muss in den Spaltenüberschritft "Text" von Spalte 2 als Datentyp Boolean vorhanden sein
        '* siehe auch PrjItem.Description = "Item1,58%;Item2,15%; (ein Datensatz)"
        '* Sortierpfeils A-Z bzw. Z-A oder auch 9-1 bzw. 1-9

        Const MSubName As String = "ListViewObjNr_ColumnClick"

        Try


            'Klick in die 1. Spalte ohne Dateiname 
            If e.Column = 0 Then    'aktive Spaltenüberschrift erhalten
                ' Column 0 only carries the ► selection marker written in SelectedIndexChanged, so
                ' there is nothing to sort by.
                Exit Sub            'Klickt wurde in der Spaltenüberschrift Dateiname.
            End If

            ' Expansion happens before the column check. Clicks on unlisted columns such as 3, 5
            ' or above 7 therefore still expand the list but leave the headers and the order
            ' unchanged.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()               'Controll ganz nach vorn holen 
            End If

6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text        'aktuelle Spaltebezeichnung
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1) 'Spaltenbez.ohne Sortierpfeile A---ZB
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)                              'rechts letztes Zeichen im Text
10:         Select Case e.Column   'fragt nach der Spaltennummer ab, Wert entsprcht index - Spaltennummer, Text

                'Zu Spalte 1, Wert 1, Spalte ohne Funktion, Spaltentext ohne Def.

                Case 1   'Wert 1, Objektnummer

                    ' Example: the header "Nr▲" gives HColZeichenRechts "▲" and
                    ' HColTextOhneSortPfeil "Nr", so HSortSpalte becomes 3 and the new header is
                    ' "Nr▼". A header "Nr" without an arrow falls to Case Else, which appends to
                    ' the full text because there is no arrow to cut off.
                    Select Case HColZeichenRechts       'nach Pfeilart aufsteigend oder absteigend fragen
                        Case "▲"                         'Pfeil aufsteigend, nach Bezeichnung i. Spalte 3 sortieren
                            HSortSpalte = 3              'Spalte 3, Spaltentext 
                            ' HSortSpalte must be set before this assignment. Assigning
                            ' ListViewItemSorter makes the ListView sort at once, and each
                            ' comparison reads HSortSpalte at that moment. Because a new comparer
                            ' object is assigned each time, the sort also runs when the same
                            ' column is clicked again.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA 'Unterfunktion darin wird HSortSpalte ausgewertet
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"                        'Pfeil absteigend
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else                       ' kein Pfeil vorhanden, nach Bezeichnung sortieren, beginnend aufsteigend
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:

                    'Zu Spalte 2

                Case 2  'Wert 2, OT, ObjektBez.

                    ' Column 2 follows the same pattern with sub-items 2 and 5.
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select

                ' Here the header column index (4) and the sub-item index (8, or 11 after ▲)
                ' differ, which matters when columns are added or moved.
                Case 4  'Wert 8, OT, Ort

                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 8
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 8
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                ' Column 6 uses sub-items 9 and 12.
                Case 6  'Wert 9, OT, PLZ

                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select

                ' Column 7 uses sub-items 10 and 13, the highest index in use, so every item needs
                ' at least 14 sub-items for this sort to succeed.
                Case 7  'Wert 10, OT, Straße

                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                ' Unlisted columns return before the header cleanup, so no arrow moves and the
                ' previous sort order stays.
                Case Else
                    Exit Sub
            End Select

            'Ab hier: für alle Aufrufe gleich

            '* Bereinige alle Spaltenüberschriften
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' The loop strips a trailing ▲ or ▼ from every header, including the clicked one,
                ' so at most one header shows an arrow afterwards. The clicked header then
                ' receives HColTextGes, which was built from its text before the strip.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text          'aktuelle Spaltenüberschrift
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)            'Pfeilart ▲ oder ▼ 
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1) 'letztes Zeichen Pfeilart abschneiden
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes 'Setzte die Pfeilart


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNrColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' This handler and the other Enter, MouseEnter, Leave and MouseLeave handlers in this file
    ''' only copy the back colour of HausMStart.LblColorEnter or LblColorLeave. The highlight
    ''' colours for all these controls therefore come from one place on that form.
    ''' </summary>
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter

        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter

        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave

        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    ''' <summary>
    ''' Losing focus always collapses the object list to the short height, even when it was not
    ''' expanded. It then scrolls the remembered selection back into view, as the click handler
    ''' does.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave

        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
        ListViewObjNr.Height = HListViewObjNrHoeheKlein

        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)      'falls ein Wert im ListView vorhanden und angeklickt wurde
            If HListViewObjNrIndex >= 0 Then                            'falls ein Wert im ListView vorhanden und angeklickt wurde
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()   'Stelle den Index sichtbar
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selecting an object moves the row marker, checks the object number, reads the object record,
    ''' resets menu captions, and fills the unit list with its first entry selected.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged

        '* Anzeige der Objekte

        Const MSubName As String = "ListViewObjNr_Selected"

100:    Try


            ' SelectedIndexChanged also fires when the old row is deselected. With no selected
            ' item these exits skip that half of the change, so the loading below runs only while
            ' an item is selected.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' Sub-item 0 is the first column's text, so the selected row shows ► and all others
            ' are blanked. This gives a visible marker that stays when the list collapses.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

110:        For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' The object number comes from sub-item 1, the same index the header sort on
                ' column 1 uses in its lower-index state.
                H6ObjNr = LVItemObjNr.SubItems(1).Text     'OBjektNR

130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' A number outside 1 to 999, for example 0 or 1000, stops processing with a
                    ' message before SubObjOpen runs. The ► marker set above stays on that row.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' SubObjOpen and SubObjGetH run in this order, and FileClose(DNr6Obj) follows
                ' directly. That file number is therefore released before the unit list is filled.
                SubObjOpen()
                SubObjGetH()

                FileClose(DNr6Obj)

                '* Erste Textbox ist das Objekt bis jetzt die einzige
                MnuAnzStObj.Text = "Stammdaten anzeigen für das Haus Nr. " & H6ObjNr.ToString()
                ' Both captions are cleared here because no unit has been taken over for the new
                ' object yet.
                MnuAnzEhtStamm.Text = Nothing 'und bis jetzt Keine Einheit

                '* Anzeige der gesamten Mieternummern je nach HListViewEhtNrMaxAnz
                MnuAnzObjAu.Text = Nothing

                ' The count check below reads ListViewEhtNr only after SubListViewEhtNrFuellen has
                ' returned, so whether a first unit exists depends on what that call left in the
                ' list.
                SubListViewEhtNrFuellen()

                '* Übernahme der Daten aus den Stammdaten Ehteinheit (soweit vorhanden erster Satz)
                If ListViewEhtNr.Items.Count > 0 Then
                    ' Setting Selected on the first unit raises ListViewEhtNr's
                    ' SelectedIndexChanged event, so the first unit is chosen without a user
                    ' click.
                    ListViewEhtNr.Items(0).Selected = True


                Else

                    ' An object without units ends processing here. The cursor is reset before
                    ' this early exit because the reset after the loop would be skipped.
                    MsgBox("Die Stammdaten für die Mieter fehlen in diesem Haus !" & vbCrLf & _
                           "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            Next

390:        Me.Cursor = Cursors.Default


        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNr.Selected" & vbCrLf & _
                            "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()

            End

        End Try

    End Sub


    Private Sub ButtonZahlObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlObjNr.Enter

        ButtonZahlObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonZahlSp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlSp.Enter

        ButtonZahlSp.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonZahlVKtoNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlVKtoNr.Enter

        ButtonZahlVKtoNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonZahlVKtoNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlVKtoNr.MouseEnter

        ButtonZahlVKtoNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonZahlObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlObjNr.MouseEnter

        ButtonZahlObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonZahlObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlObjNr.MouseLeave

        ButtonZahlObjNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    Private Sub ButtonZahlObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlObjNr.Leave

        ButtonZahlObjNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonZahlVKtoNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlVKtoNr.Leave

        ButtonZahlVKtoNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonZahlVKtoNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlVKtoNr.MouseLeave

        ButtonZahlVKtoNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    Private Sub ButtonZahlSp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlSp.Leave

        ButtonZahlSp.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    Private Sub TxtZahlArbeit3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit3.Enter

        TxtZahlArbeit3.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlArbeit2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit2.Enter

        TxtZahlArbeit2.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlArbeit4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit4.Enter

        TxtZahlArbeit4.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtAusgabeBetr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlAusgabeBetr.Enter

        TxtZahlAusgabeBetr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlMwStBetr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlMwStBetr.Enter

        TxtZahlMwStBetr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlLNK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLNK.Enter

        TxtZahlLNK.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlVStBetr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVStBetr.Enter

        TxtZahlVStBetr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub TxtZahlVStProz_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVStProz.Enter

        TxtZahlVStProz.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlLGSMiete_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLGSMiete.Enter

        TxtZahlLGSMiete.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlLKMiete_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLKMiete.Enter

        TxtZahlLKMiete.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonListViewEhtNr.MouseEnter

        ButtonListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonListViewEhtNr.Enter

        ButtonListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonListViewEhtNr.Leave

        ButtonListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonListViewEhtNr.MouseLeave

        ButtonListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub


    ''' <summary>
    ''' The unit list is expanded only when it holds more than HListViewEhtNrMaxAnz items. It is
    ''' always made visible and brought to the front, so a hidden list is shown again even when it
    ''' stays short.
    ''' </summary>
    Private Sub ButtonListViewEhtNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonListViewEhtNr.Click

        If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
            ListViewEhtNr.Top = HListViewEhtNrTopVoll
            ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
        End If

        ListViewEhtNr.Visible = True
        ListViewEhtNr.BringToFront()              'Controll ganz nach vorn holen 

    End Sub
    ''' <summary>
    ''' Leaving the VNK box normalises its text. Anything IsNumeric rejects, including an empty box,
    ''' becomes 0; otherwise CDec parses it with the current culture. FunNumDru72 writes the
    ''' formatted value back before SubZahlSummeUndMwSt is called. Example: "abc" becomes the
    ''' formatted form of 0.
    ''' </summary>
    Private Sub TxtZahlVNK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVNK.Leave


        Const MSubName As String = "TxtZahlVNK_Leave"

        '* andere Beträge haben based auf vorgaben schon die Zahl Null
        '* in der folgenden Sub werden alle Beträge berechnet und Summiert
60:     Try

            TxtZahlVNK.BackColor = HausMStart.LblColorLeave.BackColor

            If IsNumeric(TxtZahlVNK.Text) Then
                HNumD = CDec(TxtZahlVNK.Text)
            Else
                HNumD = 0D
            End If
            TxtZahlVNK.Text = FunNumDru72(HNumD)

            SubZahlSummeUndMwSt()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".TxtZahlVNK.Leave !" & vbCrLf & _
           "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub
    Private Sub TxtZahlVNK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVNK.Enter

        TxtZahlVNK.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlVNK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVNK.MouseEnter

        TxtZahlVNK.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtZahlVNK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVNK.MouseLeave

        TxtZahlVNK.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    Private Sub LblZahlVNKHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlVNKHilfe.MouseEnter

        LblZahlVNKHilfe.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub LblZahlVNKHilfe_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlVNKHilfe.Enter

        LblZahlVNKHilfe.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub LblZahlVNKHilfe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlVNKHilfe.Leave

        LblZahlVNKHilfe.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub LblZahlVNKHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlVNKHilfe.MouseLeave

        LblZahlVNKHilfe.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    ''' <summary>
    ''' The help text includes the caption of MnuStEht at runtime, so it follows any change to that
    ''' menu text. Help.ShowPopup places the popup at point (100, 20) inside TxtZahlVNK, converted
    ''' to screen coordinates by PointToScreen.
    ''' </summary>
    Private Sub LblZahlVNKHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlVNKHilfe.Click

        Hilfe = "Der Betrag aus den Stammdaten, Bildschirm >" & MnuStEht.Text & "<, " & _
                " wird vorgegeben, evtl. ist eine Änderung erforderlich"
        Hilfe = Hilfe & vbCrLf & "Beträge immer einschl. MwSt."
        Help.ShowPopup(Me, Hilfe, TxtZahlVNK.PointToScreen(New Point(100, 20)))

    End Sub
    Private Sub ButtonZahlAbbruch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlAbbruch.MouseEnter

        ButtonZahlAbbruch.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonZahlAbbruch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlAbbruch.Enter

        ButtonZahlAbbruch.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub ButtonZahlAbbruch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlAbbruch.Leave

        ButtonZahlAbbruch.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonZahlAbbruch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlAbbruch.MouseLeave

        ButtonZahlAbbruch.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    ''' <summary>
    ''' Cancel resets the entry form. Every amount box and the sum label get the formatted zero, and
    ''' HZahlOW, HVKtoNr and ZKeyPress return to their starting values.
    ''' </summary>
    Private Sub ButtonZahlAbbruch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlAbbruch.Click


        Const MSubName As String = "ButtonAbbruch"

        Try


            '* Alles löschen
700:        HNumD = 0D
            TxtZahlAusgabeBetr.Text = FunNumDru72(HNumD)
            ' The percentage box is the only one formatted with FunNumDru22 rather than
            ' FunNumDru72, so its zero looks different from the amount boxes.
            TxtZahlVStProz.Text = FunNumDru22(HNumD)
            TxtZahlVStBetr.Text = FunNumDru72(HNumD)
            TxtZahlLKMiete.Text = FunNumDru72(HNumD)
            TxtZahlLGSMiete.Text = FunNumDru72(HNumD)
            TxtZahlLNK.Text = FunNumDru72(HNumD)
            TxtZahlVNK.Text = FunNumDru72(HNumD)
            ' The sum label is set directly instead of through SubZahlSummeUndMwSt, so it shows
            ' zero without a recalculation.
            LblZahlSummeBetr.Text = FunNumDru72(HNumD)
            TxtZahlMwStBetr.Text = FunNumDru72(HNumD)

            TxtZahlArbeit2.Text = FunNumDru72(HNumD)
            TxtZahlArbeit3.Text = FunNumDru72(HNumD)
            TxtZahlArbeit4.Text = FunNumDru72(HNumD)

            ' HZahlOW is set to a single space rather than an empty string, so its length stays
            ' one.
            HZahlOW = Space(1)        ' oder "N"

            HVKtoNr = 0

            ZKeyPress = 0

            ' Focus moves to the date picker so that input starts again at the date.
            DTPZahlDatum.Focus()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ButtonZahlAbbruch !" & vbCrLf & _
          "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' CompareByColumnA has no fields. The column it compares comes from HSortSpalte, which it
    ''' reads without a form instance. One shared value therefore governs every sort, and changing
    ''' HSortSpalte changes what an existing comparer compares.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' String.Compare compares the sub-item texts ascending, culture-sensitive and
            ' case-sensitive, so numbers sort as text: "10" comes before "9" because '1' sorts
            ' before '9'. An item with no sub-item at index HSortSpalte makes SubItems throw, so
            ' every row must carry every index the header handler uses.
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class

End Class
