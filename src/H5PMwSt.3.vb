' Builds a VAT listing for the currently chosen house and keeps its house list in step with the
' start form's list. The list build reads fixed-length payment records one by one and filters them
' by record kind, house, date range and nonzero VAT. For each match it adds a row with visible
' columns, hidden ascending and descending sort keys and the record number, then appends a totals
' row and sorts by date. The house list is copied in from the start form when it is filled and
' copied back, with its selection, when this form closes. Record fields, totals and the sort
' column all pass through shared variables, and the comparer reads the sort column only when a
' sort runs.
Option Explicit On

Partial Class H5PMwSt
    Inherits System.Windows.Forms.Form

    '**************************************************************************
    Private Sub SubListViewAnzeigeAufbau()
        '**************************************************************************

        Try
5:
            ListViewAnzeige.Items.Clear() 'Löschen des Inhalts der ersten Datenzeile in der ListView-Anzeige
10:
            ' Keeps the first ten characters of the picker value as text, which drops the time
            ' part when the date prints in ten characters, so the range check compares days only.
            HEingabeDatumVonDate = Strings.Left(DTPMwStVon.Value, 10)

            HEingabeDatumBisDate = Strings.Left(DTPMwStBis.Value, 10)

            ' The check runs before any column is rebuilt, so a reversed range leaves the list
            ' empty and shows only the message.
            If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                MsgBox("Buchungsdatum von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' Builds 31 columns, numbered 0 to 30, and each row must fill exactly these. A
            ' zero-width column sits just before most visible columns and holds that column's
            ' ascending sort key: 0 for Datum, 2 for Ab-Mo, 5 for Betrag, 7 for MwSt, 11 for Woh.
            ' and 15 for Kto. Columns 19 to 29 hold descending keys and column 30 holds the record
            ' number.
            ListViewAnzeige.Columns.Clear() 'ListView leeren
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Datum ", (HW90 - HW6), HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Ab-Mo ", HW75, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add("Text ", HW150, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Betrag EUR ", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("MwSt. EUR", (HW90 + HW6), HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Kto.", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add("Kontobez. ", HW126, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)

            ListViewAnzeige.Items.Clear() 'Löschen des Inhalts der ersten Datenzeile in der ListView-Anzeige

            'Spalte ohne Inhalt und kein Abstand,
            'weil erste Spalte dient zur internen Ordnung (Sortierung und zur Wahl der Eingabefelder)

            ListViewAnzeige.ListViewItemSorter = Nothing

            ' The cursor is set back to normal only after the whole list is built; an early exit
            ' here and the error path both skip that reset.
            Me.Cursor = Cursors.WaitCursor 'Mousezeiger umwandeln

            ' Hilf2 holds the current row's amount, Hilf4 the running total of amounts and Hilf3
            ' the running total of VAT. The totals must start at zero for each rebuild.
            Hilf2 = 0

            Hilf3 = 0

            Hilf4 = 0

100:
            ' Derives the record count from the file length in 500-character units. A 25,000-long
            ' file gives 50 records, and any remainder past the last full unit is ignored.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)

110:
            For IndZalAnf = 1 To IndZalEnd Step 1

                ' Sets the record number to the loop index before the open and read calls, so
                ' records 1 to IndZalEnd are visited in order.
                HZalSatzNr = IndZalAnf

                SubZalOpen()

                SubZalGetH()

                ' Closes the file after each single read, so every pass opens it again.
                FileClose(DNr6Zal) 'alle Dateien sind geschlossen

                ' Keeps only records of kind "ZAL62" that belong to the currently chosen house.
                If HZalSKZ <> "ZAL62" Then Continue For
                If HZalObjNr <> H6ObjNr Then Continue For

                HZalDatumDate = HZalDat
                ' Both bounds are inclusive, so records dated on the from or to day are listed.
                If HZalDatumDate < HEingabeDatumVonDate Then Continue For
                If HZalDatumDate > HEingabeDatumBisDate Then Continue For

                ' Records without VAT are dropped and add nothing to either total.
                If HZalMMwSt = 0 Then Continue For

                ' The row amount is the sum of four amount fields, and this same sum feeds the
                ' amount total.
                Hilf2 = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz

                Hilf4 = Hilf4 + Hilf2

                Hilf3 = Hilf3 + HZalMMwSt

                'auf- und absteigend Ehtnr 1 und 2 beide aufsteigend sortiert

                HFunAnz1 = HZalEhtNr1 : HFunAnz2 = HZalEhtNr2 : HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                ' Subtracting from 1000 and 100 reverses the order: numbers 5 and 2 become 995 and
                ' 98, so higher numbers get lower keys.
                HFunAnz1 = (1000 - HZalEhtNr1) : HFunAnz2 = (100 - HZalEhtNr2) : HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                ' Turns the date into a day count since HDate1900, so a later date gives a larger
                ' number. The comparer compares text, so these keys sort by number only if
                ' FunNumDru60 gives them equal width.
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))

170:
                HZwZalDatSortAuf = FunNumDru60(HNumI)

                ' The item text is column 0, the hidden date key used by the first sort.
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
                LVItemAnzeige.SubItems.Add(HZalDat)

                'Anz 2
                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                ' Same idea per month: the key counts months from HDate1900 to the month in the
                ' Ab-Mo field.
                HZwZalAbMoSortAuf = FunNumDru60(HNumI)
                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)

                LVItemAnzeige.SubItems.Add(HZalAbMo)

                'Anz 3
                LVItemAnzeige.SubItems.Add(HZalText1)

                'Anz 4-1
                HSortBetrAuf = Hilf2

                ' The sort routine returns its result in HSortBetrAusgabeStr, which must be read
                ' before the next call overwrites it.
                SubSortBetrAuf(HSortBetrAuf)

                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                HNumD = Hilf2

                ' Column 6 shows the readable amount, and column 5 before it holds the key used
                ' when sorting by amount.
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                'Anz 4-2
                HSortBetrAuf = HZalMMwSt

                SubSortBetrAuf(HSortBetrAuf)

                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                HNumD = HZalMMwSt

                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                'Anz 4-3
                LVItemAnzeige.SubItems.Add(vbNullString)


                LVItemAnzeige.SubItems.Add(vbNullString)


                ' Columns 11 and 12 get the same value: 11 is the hidden sort key and 12 is the
                ' visible Woh. column.
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)

                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)

                'Anz 5-3
                LVItemAnzeige.SubItems.Add(vbNullString)


                LVItemAnzeige.SubItems.Add(vbNullString)

                'Anz 6-1
                HFunAnz1 = HZalVKtoNr : LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                'Anz 6-2
                HFunAnz1 = HZalVKtoNr : LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                'Anz 6-3
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                'Anz 7
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

                'Anz 8
                LVItemAnzeige.SubItems.Add(HZalText1)

                'Anz 9
                HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                ' Counts days from the record date up to HDate2100, so later dates get smaller
                ' counts and sort first.
                HZwZalDatSortAb = FunNumDru60(HNumI)
                LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)

                'Anz 10
                HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                HZwZalAbMoSortAb = FunNumDru60(HNumI)
                LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)

                'Anz 11
                HSortAlphaFeldAbVorgabe = HZalText1
                ' Passes text in and out through shared fields, so the input must be set before
                ' the call and the output read straight after it.
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                'Anz 12-1
                HSortBetrAb = Hilf2

                SubSortBetrAb(HSortBetrAb)

                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                'Anz 12-2
                HSortBetrAb = HZalMMwSt

                SubSortBetrAb(HSortBetrAb)

                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                'Anz 12-3
                LVItemAnzeige.SubItems.Add(vbNullString)


                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)

                'Anz 13-1
                LVItemAnzeige.SubItems.Add(vbNullString)

                'Anz 13-2
                HFunAnz1 = (100 - HZalVKtoNr) : LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                'Anz 13-3
                HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                'Anz 14-1
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)


                HZwAlphaFeld = HZalText2

                ' Second and third text lines are handed on through HZalText2oder3 only when the
                ' check accepts them, after the main row has been added.
                If FunAlphaFeldPruefen(HZwAlphaFeld) Then

                    HZalText2oder3 = HZalText2

                    SubListViewAnzeigeAufbauText23()

                End If

                HZwAlphaFeld = HZalText3

                If FunAlphaFeldPruefen(HZwAlphaFeld) Then

                    HZalText2oder3 = HZalText3

                    SubListViewAnzeigeAufbauText23()

                End If

            Next IndZalAnf

180:
            'Endsatz

            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)

            ' The totals row reuses the end marker in its key columns, so under any sort its
            ' position follows that marker's value.
            LVItemAnzeige.BackColor = System.Drawing.Color.Gainsboro

            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)   ' 1 Datum

            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add("Summe EUR")        ' 3 ab-mo

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)   ' 4-1 25.11.2005

            HNumD = Hilf4

            ' Column 6 shows the summed amounts and column 8 the summed VAT of all listed rows.
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)   ' 4-2 25.11.2005

            HNumD = Hilf3

            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(HZwSortEndeString)

            LVItemAnzeige.SubItems.Add(vbNullString)

            LVItemAnzeige.SubItems.Add(vbNullString)


            LVItemAnzeige.SubItems.Add(vbNullString)


            LVItemAnzeige.SubItems.Add(HZwSortEndeString)


            LVItemAnzeige.SubItems.Add(vbNullString)


            LVItemAnzeige.SubItems.Add(HZwSortEndeString)


            LVItemAnzeige.SubItems.Add(vbNullString)

            ' Fills columns 19 to 30 with the end marker, which is 12 cells, so the totals row
            ' also ends at column 30.
            For Z4 = 19 To (ListViewAnzeige.Columns.Count - 1) Step 1
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
            Next Z4

            'sortiert wird nach dem ersten sichtbaren Feld
            HSortSpalte = 0 'Datum 

            ' Assigning the sorter sorts the rows at once, using column 0, the hidden ascending
            ' date key.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA

            ' The arrow goes on column 1 because column 0, the column actually sorted, is hidden.
            ListViewAnzeige.Columns(1).Text &= "▲"

            Me.Cursor = Cursors.Default 'Mousezeiger normal

        Catch excep As Exception
            ' Err.Erl gives the last numbered label passed, such as 110 or 170, which places the
            ' failure within the routine. After the message the routine closes all files and ends
            ' the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub


    '**************************************************************************
    Private Sub SubListViewObjNrFuellen()
        '**************************************************************************
        Try
110:
            ' Rebuilds the columns from the start form's house list so both lists share the same
            ' columns and column order.
            ListViewObjNr.Columns.Clear() 'Löschen der Spalten und Inhalte der Datenzeile in der ListView-Anzeige

            ListViewObjNr.Items.Clear() 'Löschen des Inhalts der ersten Datenzeile in der ListView-Anzeige

            ListViewObjNr.ListViewItemSorter = Nothing

115:
            For Z1 = 0 To (HausMStart.ListViewObjNr.Columns.Count - 1) Step 1

                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)

            Next Z1

125:
            ' Hides every column from index 3 up and widens column 2. Columns 0 and 1 keep the
            ' widths copied from the start form.
            For Z1 = 3 To (ListViewObjNr.Columns.Count - 1) Step 1

                ListViewObjNr.Columns(Z1).Width = 0

            Next Z1

            ListViewObjNr.Columns(2).Width = HW300

            ' With no houses saved, the columns stay but no rows are added.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then

                MsgBox("Noch kein Haus gespeichert !" & vbCrLf _
                & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf _
                & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Information, HProgBez)

                Exit Sub

            End If

180:
            ' Copies the rows in order, so index n here is the same house as index n in the start
            ' form.
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1

                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                HText1 = HausMStart.LVItemObjNr.SubItems.Item(0).Text

                LVItemObjNr = ListViewObjNr.Items.Add(HText1)

                For Z2 = 1 To (HausMStart.ListViewObjNr.Columns.Count - 1) Step 1

                    HText1 = HausMStart.LVItemObjNr.SubItems.Item(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)

                Next Z2

            Next Z1

220:
            'Aktuelle Selektion

            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1

                ' Takes over only the first selected house, at the same index, because the rows
                ' were copied in order.
                If HausMStart.ListViewObjNr.Items(Z1).Selected = True Then

                    ListViewObjNr.Items(Z1).Selected = True

                    Exit For

                End If

            Next Z1

310:
            ' Scrolls the selected house into view; nothing is done when no house is selected.
            If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then
312:
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()

            End If
            End If

        Catch excep As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)

            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub


    '**************************************************************************
    Private Sub SubBsFelderAkt()
        '**************************************************************************

        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        ' Menus take their font from one start-form label and all other fields from another, so
        ' changing those labels changes this form's look.
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font

        LblMwStUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font

        LblMwStVon.Font = HausMStart.LblBsFontFelder.Font
        DTPMwStVon.Font = HausMStart.LblBsFontFelder.Font

        LblMwStBis.Font = HausMStart.LblBsFontFelder.Font
        DTPMwStBis.Font = HausMStart.LblBsFontFelder.Font

        ButtonMwStAnzNeu.Font = HausMStart.LblBsFontFelder.Font

        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font

    End Sub

    '**************************************************************************
    Private Sub H5PMwSt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '**************************************************************************

        Try
160:
            ' Closes any open file handle first, then writes the house list back to the start
            ' form.
            FileClose()
            Me.Cursor = Cursors.Default

200:
            HausMStart.ListViewObjNr.Items.Clear() 'Löschen des Inhalts der ersten Datenzeile in der ListView-Anzeige
            ' The sorter is removed so the added rows keep this list's order and the indices used
            ' for the selection match.
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing

            ' Copies back only the column titles. The loop assumes the start form has at least as
            ' many columns, which holds because this list was built from it.
            For Z1 = 0 To (ListViewObjNr.Columns.Count - 1) Step 1

                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text

            Next Z1

222:
            For Z1 = 0 To (ListViewObjNr.Items.Count - 1) Step 1

                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems.Item(0).Text
224:
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To (ListViewObjNr.Columns.Count - 1) Step 1

                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:
                    HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:
                    HausMStart.LVItemObjNr.SubItems.Add(HText1)

                Next Z2

            Next Z1

230:
            ' Marks the same indices as selected in the start form, which works because rows were
            ' copied in the same order.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True

            Next

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    '**************************************************************************
    Private Sub H5PMwSt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '**************************************************************************

111:
        Try

            ' Keys.Escape and Keys.Enter equal the character codes 27 and 13, so they can be
            ' compared with the pressed character.
            Select Case Asc(eventArgs.KeyChar)

                Case System.Windows.Forms.Keys.Escape

                    ' Escape only shrinks the house list when it is shown at full height, and
                    ' otherwise does nothing. The selected house is kept in view after shrinking.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then

                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

                        If ListViewObjNr.SelectedItems.Count > 0 Then

310:
                            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)

                            If HListViewObjNrIndex >= 0 Then

312:
                                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible() 'ausgewählte Zeile soll sichtbar sein

                            End If

                        End If

                        Exit Sub

                    End If

                ' Swallows Enter and sends Tab instead, so Enter moves focus to the next field.
                Case System.Windows.Forms.Keys.Enter : eventArgs.KeyChar = Chr(0) : eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")

            End Select

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Sorts list rows by the text in column HSortSpalte, read each time two rows are compared.
    ''' Setting that field and then assigning a new sorter changes the sort column. String.Compare
    ''' is culture-aware and compares text, not numbers, so numeric keys need equal width to sort
    ''' correctly.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements System.Collections.IComparer.Compare

            Compare = String.Compare( _
                CType(x, ListViewItem).SubItems(HSortSpalte).Text, _
                CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class

End Class
