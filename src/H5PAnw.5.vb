' Part of the H5PAnw form that highlights its controls on hover and focus, opens the two journal
' forms from the menu, re-sorts the list view on column clicks and, from the cancel button,
' reloads and shows the stored record chosen in the list. Every highlight handler copies one of
' two shared colors from labels on HausMStart: LblColorEnter on entry and LblColorLeave on exit.
' The error handlers all follow one pattern: they build a text from the routine name and Err.Erl,
' call SubFehlerMeldung, close every open file and stop the application with End. CompareByColumnA
' gives the list view an IComparer that orders items by the text of column HSortSpalte.
Partial Friend Class H5PAnw
    Inherits System.Windows.Forms.Form

    'ListViewAnwEnde -----------------------------------------------------------------

    Private Sub TxtAnwNr_MouseLeave(sender As Object, e As EventArgs) Handles TxtAnwNr.MouseLeave
        ' Taking the color from HausMStart.LblColorLeave, rather than a fixed value, means
        ' changing that label changes the reset color of every control on this form at once.
        TxtAnwNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwOrt_MouseLeave(sender As Object, e As EventArgs) Handles TxtAnwOrt.MouseLeave
        TxtAnwOrt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwPLZ_MouseLeave(sender As Object, e As EventArgs) Handles TxtAnwPLZ.MouseLeave
        TxtAnwPLZ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwStr_MouseLeave(sender As Object, e As EventArgs) Handles TxtAnwStr.MouseLeave
        TxtAnwStr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwTel_MouseLeave(sender As Object, e As EventArgs) Handles TxtAnwTel.MouseLeave
        TxtAnwTel.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAnwNrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAnwNrHilfe.MouseEnter
        ' The help label only reacts to the mouse; it has no Enter or Leave handler here, so it is
        ' never highlighted by keyboard focus.
        LblAnwNrHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblAnwNrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAnwNrHilfe.MouseLeave
        LblAnwNrHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Both Leave and MouseLeave reset the color, so moving the mouse off the radio button clears
    ''' its highlight even while it still has focus.
    ''' </summary>
    Private Sub RadioAnwBk_Leave(sender As Object, e As EventArgs) Handles RadioAnwBk.Leave
        RadioAnwBk.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnwBk_MouseEnter(sender As Object, e As EventArgs) Handles RadioAnwBk.MouseEnter
        RadioAnwBk.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAnwBk_MouseLeave(sender As Object, e As EventArgs) Handles RadioAnwBk.MouseLeave
        RadioAnwBk.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioAnwNk_Leave(sender As Object, e As EventArgs) Handles RadioAnwNk.Leave
        RadioAnwNk.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAnwNk_MouseEnter(sender As Object, e As EventArgs) Handles RadioAnwNk.MouseEnter
        RadioAnwNk.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAnwNk_MouseLeave(sender As Object, e As EventArgs) Handles RadioAnwNk.MouseLeave
        RadioAnwNk.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    '-----------------------------------------------------------------------
    ' SubRoutine Hausverwaltung aufrufen
    '-----------------------------------------------------------------------
    Private Sub MnuJourHaus_Click(sender As Object, e As EventArgs) Handles MnuJourHaus.Click
30:
        ' FileClose with no argument closes every file opened through FileOpen, so no file number
        ' stays locked while the other form works. The handler keeps running after Me.Close, which
        ' is why H5PJourHaus can still be shown afterwards.
        Try
            ' Code
            FileClose()
            Me.Close()
            Call H5PJourHaus.Show()

        Catch ex As Exception
            ' Any exception here is treated as fatal: the message is shown, all files are closed
            ' and End ends the whole program without further form events.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuJourAlle_Click(sender As Object, e As EventArgs) Handles MnuJourAlle.Click
30:
        Try
            ' Code
            FileClose()
            Me.Close()
            ' Same sequence as the house journal entry: close all files and this form first, then
            ' show H5PJourAlle.
            Call H5PJourAlle.Show()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJour" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '---------------------------------------------------------------------------
    '-----------------------------------------------------------------------

    '******SortListView*******-Sortierung Listview per Mausklick ------------
    Private Sub ListViewAnwNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewAnwNr.ColumnClick
        Try
            ' A click on column 0 is ignored. For later columns the index goes into the shared
            ' HMarkierteSpalte, which SubSORTListViewAnwNr reads; for example, a click on the
            ' third column stores 2.
            If e.Column > 0 Then
                HMarkierteSpalte = e.Column
                Call SubSORTListViewAnwNr()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnwNrColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '---------------------------------------------------------------------------
    '-----------------------------------------------------------------------

    '------------------ListViewBorderStyle-------------------------------------------
    Private Sub ListViewAnwNr_Enter(sender As Object, e As EventArgs) Handles ListViewAnwNr.Enter
        ' The list view is highlighted both when it gets keyboard focus and when the mouse is over
        ' it; either Leave or MouseLeave removes the highlight.
        ListViewAnwNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnwNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewAnwNr.MouseEnter
        ListViewAnwNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnwNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewAnwNr.MouseLeave
        ListViewAnwNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnwNr_Leave(sender As Object, e As EventArgs) Handles ListViewAnwNr.Leave
        ListViewAnwNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtAnwName3_MouseEnter(sender As Object, e As EventArgs) Handles TxtAnwName3.MouseEnter
        TxtAnwName3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAnwName3_Enter(sender As Object, e As EventArgs) Handles TxtAnwName3.Enter
        ' On entry the name text is trimmed, so "  Meier " becomes "Meier" before editing starts.
        TxtAnwName3.Text = Trim(TxtAnwName3.Text)
        TxtAnwName3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAnwName4_Enter(sender As Object, e As EventArgs) Handles TxtAnwName4.Enter
        TxtAnwName4.Text = Trim(TxtAnwName4.Text)
        TxtAnwName4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAnwName3_MouseLeave(sender As Object, e As EventArgs) Handles TxtAnwName3.MouseLeave
        TxtAnwName3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwName3_Leave(sender As Object, e As EventArgs) Handles TxtAnwName3.Leave
        TxtAnwName3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwName4_Leave(sender As Object, e As EventArgs) Handles TxtAnwName4.Leave
        TxtAnwName4.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwName4_MouseLeave(sender As Object, e As EventArgs) Handles TxtAnwName4.MouseLeave
        TxtAnwName4.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAnwName4_MouseEnter(sender As Object, e As EventArgs) Handles TxtAnwName4.MouseEnter
        TxtAnwName4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    '------------------ListViewBorderStyle------------------------------------------

    '------------------------------------------------------------------------
    ' Tab -Taste Focus Label
    Private Sub TxtAnwNr_Enter(sender As Object, e As EventArgs) Handles TxtAnwNr.Enter
        ' These Enter handlers give tab focus the same highlight as mouse hover.
        TxtAnwNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAnwBk_Enter(sender As Object, e As EventArgs) Handles RadioAnwBk.Enter
        RadioAnwBk.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAnwNk_Enter(sender As Object, e As EventArgs) Handles RadioAnwNk.Enter
        RadioAnwNk.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    '----------------PushButton Abbruch Hausverwaltung -------------------
    Private Sub ButtonAnwAbbruch_Click(sender As Object, e As EventArgs) Handles ButtonAnwAbbruch.Click
12:
        Try
            ' ZKeyPress is cleared before anything else, so any state left in it by earlier key
            ' handling does not carry into the reload.
            ZKeyPress = 0
            ' Listbox Einträge vorhanden ?
            If ListViewAnwNr.Items.Count = 0 Then
                ' With an empty list there is no record to go back to, so the user is warned, the
                ' entry menu item's caption is quoted, and SubAnwErf is started instead.
                HText1 = "Keine Hausverwaltung-Stammdaten gespeichert !" & vbCrLf &
                "nur Programmaufruf >" & MnuAnwErf.Text & "<  zugelassen !"
                MsgBox(HText1, MsgBoxStyle.Exclamation, HProgBez)
                Call SubAnwErf()
            Else
                ' gewählten Listbox-Satz aufrufen
                If ListViewAnwNr.SelectedItems.Count = 0 Then
                    ' If nothing is selected, the first item is selected, so the loop below always
                    ' reads at least one record.
                    ListViewAnwNr.Items(0).Selected = True
                End If
                ' For each selected item, the number kept in subitem 1 is converted with CShort
                ' into H6AnwNr; text that is not a valid Short throws and ends in the handler
                ' below.
                For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
                    'AnwNr im ListViewAnwNr als Sicherung hinterlegt  -----------------------------------
                    H6AnwNr = CShort(LVItemAnwNr.SubItems(1).Text)
                    ' The order matters: SubAnwOpen opens the file before SubAnwGetH reads the
                    ' record for H6AnwNr, and FileClose(DNr6Anw) then frees that file number
                    ' before the next item or any other routine opens it again.
                    Call SubAnwOpen()
                    ' Satz lesen
                    Call SubAnwGetH()
                    'Anw.file  schließen
                    FileClose(DNr6Anw)
                    Me.Cursor = Cursors.Default
                    ' "A" marks the form as showing an existing record and is set before
                    ' SubAnwFuellen copies the record into the controls.
                    HAnwErfAend = "A" ' gewählten Satz rufen
                    ' Hausverwaltung-Stammdaten anzeigen
                    SubAnwFuellen()
                Next
            End If

            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonAnwAbbruch !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonAnwSp_Leave(sender As Object, e As EventArgs) Handles ButtonAnwSp.Leave
        ' The save button changes color only on keyboard focus, not on hover.
        ButtonAnwSp.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ButtonAnwSp_Enter(sender As Object, e As EventArgs) Handles ButtonAnwSp.Enter
        ButtonAnwSp.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAnwAbbruch_Enter(sender As Object, e As EventArgs) Handles ButtonAnwAbbruch.Enter
        ButtonAnwAbbruch.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAnwAbbruch_MouseEnter(sender As Object, e As EventArgs) Handles ButtonAnwAbbruch.MouseEnter
        ButtonAnwAbbruch.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAnwAbbruch_MouseLeave(sender As Object, e As EventArgs) Handles ButtonAnwAbbruch.MouseLeave
        ButtonAnwAbbruch.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ButtonAnwAbbruch_Leave(sender As Object, e As EventArgs) Handles ButtonAnwAbbruch.Leave
        ButtonAnwAbbruch.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ' fuer die Listenansicht
    Friend Class CompareByColumnA
        Implements IComparer
        ''' <summary>
        ''' String.Compare compares culture-aware text, so numbers stored as text sort by
        ''' characters: "10" comes before "9". HSortSpalte is shared state that must be a valid
        ''' subitem index for both items, or SubItems throws.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class

End Class
