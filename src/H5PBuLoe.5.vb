' Handles user actions on three list views of the form: clicking a column header sorts that list,
' selecting a house loads its tenants and bookings, and the Delete key removes bookings. Each sort
' handler follows the same steps. It reads the clicked header's trailing ▲ or ▼, sets HSortSpalte
' to the column the sorter should use, assigns a new CompareByColumnA, and then moves the arrow so
' that only the clicked header carries one. HColTextGes, HColTextOhneSortPfeil, HColZeichenRechts
' and HSortSpalte are shared form-level fields that each click overwrites. Every handler except
' the key handler ends the program after showing an error message.
Partial Class H5PBuLoe
    Inherits System.Windows.Forms.Form

#Region "Konstanten"

#End Region

#Region "<<<...................................... ListViewObjNr - Column Click ............................................>>>"

    ''' <summary>
    ''' Sorts the house list by the clicked column. The direction toggles from the arrow already
    ''' shown in that column's header. A header without an arrow always starts ascending.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try

            ' Column 0 holds the "►" selection marker set in ListViewObjNr_SelectedIndexChanged,
            ' so clicking it neither sorts nor changes any header.
            If e.Column = 0 Then
                Exit Sub
            End If

            ' When the list has more rows than HListViewObjNrMaxAnz, it is enlarged to its full
            ' height and raised above overlapping controls. Nothing in this handler shrinks it
            ' again.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text

7:
            ' Drops the last character whether or not it is an arrow. The result is only used when
            ' the header already ends in ▲ or ▼. An empty header gives Left a length of -1, which
            ' raises an error and ends up in the Catch block.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Microsoft.VisualBasic.Len(HColTextGes) - 1)
8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:
            ' HSortSpalte must be set before ListViewItemSorter is assigned, because assigning a
            ' sorter makes the ListView sort at once. Example: header "Objekt Nr.▲" ends in ▲, so
            ' HSortSpalte becomes 3 and the header becomes "Objekt Nr.▼". A second click sees ▼,
            ' so HSortSpalte becomes 1 and the header shows ▲ again.
            Select Case e.Column
                Case 1       ' - Objekt Nr.
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:

                Case 2       ' - Haus/WE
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
                ' Headers other than 1 and 2 are left unsorted and unchanged.
                Case Else
                    Exit Sub
            End Select

20:
            ' Strips the arrow from every header, including the clicked one. This removes the
            ' marker from a column sorted earlier. The clicked header's new text is already held
            ' in HColTextGes.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Microsoft.VisualBasic.Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ' Written after the clearing loop so that the new arrow is not stripped again.
            ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl returns the number of the last numbered label passed, such as 6, 10 or 110
            ' in this handler. The message therefore shows how far the routine got.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened with FileOpen. End then
            ' terminates the whole application, not just this form.
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "<<<...................................... ListViewObjNr - SelectedIndexChanged ............................................>>>"

    ''' <summary>
    ''' Reacts to the choice of a house. It empties the tenant and booking lists, marks the chosen
    ''' rows, and loads each chosen house's master data. It then fills its tenant list and,
    ''' depending on the radio buttons, its bookings.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try

10:
            ' SelectedIndexChanged also fires when the old selection is removed. In that call
            ' nothing is selected yet, so the lists are not cleared twice.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' Both dependent lists and the count label are emptied before reloading, so stale
            ' tenants or bookings from the previous house never stay visible.
            ListViewEhtNr.Items.Clear()

            ListViewAnzeige.Items.Clear()

            LblBuLoeAnzahl.Text = Nothing

            ' Column 0 of every row is rewritten: "►" for selected rows and empty for all others.
            ' This keeps exactly the current selection marked.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
20:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Column 1 holds the house number.
                H6ObjNr = LVItemObjNr.SubItems(1).Text

40:
                ' An out-of-range number stops the whole handler, not just this row. The lists
                ' stay cleared and any remaining selected rows are skipped.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

50:
                ' --------------- 6Obj öffnen und dann gleich die Stammdaten für das ausgewählte Objekt holen ----
                SubObjOpen()
                ' SubObjOpen must run before SubObjGetH, which reads from the file opened there.
                ' File DNr6Obj is closed right afterwards, so the later fill routines start with
                ' it closed.
                SubObjGetH()
                FileClose(DNr6Obj)

60:
                ' The menu entry is relabelled with the current house number.
                MnuAnzStObj.Text = "Stammdaten für das Haus Nr. " & H6ObjNr.ToString & " anzeigen"


70:
                ' The wait cursor covers only the tenant fill. If that fill raises an error, the
                ' Catch block ends the program before the cursor is reset.
                Me.Cursor = Cursors.WaitCursor
74:
                SubListViewEhtNrFuellen()
                Me.Cursor = Cursors.Default

80:
                ' An empty tenant list only produces this notice. Processing still goes on to the
                ' booking lists below.
                If ListViewEhtNr.Items.Count = 0 Then
                    MsgBox("Die Stammdaten für die Mieter fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
                End If

90:
                ' Bookings are loaded again in house mode and in the mode for all houses. In tenant
                ' mode the booking list stays empty after the clear above until a tenant is marked.
                If RadioBuLoeHaus.Checked = True Then
                    SubBuLoeListViewAufbauHaus()
                ElseIf RadioBuLoeAlle.Checked = True Then
                    SubBuLoeListViewAufbauAlle()
                End If
            Next

        Catch ex As Exception
            ' The Err.Erl value here comes from labels 10 to 90 in this handler.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region

#Region "<<<...................................... ListViewEhtNr - Column Click ............................................>>>"
    ''' <summary>
    ''' Sorts the tenant list by the clicked column, using the same arrow-toggle steps as the house
    ''' list.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
120:
        Try

            ' Column 0 is not a sortable column and is ignored.
            If e.Column = 0 Then
                Exit Sub
            End If

            ' Grows the tenant list to HListViewEhtNrHoeheVoll once it holds more than
            ' HListViewEhtNrMaxAnz rows.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If

126:
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text

127:
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Microsoft.VisualBasic.Len(HColTextGes) - 1)
128:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
130:
            ' For columns 1 to 4, ascending uses the column's own index and descending uses the
            ' index plus four. Example: "Vorname▲" (column 3) sets HSortSpalte to 7 and becomes
            ' "Vorname▼". A header without an arrow sets 3 and gets "▲".
            Select Case e.Column
                Case 1      ' - Anr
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

                Case 2      ' - Ehem. Mieter/Namen-Name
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

                Case 3      ' - Vorname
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

                Case 4      ' - Wohneinheit/Lage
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

                ' Clicks on columns beyond 4 leave the order and headers unchanged.
                Case Else
                    Exit Sub
            End Select

220:
            ' Removes all arrows before the clicked header receives its new one at label 230.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Microsoft.VisualBasic.Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

230:
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' The error text names this routine and the last label reached, from 120 to 230.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrColumnClick !" & vbNewLine _
                            & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "<<<...................................... ListViewAnzeige - Column Click ............................................>>>"

    ''' <summary>
    ''' Sorts the booking list. Only the header columns 0, 3, 6, 8, 11, 14, 17 and 20 react to a
    ''' click. Each maps to a pair of HSortSpalte values, the first for ascending and the second for
    ''' descending.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

6:
        ' These three steps run before the Try block begins.
        HColTextGes = ListViewAnzeige.Columns(e.Column).Text

7:
        HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Microsoft.VisualBasic.Len(HColTextGes) - 1)
8:
        HColZeichenRechts = Strings.Right(HColTextGes, 1)

        Try
100:

            ' Example: clicking column 8 with no arrow sets HSortSpalte to 9 and appends "▲".
            ' Clicking it again finds ▲, sets 10 and shows "▼". A third click finds ▼ and returns
            ' to 9.
            Select Case e.Column
                Case 0
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
200:

                Case 3
210:
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 4
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 4
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
300:

                ' Column 6 uses its own index 6 for ascending and 7 for descending. The other
                ' columns sort ascending on a value one or more above their index.
                Case 6
310:
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 6
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 6
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
400:

                Case 8
410:
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 10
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
500:

                Case 11
510:
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
600:

                Case 14
610:
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 16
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
700:

                Case 17
710:
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 19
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
800:

                Case 20
810:
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 22
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select


                ' Any other column exits before the headers are touched, so the existing arrows
                ' stay where they are.
                Case Else
                    Exit Sub
            End Select

1600:


            'Nun die einzelnen Spaltenüberschriften wieder komplett herstellen, damit nur die angeklickte Spaltenüberschrift einen Sortierungs-Pfeil erhält, sonst hätte man zu viele Pfeile in der Zeile
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Microsoft.VisualBasic.Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

1620:
            ' The clicked header receives the text prepared in the Select block, with exactly one
            ' arrow.
            ListViewAnzeige.Columns(e.Column).Text = HColTextGes


        Catch ex As Exception
            ' The last label in this handler is 1620, so an error in the header loop or the final
            ' assignment reports 1600 or 1620.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeige.ColumnClick !" & vbNewLine _
                   & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Pressing Delete while the booking list has focus calls SubBuLoeLoe. All other keys are
    ''' ignored.
    ''' </summary>
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        Dim xTaste As Short = e.KeyCode
        ' 46 is the key code of the Delete key, which is "Entf" on German keyboards.
        If xTaste = 46 Then         'Entf
            SubBuLoeLoe()
        End If
    End Sub

#End Region

End Class
