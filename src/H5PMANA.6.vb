' Event handlers for a Windows Forms form. A list item comparer sorts rows by the text of the
' column in the shared HSortSpalte. Menu handlers copy the current object number, unit record or
' account number into shared variables, store "ManA" in a shared caller variable, disable this
' form and show a detail form. Clicking the object and account lists toggles them between a small
' height and a full height. Enter and leave handlers recolor lists and text boxes using the colors
' of two labels on HausMStart. In the Try blocks, any error reports the routine name, closes all
' files and ends the program.
Imports System.Windows.Forms.ListView
Imports System.Collections

Imports System.Runtime
Imports System.Runtime.InteropServices

Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form

    '======================================================================================================================================================
    Friend Class CompareByColumnA
        Implements IComparer
        '----------------------------------------------------------------------------------------------------------------------------------------------------

        Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare

            ' The comparison is on text, so numeric columns sort as strings: "10" comes before
            ' "9". HSortSpalte must be a valid subitem index for both items, or SubItems throws.
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)

        End Function

        '----------------------------------------------------------------------------------------------------------------------------------------------------

    End Class
    '======================================================================================================================================================

    '-------------------------------------------------------------------------------------
    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click

        ' The marker is set before Show so that it is already in place when the shown form starts.
        ' SubBsFelderAkt runs right after Show returns.
        H5PKonst.HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click

        ' Only numbers 1 to 999 open the detail form; for example, 0 or 1000 returns without any
        ' message.
        If H6ObjNr < 1 Or H6ObjNr > 999 Then Return

        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "ManA"
        ' Disabling the form blocks input to it while the detail form is open. None of these
        ' handlers sets Enabled back to True.
        Enabled = False
        H5PObj1Anz.Show()

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub MnuAnzEhtStamm_Click(sender As Object, e As EventArgs) Handles MnuAnzEhtStamm.Click

112:
        ' The numeric labels in this routine are what Err().Erl reports. An exception after
        ' passing label 133 is shown as "Fehlerzeile = 133".
        Try

            ' A list with fewer than two items does nothing, even if its single item is selected.
            If ListViewEhtNr.Items.Count < 2 Then Return
            If ListViewEhtNr.SelectedItems.Count = 0 Then Return

            ' Every selected item repeats the read and the Show. The values left in the shared
            ' variables come from the last selected item that has a numeric record number.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                ' The record number is read from the last column, whatever the column count is. A
                ' non-numeric entry is skipped silently.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) Then '------------------------------------- WERTE-PRUEFUNG '--------------------- '
                    HEhtSatzNr = CInt(HText1)
                    ' The order is open, read, then close. The file is closed again before the
                    ' display form is shown.
                    SubEhtOpen()
                    SubEhtGetH()
                    FileClose(DNr6Eht)

133:
                    HAufrufEhtAnz = "ManA"
                    Enabled = False
                    H5PEhtAnz.Show()

                End If

            Next

        Catch ex As Exception
            ' FileClose with no argument closes every open file. End then stops the whole program,
            ' so no further handlers run.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".MnuManAAnzEhtStamm !" & vbNewLine &
                              "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub MnuAnzObjAu_Click(sender As Object, e As EventArgs) Handles MnuAnzObjAu.Click

        ' Account numbers outside 1 to 99 return silently.
        If HVKtoNr < 1 Or HVKtoNr > 99 Then Return

        HUebergabeVKtoNr = HVKtoNr
        HAufrufObjAuAnz = "ManA"
        Enabled = False
        H5PObjAuAnz.Show()

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click

22:
        Try

            ' The height acts as the toggle state: a list at full height shrinks, and a small list
            ' grows.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:
                ' Runs only when a selection exists. Any exception here ends the program through the
                ' Catch block.
                If ListViewObjNr.SelectedIndices.Count > 0 Then
                ' The first selected index is remembered and scrolled into view, so the chosen row
                ' stays visible in the shortened list.
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
312:
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
                End If
            Else
                ' The list only expands when it has more items than the limit. For example, with a
                ' limit of 10, a list of 8 items stays small. BringToFront lets the tall list
                ' overlap the controls next to it.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            ' The routine name in the message identifies this handler. The label reported by Erl
            ' tells which branch was reached.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".ListViewObjNr.Click !" & vbNewLine &
                              "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter

        ' The highlight color is taken from a label on HausMStart, so changing that label's
        ' BackColor changes the color of every field that uses it.
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter

        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter

        ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-----------------------------------------------------------------------------------
    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter

        ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewVKtoNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.Enter

        ListViewVKtoNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewVKtoNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.MouseEnter

        ListViewVKtoNr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave

        ' Losing focus also collapses the list and keeps the selected row in view. MouseLeave
        ' below only restores the color, so the list stays expanded while it keeps focus.
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

        ListViewObjNr.Height = HListViewObjNrHoeheKlein

        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If
        End If

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave

        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave

        ' This list has no height toggle, so only the color is restored.
        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave

        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewVKtoNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.MouseLeave

        ListViewVKtoNr.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewVKtoNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.Leave

        ListViewVKtoNr.BackColor = HausMStart.LblColorLeave.BackColor

        ' This mirrors the object list: on leaving, the account list shrinks and scrolls to its
        ' first selected row.
        ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein

        If ListViewVKtoNr.SelectedIndices.Count > 0 Then
            HListViewVKtoNrIndex = ListViewVKtoNr.SelectedIndices(0)
            If HListViewVKtoNrIndex >= 0 Then
                ListViewVKtoNr.Items(HListViewVKtoNrIndex).EnsureVisible()
            End If
        End If

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub TxtManAEhtAnteil_Enter(sender As Object, e As EventArgs) Handles TxtManAEhtAnteil.Enter

        ' These text boxes are colored on Enter; no handler in this class restores their color.
        TxtManAEhtAnteil.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub TxtManAEhtVStBetr_Enter(sender As Object, e As EventArgs) Handles TxtManAEhtVStBetr.Enter

        TxtManAEhtVStBetr.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub ListViewVKtoNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.Click

22:
        Try

            ' This works the same as the object list click. The account list grows only when it
            ' has more items than HListViewVKtoNrMaxAnz, and shrinks back on the next click.
            If ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll Then
                ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
310:
                If ListViewVKtoNr.SelectedIndices.Count > 0 Then
                HListViewVKtoNrIndex = ListViewVKtoNr.SelectedIndices(0)
                If HListViewVKtoNrIndex >= 0 Then
312:
                    ListViewVKtoNr.Items(HListViewVKtoNrIndex).EnsureVisible()
                End If
                End If
            Else
                If ListViewVKtoNr.Items.Count > HListViewVKtoNrMaxAnz Then
                    ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
                    ListViewVKtoNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            ' Apart from the routine name in the text, the error path is the same as in the object
            ' list.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".ListViewVktoNr.Click !" & vbNewLine &
                              "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub

End Class
