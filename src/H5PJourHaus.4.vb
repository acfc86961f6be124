' A Windows form showing a list of object numbers. When it closes, it copies that list into the
' matching list on HausMStart: the column captions, every row with its sub-items, and the current
' selection. Its context menu opens H5PObj1Anz for the current object number, which it hands over
' through shared variables. Clicking the list switches it between a small and a full height. Focus
' and mouse changes recolour both lists using the colours of two labels on HausMStart.
Partial Friend Class H5PJourHaus
    Inherits System.Windows.Forms.Form

#Region "Globale Variable"
#End Region


#Region "Class: CompareByColumnA - ListView sortieren"
    Friend Class CompareByColumnA : Implements IComparer
        ''' <summary>
        ''' Orders ListView rows by the text in column HSortSpalte, so that shared value must be set
        ''' before sorting. String.Compare compares culture-aware and case-sensitive, so "10" sorts
        ''' before "9". Each row needs a sub-item at that index.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' CompareAlpha() - Vergleich - Routine für ALFA-Felder MIT ORDINNUMMEREN (Heraussfinden der Spalten-Nummer)
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class
#End Region

#Region "H5PJourHaus_FormClosing - Initialisierung Journal-Haus beenden"
    Private Sub H5PJourHaus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The error handler closes files again too, so files are closed whether or not copying
            ' fails.
            FileClose()                               ' alle Dateien schließen

            Me.Cursor = Cursors.Default
200:        HausMStart.ListViewObjNr.Items.Clear()
            ' wegen Gefahr von Fehlermeldung zur Sicherheit Sortierunng rausnehmen
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
            ' Only this list's column count is used, so the list on HausMStart needs at least as
            ' many columns.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                ' Sub-item 0 becomes the row text, and sub-items 1 to Count-1 are then appended.
                ' For example, with 3 columns a row "A","B","C" is rebuilt as Add("A"), then B and
                ' C.
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                HausMStart.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1

            ' alte ausgewählte Item NEU auswählen
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Rows were added in order with no sorter, so an index here addresses the same row
                ' on HausMStart.
                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next LVItemObjNr
        Catch ex As Exception
            ' Erl() gives the last numeric label passed, such as 222 or 230, which shows how far
            ' the copy got.
            HSubFehlerText1 = "Fehler in der Routine  " & Name & _
                                 ".FormClosing !" & vbNewLine & "Fehlerzeile = " & CStr(Erl())
            SubFehlerMeldung()

            ' End stops the whole program after the message, not just this form.
            FileClose()                               ' alle Dateien schließen
            End
        End Try
    End Sub
#End Region

#Region "MnuAnzStObj_Click - Klick mit rechter Maus - Stromzähler Objekt anzeigen"
    ''' <summary>
    ''' H6ObjNr must already hold the wanted object number when the menu is used.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' wird im Jourhaus aufgerufen ; HObjNr wird ggfs. geholt


        ' muss gelesen werden können zum Aufruf 
        ' RecGArt,RecGNr,RecGName,RecFNr,RecGSlRef,RecStromAnlArt,RecStromWagArt 
        ' RecStromZAnz , RecStromM1Stand , RecObjStElStandUnt,  ObjStromM1Verh
        HUebergabeObjNr = H6ObjNr                         ' GANZ WICHTIG
        ' Tells H5PObj1Anz which form called it.
        HAufrufObj1Anz = "JourHaus"
        ' Show is not modal, so this form is disabled to stop input while the display is open.
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub
#End Region

#Region "ListViewObjNr vergrößern mit Click"
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:     Try
            ' In the full-height state a click shrinks the list and scrolls the first selected row
            ' back into view; with nothing selected the index is -1 and no scrolling happens.
            If (ListViewObjNr.Height = HListViewObjNrHoeheVoll) Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:            If ListViewObjNr.SelectedIndices.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0) ' ausgewählten Datensatz
                Else
                    HListViewObjNrIndex = -1
                End If
                If HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            Else
                ' The list only grows when it has more rows than HListViewObjNrMaxAnz. For
                ' example, with a limit of 10, a list of 8 rows stays small.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ' The taller list may cover neighbouring controls, so it is drawn above them.
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Name & _
                              ".ListViewObjNr.Click !" & vbNewLine & "Fehlerzeile = " & CStr(Erl())
            SubFehlerMeldung()

            FileClose()                               ' alle Dateien schließen
            End
        End Try
    End Sub
#End Region

#Region "ListViewObjNr Enter / MouseEnter / Leave / MouseLeave - Farben ändern"
#Region "ListViewObjNr Enter / MouseEnter - Farben"
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ' Focus and mouse-over both use HausMStart's Enter colour, so either one highlights the
        ' list.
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
#End Region

#Region "ListViewObjNr Leave / MouseLeave - FARBE"
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' Losing focus always returns the list to small height, as the click does, and keeps the
        ' selected row visible.
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0) ' ausgewählten Datensatz
        Else
            HListViewObjNrIndex = -1
        End If
        If HListViewObjNrIndex >= 0 Then
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        End If
    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ' Mouse leave only resets the colour; the height changes only on focus loss or click.
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region
#End Region


End Class
