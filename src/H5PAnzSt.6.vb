' Sorts the ListViewAnzeige list when a column header is clicked and marks the clicked header with
' a ▲ or ▼ arrow. Which display-mode radio button is checked decides which visible columns can be
' sorted and which HSortSpalte value each direction uses, so the same visible column maps to
' different keys in different modes. The chosen value is stored in the shared HSortSpalte before a
' new CompareByColumnA sorter is assigned, and that assignment makes the list re-sort. Afterwards
' one trailing arrow is removed from every header and only the clicked header gets the new marker.
' Any exception reports the error, closes open files and ends the program.
Imports System.Windows.Forms
Imports H30Test.H5PKonst
Imports H30Test.H5PALLG2

Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the direction of the clicked column from the last character of its header text. A
    ''' trailing ▲ means the column is currently ascending, so this click picks the descending key
    ''' and shows ▼. A trailing ▼, or any other last character, picks the ascending key and shows ▲.
    ''' When a mode block handles the column, a first click on a header without an arrow therefore
    ''' sorts ascending. Clicks on columns that the current mode does not list leave both the sorter
    ''' and all headers unchanged.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        '        **********************************************
        '          Sort items on a column (ListView1_ColumnClick)
        '        **********************************************

        Try

6:          HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)

100:        If RadioAnzStMieterBetr.Checked = True Then
                ' In this mode columns 1 to 8 can be sorted. The ascending key is 0 for column 1
                ' and the column index plus 7 for columns 2 to 8. The descending key is the column
                ' index plus 15, which gives 16 to 23.
                Select Case e.Column
                    ' Column 1 is the only column in this mode whose ascending key, 0, does not
                    ' follow the index-plus-7 rule.
                    Case 1
                        ' The arrow read from the header is the only thing that decides the
                        ' direction. No other state is consulted, so a header edited elsewhere to
                        ' drop its arrow will restart at ascending.
                        Select Case HColZeichenRechts
                            Case "▲"
                                ' HSortSpalte is set before the sorter is assigned. Assigning
                                ' ListViewItemSorter re-sorts the items at once, so the key must
                                ' already hold its new value. A new comparer instance is created
                                ' on every click, so the assignment never equals the old sorter
                                ' and the re-sort is not skipped.
                                HSortSpalte = 16
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                ' The trimmed text is used so that the old ▲ is replaced by ▼
                                ' instead of being kept in front of it, e.g. "A▲" becomes "A▼".
                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            ' ▼ means the column is currently descending, so this click returns to
                            ' the ascending key and flips the marker back to ▲.
                            Case "▼"
                                ' The ascending key 0 is the same whether the header showed ▼ or
                                ' no arrow at all. Only the header text differs between these two
                                ' branches.
                                HSortSpalte = 0
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            ' No arrow yet, so the full header text is kept and ▲ is appended.
                            ' Using the trimmed text here would drop a real character of the
                            ' caption, e.g. "AB" would become "A▲" instead of "AB▲".
                            Case Else
                                HSortSpalte = 0
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
120:

                    ' Column 2 uses key 9 ascending and 17 descending. A header "A▼" becomes "A▲"
                    ' with HSortSpalte 9.
                    Case 2
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 17
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 9
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 9
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
130:

                    ' Column 3 uses key 10 ascending and 18 descending.
                    Case 3
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 18
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 10
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 10
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
140:

                    ' Column 4 uses key 11 ascending and 19 descending.
                    Case 4
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 19
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 11
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 11
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
150:

                    ' Column 5 uses key 12 ascending and 20 descending.
                    Case 5
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 20
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 12
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 12
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
160:

                    ' Column 6 uses key 13 ascending and 21 descending.
                    Case 6
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 21
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 13
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 13
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
170:

                    ' Column 7 uses key 14 ascending and 22 descending.
                    Case 7
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 22
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 14
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 14
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
180:

                    ' Column 8 uses key 15 ascending and 23 descending. 23 is the highest key set
                    ' anywhere in this handler.
                    Case 8
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 23
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 15
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 15
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 0 and any column beyond 8 cannot be sorted in this mode. Leaving here
                    ' also skips the header clean-up below, so every existing arrow stays where it
                    ' was.
                    Case Else
                        Exit Sub
                End Select
            End If

300:        If RadioAnzStAlleObj.Checked = True Then
                ' In this mode only columns 1 to 4 can be sorted. The ascending key equals the
                ' column index and the descending key is that index plus 4, e.g. column 3 uses 3
                ' and 7.
                Select Case e.Column
                    ' Column 1 uses key 1 ascending and 5 descending.
                    Case 1
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 5
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 1
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 1
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
320:

                    ' Column 2 uses key 2 ascending and 6 descending.
                    Case 2
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 6
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 2
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 2
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 3 uses key 3 ascending and 7 descending.
                    Case 3
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 7
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 3
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 3
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 4 uses key 4 ascending and 8 descending, the largest key in this
                    ' mode.
                    Case 4
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 8
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 4
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 4
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Columns other than 1 to 4 end the handler here without changing the sorter
                    ' or any header.
                    Case Else
                        Exit Sub
                End Select

            End If

600:        If RadioAnzStLeerstand.Checked = True Then
                ' In this mode the key pairs follow no arithmetic rule and are listed one by one
                ' as ascending/descending: column 1 uses 8/9, column 2 uses 0/11, column 3 uses
                ' 13/14, column 4 uses 6/10 and column 5 uses 7/12.
                Select Case e.Column
                    ' Column 1 uses key 8 ascending and 9 descending.
                    Case 1
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 9
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"
620:

                            Case "▼"
                                HSortSpalte = 8
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 8
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select
630:

                    ' Column 2 uses ascending key 0, like column 1 of the first mode, but its
                    ' descending key is 11.
                    Case 2
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 11
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 0
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 0
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 3 uses key 13 ascending and 14 descending.
                    Case 3
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 14
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 13
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 13
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 4 uses key 6 ascending and 10 descending.
                    Case 4
640:                    Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 10
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 6
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 6
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 5 uses key 7 ascending and 12 descending.
                    Case 5
650:                    Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 12
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 7
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 7
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Columns outside 1 to 5 leave the handler here, so no sorter is assigned and
                    ' no header is changed.
                    Case Else
                        Exit Sub
                End Select
            End If

            '******************************************************************************

1400:       If RadioAnzStMieterAkt.Checked = True Or
                 RadioAnzStMieterAlle.Checked = True Then

                ' The two modes tested above share this table. Columns 1 to 5 and column 15 can be
                ' sorted, with ascending/descending keys 0/9, 6/10, 14/11, 7/12, 8/13 and 16/17.
                Select Case e.Column
                    ' Column 1 uses key 0 ascending and 9 descending.
                    Case 1
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 9
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 0
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 0
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 2 uses key 6 ascending and 10 descending.
                    Case 2
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 10
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 6
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 6
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 3 uses key 14 ascending and 11 descending. Here the descending key is
                    ' the lower one, so neither key can be derived from the other.
                    Case 3
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 11
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 14
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 14
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 4 uses key 7 ascending and 12 descending.
                    Case 4
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 12
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 7
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 7
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 5 uses key 8 ascending and 13 descending.
                    Case 5
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 13
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 8
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 8
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Column 15 is the only sortable column above 5 in these modes. Columns 6 to
                    ' 14 fall through to Case Else.
                    Case 15
                        Select Case HColZeichenRechts
                            Case "▲"
                                HSortSpalte = 17
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter =
                                     New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▼"

                            Case "▼"
                                HSortSpalte = 16
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextOhneSortPfeil & "▲"
                            Case Else
                                HSortSpalte = 16
                                ' Create a comparer.
                                Me.ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

                                HColTextGes = HColTextGes & "▲"
                        End Select

                    ' Any column not listed above ends the handler without touching the sorter or
                    ' the headers.
                    Case Else
                        Exit Sub
                End Select

            End If
            '        *******************************************************************************
1600:       For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Clean-up pass over every header, the clicked one included: a trailing ▲ or ▼ is
                ' removed. If none of the mode buttons is checked, HColTextGes still holds the
                ' unchanged header text, so the clicked column gets its old text back, arrow
                ' included, while the other headers are cleared.
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    ' Exactly one character is removed. Headers without a trailing arrow are
                    ' skipped by the test above, so their captions are never shortened.
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ' This loop must run before the clicked header is written. Otherwise the new
                    ' arrow would be stripped again and no header would show the direction.
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

            ' Finally, update the column header.
1620:       ListViewAnzeige.Columns(e.Column).Text = HColTextGes


            ' This is the normal end. Worked example: a plain header "AB" becomes "AB▲" and sorts
            ' ascending. A second click reads ▲, builds "AB▼", the loop resets the header to "AB",
            ' and the final assignment writes "AB▼".
            Exit Sub

        Catch ex As Exception
            ' Err.Erl returns the most recent numeric label executed before the error, e.g. 1600
            ' while inside the clean-up loop. This is why the body carries numeric labels in front
            ' of key statements.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeige.ColumnClick !" & vbCrLf &
                                "Fehlerzeile = " & Err.Erl
            ' SubFehlerMeldung receives the message through the shared HSubFehlerText1, so that
            ' field must be filled before the call.
            SubFehlerMeldung()
            ' FileClose with no arguments closes every file opened through the Visual Basic
            ' FileOpen functions. The End that follows stops the whole application, so any error
            ' while sorting terminates the program instead of returning to the form.
            FileClose()
            End
        End Try

    End Sub


End Class
