Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the sort of ListViewObjNr on the column whose index is in HMarkierteSpalte and moves
    ''' the ▲/▼ marker to that column's header. Only columns 1, 2, 4, 6 and 7 react. Index 0 leaves
    ''' right away, and any other index leaves through Case Else, so the list and headers stay as
    ''' they are.
    ''' </summary>
    Private Sub SubSORTListViewObjNr()
        ' Any exception lands in the Catch and ends the program. This includes one thrown by the
        ' comparer while the new sorter sorts.
        Try
2:          If HMarkierteSpalte = 0 Then Exit Sub
3:          HColTextGes = ListViewObjNr.Columns(HMarkierteSpalte).Text 'Spaltenkopf incl.Pfeil
4:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1) 'nur Spaltentext
5:          HColZeichenRechts = Strings.Right(HColTextGes, 1) 'Sortierpfeil

            'für alle Spalten: Pfeil hinzufügen, die Spalten umsortieren
10:         Select Case HMarkierteSpalte
                ' The comparer always sorts ascending, so the ▼ view comes only from comparing a
                ' different subitem. For column 1, a ▲ header switches the sort to subitem 3 and
                ' shows ▼. A ▼ header or one with no marker goes back to subitem 1 and shows ▲.
                ' The columns below follow the same pattern.
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            ' HSortSpalte must be set before the sorter is assigned, because the
                            ' assignment sorts at once and CompareByColumnA reads this value.
                            HSortSpalte = 3
                            ' Assigning ListViewItemSorter sorts the items at once. A fresh
                            ' instance each time makes the assignment differ from the current
                            ' sorter, so the sort really runs.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA

                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        ' With no marker the header text is kept whole. Only the arrow cases use
                        ' the text with its last character cut off. An empty header makes
                        ' Strings.Left fail on length -1, which also reaches the Catch.
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"

                    End Select
12:
                ' Column 2 pairs subitem 2 (▲) with subitem 5 (▼).
                Case 2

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
60:
                ' Column 4 pairs subitem 8 with subitem 11. Here the compared subitem is not the
                ' column's own index.
                Case 4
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
70:

                ' Column 6 pairs subitem 9 with subitem 12.
                Case 6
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

80:
                ' Column 7 pairs subitem 10 with subitem 13.
                Case 7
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
                ' Columns 3, 5 and any index from 8 upward leave without touching the sorter or
                ' the headers.
                Case Else
                    Exit Sub
            End Select


90:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                ' A trailing arrow is stripped from every header, including the clicked one, so
                ' afterwards only the header written after this loop carries a marker. Writing the
                ' new header before the loop would let it be stripped again.
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:        ListViewObjNr.Columns(HMarkierteSpalte).Text = HColTextGes
        Catch ex As Exception
            ' Err.Erl reports the last numeric line label passed (2, 3, 10, 90, 110 …), so those
            ' labels must stay for the error text to point anywhere.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubSORTListViewObjNr !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            ' HSubFehlerText1 is filled before SubFehlerMeldung runs, so the text is ready when
            ' that routine is called.
            Call SubFehlerMeldung()
            ' FileClose without arguments closes every file opened with FileOpen before End stops
            ' the whole program.
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form for entering a new object rather than changing one. HObjErfAend is set to
    ''' "E" before any of the calls below, so a routine among them that reads the mode sees entry
    ''' mode.
    ''' </summary>
    Private Sub SubObj1Erf()
        'Aufbau der Erfassung einer Objektnummer
        'Verzweigung in die Registerseiten Erfassungen von alten Objektdaten

        HObjErfAend = "E" '"E"rfassung nicht "A"nderung

        Call SubObjForm()

        ' The three tab pages are filled in the order 2, 1, 0. Only tab 0 is then built by
        ' SubObj1Tab0Aufbau, and that happens after all filling is done.
        Call SubObj1Tab2Fuellen()
        Call SubObj1Tab1Fuellen()
        Call SubObj1Tab0Fuellen()

        Call SubObj1Tab0Aufbau()
        ' The entry starts on the first tab, where the object number field sits.
        TabControl.SelectedIndex = 0

        ' The object number is enabled and focused because a new entry starts with typing its
        ' number.
        LblObj1Tab0ObjNr.Enabled = True
        TxtObj1Tab0ObjNr.Enabled = True
        TxtObj1Tab0ObjNr.Focus()
    End Sub

    ''' <summary>
    ''' Only assembles the help text for the additional-keys tab into Hilfe. Each line is appended
    ''' after vbNewLine, and showing the text is left to whoever reads Hilfe.
    ''' </summary>
    Private Sub SubObj1Tab2HilfeBilden()

        ' Worked example in the text: 10 tenants, one acts as caretaker. The house key 1 is 9, and
        ' each of the other 9 tenants gets 1, so the tenant sum 9 matches the house value in the
        ' later comparison.
        Hilfe = "Zusatzschlüssel:"
        Hilfe = Hilfe & vbNewLine & "Die Zusatzschlüssel 1-7 für zusätzliche Ausgabenverteilungen können Sie frei bestimmen,"
        Hilfe = Hilfe & vbNewLine & "z.B. Summe des umbauten Raums, Mietwert, unterschiedliche Verteilerschlüssel bei alten und neuen Mietverträgen,"
        Hilfe = Hilfe & vbNewLine & "Fahrstuhlkosten nur für die Obergeschosse, 2 Eingänge in einem Haus,"
        Hilfe = Hilfe & vbNewLine & "unterschiedliche Ausgabenverteilungen für Privatmieter und Gewerbemieter."
        ' The doubled vbNewLine leaves an empty line between paragraphs.
        Hilfe = Hilfe & vbNewLine & vbNewLine & "Zu diesen Zusatzschlüsseln werden Kurzbezeichnungen für die Abrechnung vergeben. "
        Hilfe = Hilfe & vbNewLine & "Beispiel für Zusatzschlüssel:"
        Hilfe = Hilfe & vbNewLine & "In einem Haus mit 10 Mietern übernimmt ein Mieter die Aufgaben des Hausmeisters, die Kosten tragen die anderen 9 Mieter. "
        Hilfe = Hilfe & vbNewLine & "Im Haus wird unter Zusatzschlüssel 1 der Wert 9 eingegeben und ein Kurztext, z.B. Hausm."
        Hilfe = Hilfe & vbNewLine & "Für die anfallenden Ausgaben wird ein HausM-Konto mit der Verarbeitungsart 'Verteilung nach Hausm.' eingerichtet."
        Hilfe = Hilfe & vbNewLine & "In den Mieter-Stammdaten wird bei den betreffenden 9 Mietern, Register Zusatzschlüssel, Zeile 'Hausm.' der Wert 1 für diesen Mieter erfasst."
        Hilfe = Hilfe & vbNewLine & vbNewLine & "Durch den Befehl 'speichern' wird die Hauserfassung abgeschlossen."
        Hilfe = Hilfe & vbNewLine & "Alle erfassten Haus-Summen werden später nach der Eingabe der Mieter mit der Summe der erfassten Mieter-Werte verglichen."

    End Sub

    ''' <summary>
    ''' Comparer handed to ListViewItemSorter. It has no fields of its own and takes the subitem
    ''' index from HSortSpalte, so every instance sorts by whatever column was set last.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements System.Collections.IComparer.Compare

            ' String.Compare is culture-aware and case-sensitive and works on text only. So "10"
            ' sorts before "9", because '1' is compared with '9' first. An item with fewer
            ' subitems than HSortSpalte + 1 makes SubItems throw.
            Compare = String.Compare( _
                CType(x, ListViewItem).SubItems(HSortSpalte).Text, _
                CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class

End Class
