' Runs a payment-display form's event handling: deleting selected payments from ListViewAnzeige,
' rebuilding that list when a filter radio button, date range or refresh button changes, and
' sorting, marking and resizing the unit list ListViewEhtNr. Both lists keep a numeric record
' number in their last column, and that number is the key for deleting a payment (HZalSatzNr) or
' loading a unit record (HEhtSatzNr). Counters and texts such as Z1–Z4, HText1 and HSortSpalte are
' shared variables declared outside this code, so each routine sets them before use. Every Try
' block fails the same way: it sets HSubFehlerText1 with the Err.Erl label, calls
' SubFehlerMeldung, closes all open files and ends the program.
Partial Class H5PEinz
    Inherits System.Windows.Forms.Form

#Region "Variablen allgemein"


#Region "Variablen Löschen"
    ''' <summary>
    ''' Deletes the selected payments in two passes: first it counts the selected rows that carry a
    ''' numeric record number, then it asks for confirmation and deletes them one by one, and
    ''' finally it rebuilds the whole display.
    ''' </summary>
    Private Sub SubEinzLoe()
        Try
100:        Z4 = 0
            ' Only rows whose last column is numeric count as payments; other selected rows, such
            ' as date lines, are ignored here and in the delete loop.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:            HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    Z4 = Z4 + 1
                End If
            Next
            ' With nothing deletable selected, the user is told to mark the payment in its date
            ' row, and nothing is touched.
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" + vbCrLf +
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", vbInformation + vbApplicationModal, HProgBez)
                Exit Sub
            End If
            ' Space(1) puts a leading blank before the count, giving for example " 3 Zahlungen
            ' löschen ?".
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            If MsgBox(HText1, vbApplicationModal + vbQuestion + vbYesNo, HProgBez) = vbNo Then
                Exit Sub
            End If
            ' The outer loop runs once per selected row, and each pass scans the list again from
            ' index 0, because removing an item shifts the indexes of every later item. With rows
            ' 2, 5 and 7 selected, the first pass deletes index 2, and the old 5 and 7 are then
            ' found at 4 and 6.
            Z2 = ListViewAnzeige.SelectedItems.Count
            For Z3 = 1 To Z2
110:            For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    ' Selected rows without a numeric record number are skipped, so passes beyond
                    ' the number of payments find nothing and do nothing.
                    If ListViewAnzeige.Items(Z1).Selected Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)
180:                    HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                        If IsNumeric(HText1) Then
                            HZalSatzNr = CInt(HText1)
                            ' The record must be deleted before its row is removed, since the scan
                            ' relies on the row staying selected until its record is gone.
                            Call SubZAL61626364Loeschen()
                            ListViewAnzeige.Items(Z1).Remove()
                            ' Leaving the inner loop after one deletion stops it from reading
                            ' Items(Z1) with indexes that are now out of date.
                            Exit For
                        End If
                    End If
                Next Z1
            Next Z3
            ' Rebuilding from the data after deleting keeps the display consistent with what was
            ' actually removed.
            Call SubListViewAnzeigeAufbauStart()
        Catch ex As Exception
            ' Err.Erl returns the last numeric statement label that was passed, so the message
            ' narrows the failure down to a labelled step.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEinzLoe !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "MnuEinzLoe"
    Private Sub MnuEinzLoe_Click(sender As System.Object, e As System.EventArgs) Handles MnuEinzLoe.Click
        Call SubEinzLoe()
    End Sub
#End Region

#Region "ListViewAnzeige KeyDown"
    ''' <summary>
    ''' The Delete key triggers the same deletion as the menu item, including its count check and
    ''' confirmation.
    ''' </summary>
    Private Sub ListViewAnzeige_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        Dim KeyCodeNum As System.Int16
        KeyCodeNum = CInt(e.KeyCode)
        Select Case KeyCodeNum
            Case System.Windows.Forms.Keys.Delete
                Call SubEinzLoe()
        End Select
    End Sub
#End Region

#Region "RadioEinzVorj CheckedChanged"
    Private Sub RadioEinzVorj_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioEinzVorj.CheckedChanged
        ' CheckedChanged fires both for the button being unchecked and for the one being checked,
        ' so only the newly checked one rebuilds the list, which avoids a second rebuild.
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub
#End Region

#Region "LblEinzAbrJHilfe MouseEnter"
    Private Sub LblEinzAbrJHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblEinzAbrJHilfe.MouseEnter
        ' Hover colours come from two labels on HausMStart, so every highlight in this form
        ' matches the colours set there.
        LblEinzAbrJHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
#End Region

#Region "LblEinzVorjHilfe MouseEnter"
    Private Sub LblEinzVorjHilfe_MouseEnter(sender As Object, e As System.EventArgs) Handles LblEinzVorjHilfe.MouseEnter
        LblEinzVorjHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
#End Region

#Region "LblEinzVorjHilfe MouseLeave"
    Private Sub LblEinzVorjHilfe_MouseLeave(sender As Object, e As System.EventArgs) Handles LblEinzVorjHilfe.MouseLeave
        LblEinzVorjHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region

#Region "LblEinzAbrJHilfe MouseLeave"
    Private Sub LblEinzAbrJHilfe_MouseLeave(sender As Object, e As System.EventArgs) Handles LblEinzAbrJHilfe.MouseLeave
        LblEinzAbrJHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region

#Region "Radio Buttons RadioEinzAbrj, RadioEinzVorj"
    ''' <summary>
    ''' Leave fires on loss of focus, not on mouse movement, and resets the colour as MouseLeave
    ''' does.
    ''' </summary>
    Private Sub RadioEinzAbrj_Leave(sender As Object, e As System.EventArgs) Handles RadioEinzAbrj.Leave
        RadioEinzAbrj.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzAbrj_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioEinzAbrj.MouseEnter
        RadioEinzAbrj.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzVorj_Leave(sender As Object, e As System.EventArgs) Handles RadioEinzVorj.Leave
        RadioEinzVorj.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzVorj_MouseEnter(sender As Object, e As System.EventArgs) Handles RadioEinzVorj.MouseEnter
        RadioEinzVorj.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEinzAbrj_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioEinzAbrj.MouseLeave
        RadioEinzAbrj.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioEinzVorj_MouseLeave(sender As Object, e As System.EventArgs) Handles RadioEinzVorj.MouseLeave
        RadioEinzVorj.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region

#Region "MnuJourHaus"
    Private Sub MnuJourHaus_Click(sender As System.Object, e As System.EventArgs) Handles MnuJourHaus.Click
        Try
30:         FileClose()
            Me.Close()
            H5PJourHaus.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "ButtonAnzNeu IndexContensed, DateChanged"
    Private Sub ButtonAnzNeuAbMo_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuAbMo.MouseEnter
        ButtonAnzNeuAbMo.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAnzNeuDatum_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuDatum.MouseEnter
        ButtonAnzNeuDatum.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnzNeuAbMo_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuAbMo.MouseLeave
        ButtonAnzNeuAbMo.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ButtonAnzNeuDatum_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonAnzNeuDatum.MouseLeave
        ButtonAnzNeuDatum.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub DTPEinzAbMoBis_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzAbMoBis.TextChanged
        ' Changing any date bound clears the list without reloading it, so stale rows are not
        ' shown; the list is rebuilt only when a refresh button or a filter radio button is used.
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPEinzAbMoVon_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzAbMoVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPEinzDatumBis_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzDatumBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub
    Private Sub DTPEinzDatumVon_TextChanged(sender As Object, e As System.EventArgs) Handles DTPEinzDatumVon.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    ''' <summary>
    ''' Both refresh buttons run the same rebuild, which presumably picks up the current date and
    ''' radio settings.
    ''' </summary>
    Private Sub ButtonAnzNeuAbMo_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAnzNeuAbMo.Click
        Call SubListViewAnzeigeAufbauStart()
    End Sub
    Private Sub ButtonAnzNeuDatum_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAnzNeuDatum.Click
        Call SubListViewAnzeigeAufbauStart()
    End Sub
#End Region

#Region "ListViewEhtNrColumnClick"
    ''' <summary>
    ''' Sorts ListViewEhtNr by columns 1–4 and shows the direction as ▲ or ▼ at the end of the
    ''' header text. Clicking the header cycles between the column number itself and that number
    ''' plus 4 in HSortSpalte.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        Try
120:        If e.Column = 0 Then
                ' Column 0 only holds the ► selection marker and is not sortable.
                Exit Sub
            End If
            ' Any header click on a long list first expands it to full height and brings it to the
            ' front.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If
126:        HColTextGes = ListViewEhtNr.Columns(e.Column).Text
127:        HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
128:        HColZeichenRechts = Strings.Right(HColTextGes, 1)
130:        Select Case e.Column
                ' For example, with the header "Name▲" on column 1, the ▲ case sets HSortSpalte to
                ' 5 and the header to "Name▼"; the next click sets it back to 1 with "Name▲". A
                ' header without an arrow gets ▲ appended and HSortSpalte 1.
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ' Assigning ListViewItemSorter makes the ListView sort immediately, so
                            ' HSortSpalte must already hold its new value at this point.
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + "▲"
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + "▲"
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▼"
                        Case "▼"
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▲"
                        Case Else
                            HSortSpalte = 3
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + "▲"
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▼"
                        Case "▼"
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil + "▲"
                        Case Else
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes + "▲"
                    End Select
                ' Columns above 4 exit before the header loop, so their headers and the existing
                ' arrows stay as they were.
                Case Else
                    Exit Sub
            End Select
220:        For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                ' Removes the arrow from every header, so at most one column shows a direction;
                ' the clicked header then gets its new text.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
230:        ListViewEhtNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region

#Region "ListViewEhtNr SelectedIndexChanged"
    ''' <summary>
    ''' Marks the selected unit rows and loads the unit record for each selection, in order to fill
    ''' the master-data menu entry.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        Try
500:        If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If
            ' SelectedIndexChanged also fires when the selection is cleared, and at that moment
            ' nothing is selected.
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If Not LVItemEhtNr.Selected Then
                    ' Column 0 acts as a visible cursor: ► on selected rows and empty on all
                    ' others.
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems()
                ' The last column holds the unit's record number; any non-numeric value there is
                ' reported as an internal error and stops processing.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("interner Fehler in der Routine " & Me.Name & ".SubListViewEhtNr.SelecetedIndex für HEhtNr1 !", vbCritical, HProgBez)
                    Exit Sub
                Else
                    HEhtSatzNr = CInt(HText1)
                    ' Opening the file, reading the record and closing the DNr6Eht file must
                    ' happen in this order; the read is what supplies HEhtNr1 and HEhtNr2 for the
                    ' menu text.
                    Call SubEhtOpen()
                    Call SubEhtGetH()
                    FileClose(DNr6Eht)
                    HText2 = CStr(HEhtNr1) + " / " + CStr(HEhtNr2) + Space(2)
                    ' With several rows selected, the menu ends up naming the last unit processed.
                    MnuAnzEhtStamm.Enabled = True
                    MnuAnzEhtStamm.Text = "Stammdaten für den Mieter Nr. " & HText2 & " anzeigen"
                End If
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Selected !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "ListViewEhtNr Click"
    ''' <summary>
    ''' Each click toggles the list size: a full-height list shrinks and scrolls its first selected
    ''' row into view, and a small list grows if it holds more than HListViewEhtNrMaxAnz items.
    ''' After that, the display is rebuilt for the single chosen unit.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(sender As Object, e As System.EventArgs) Handles ListViewEhtNr.Click
        Try
22:         If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
310:            If ListViewEhtNr.SelectedIndices.Count > 0 Then HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0) Else HListViewEhtNrIndex = -1
                If Not HListViewEhtNrIndex < 0 Then
312:                ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
            Else
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()
                End If
            End If
            ' Checking RadioEinzEineEht raises its CheckedChanged event, which does the rebuild,
            ' so the direct call is needed only when the button was already checked; this way the
            ' list is rebuilt exactly once.
            If Not RadioEinzEineEht.Checked Then
                RadioEinzEineEht.Checked = True
            Else
                Call SubListViewAnzeigeAufbauStart()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region

#Region "Radio Buttons CheckedChanged"

    Private Sub RadioEinzEineEht_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioEinzEineEht.CheckedChanged
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub
    Private Sub RadioEinzDatum_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioEinzDatum.CheckedChanged
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub RadioEinzAlleEht_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioEinzAlleEht.CheckedChanged
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub RadioEinzAbrjVorj_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioEinzAbrjVorj.CheckedChanged
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub
    Private Sub RadioEinzAbMo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioEinzAbMo.CheckedChanged
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub
#End Region

#Region "MnuAnzStObj"
    Private Sub MnuAnzStObj_Click(sender As Object, e As System.EventArgs) Handles MnuAnzStObj.Click
        ' The object number is handed over through shared variables, together with "Einz" as the
        ' caller tag. This form is then disabled, so it takes no input while H5PObj1Anz, shown
        ' non-modally, is open.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Einz"
        Enabled = False
        H5PObj1Anz.Show()
    End Sub
#End Region

#End Region


End Class
