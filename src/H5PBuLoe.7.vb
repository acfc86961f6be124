' Part of a form that handles one menu command and the behaviour of three list views and two radio
' buttons. The menu command takes each selected row of ListViewEhtNr and reads the number in its
' last column into HEhtSatzNr. It then runs SubEhtOpen and SubEhtGetH, closes DNr6Eht, disables
' this form and shows H5PEhtAnz. ListViewObjNr and ListViewEhtNr switch between two stored heights
' on click and drop back to the smaller one when focus leaves. Every list view and both radio
' buttons take their highlight colours from labels on HausMStart, and a nested comparer orders
' list items by the text of the column held in HSortSpalte.
Partial Friend Class H5PBuLoe
	Inherits System.Windows.Forms.Form

    Private Sub MnuAnzEhtStamm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
        ' Any runtime error jumps to the handler. It reports Erl, the last numeric label passed
        ' such as 125 or 133, closes every open file and ends the whole program with End.
        On Error GoTo FehlerCMD_ENDE_Click
125:
        ' An empty list returns silently, while a list with items but no selection shows a message
        ' instead.
        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        If ListViewEhtNr.SelectedItems.Count = 0 Then
            MsgBox("kein Mieter markiert !", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If

        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            ' The value always comes from the last column, whatever the column count. Text that
            ' CInt cannot convert raises an error and ends the program through the handler.
            HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
            SubEhtOpen()
            SubEhtGetH()
            ' DNr6Eht is closed before H5PEhtAnz is shown, so the file is not held open while that
            ' form runs.
            FileClose(DNr6Eht)

133:
            ' HAufrufEhtAnz is set to "BuLoe" just before H5PEhtAnz is shown. This form is
            ' disabled here, and nothing in this file enables it again.
            HAufrufEhtAnz = "BuLoe"
            Me.Enabled = False
            H5PEhtAnz.Show()
        Next LVItemEhtNr

        Exit Sub
FehlerCMD_ENDE_Click:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm" & vbCrLf & "Fehlerzeile = " & Err().Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub


    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
        On Error GoTo FehlerLstObjNr_Click
22:
        ' A click toggles the list. An expanded list shrinks to HListViewObjNrHoeheKlein, while a
        ' collapsed one grows only when it holds more than HListViewObjNrMaxAnz items. With a
        ' maximum of 5, a list of 4 items stays small and a list of 6 expands.
        If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
            ListViewObjNr.Height = HListViewObjNrHoeheKlein

310:
            ' Only the first selected index is used. -1 marks no selection, so EnsureVisible is
            ' skipped.
            HListViewObjNrIndex = If(ListViewObjNr.SelectedIndices.Count > 0, ListViewObjNr.SelectedIndices(0), -1)
            If HListViewObjNrIndex >= 0 Then
312:
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If
        Else
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ' BringToFront lets the taller list draw over the neighbouring controls it now
                ' overlaps.
                ListViewObjNr.BringToFront()
            End If
        End If

        Exit Sub
FehlerLstObjNr_Click:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf & "Fehlerzeile = " & Err().Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

	Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
		' The colour is copied from a label on HausMStart, so changing that label's colour changes
		' the highlight of every control here.
		ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
		ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
		ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
		ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub ListViewAnzeige_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
		ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
		ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
		ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

		' Losing focus always collapses the list. MouseLeave only restores the colour, so moving
		' the pointer away leaves an expanded list open.
		ListViewObjNr.Height = HListViewObjNrHoeheKlein

		HListViewObjNrIndex = If(ListViewObjNr.SelectedIndices.Count > 0, ListViewObjNr.SelectedIndices(0), -1)
		If HListViewObjNrIndex >= 0 Then
			ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
		End If
	End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
		ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub

    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
		ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor

		ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

		HListViewEhtNrIndex = If(ListViewEhtNr.SelectedIndices.Count > 0, ListViewEhtNr.SelectedIndices(0), -1)
		If HListViewEhtNrIndex >= 0 Then
			ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
		End If
	End Sub

    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
		ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub

    Private Sub ListViewEhtNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click
        On Error GoTo FehlerLstViewEhtNr_Click
22:
        ' This is the same toggle as in ListViewObjNr_Click, using the EhtNr heights and
        ' HListViewEhtNrMaxAnz.
        If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

310:
            HListViewEhtNrIndex = If(ListViewEhtNr.SelectedIndices.Count > 0, ListViewEhtNr.SelectedIndices(0), -1)
            If HListViewEhtNrIndex >= 0 Then
312:
                ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
            End If
        Else
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If
        End If

        Exit Sub
FehlerLstViewEhtNr_Click:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & vbCrLf & "Fehlerzeile = " & Err().Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

	Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
		ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
		ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub

    Private Sub RadioBuLoeAlle_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeAlle.Enter
		RadioBuLoeAlle.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub RadioBuLoeHaus_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeHaus.Enter
		RadioBuLoeHaus.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    ''' <summary>
    ''' The sort key is the text in column HSortSpalte, a shared value. It must be set before
    ''' sorting and must be a valid subitem index for both items, or SubItems throws.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' String.Compare compares culture-sensitive text, so numbers sort as strings: "10"
            ' comes before "9".
            Return String.Compare(CType(x, System.Windows.Forms.ListViewItem).SubItems(HSortSpalte).Text, CType(y, System.Windows.Forms.ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class
End Class
