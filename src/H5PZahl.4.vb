' Handles the menu and keyboard events of the H5PZahl form and saves its state when it closes.
' Three menu items set HComDia1 to a code and show H5PComDia1, then refresh fields or copy the
' main form's back colour. On closing, the form offers to save typed changes, copies its ObjNr
' list into HausMStart, and writes the last row of ListViewZahlAlt into the Sys6 record. Key
' presses count edits in ZKeyPress, which decides whether closing prompts. Escape collapses
' expanded lists, and Enter moves focus like Tab.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click

        ' HComDia1 is set before H5PComDia1 is shown, so the code is already in place when that
        ' form runs.
        HComDia1 = "FE"

        H5PComDia1.Show()

        SubBsFelderAkt()

    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click

        HComDia1 = "ME"

        H5PComDia1.Show()

        SubBsFelderAkt()

    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click

        HComDia1 = "HF"

        H5PComDia1.Show()

        ' The main form's back colour is copied onto this form.
        BackColor = HausMStart.BackColor

    End Sub
    Private Sub H5PZahl_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
111:
        Try
            ' FileClose with no arguments closes every file opened through the VB file functions.
            ' This runs before anything else touches files.
            FileClose()

112:        If ZKeyPress > 0 Then
                ' ZKeyPress counts the edit keys counted in KeyPress. If nothing was typed, the
                ' form closes without asking.
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
115:            If result = MsgBoxResult.Cancel Then
                    ' On Cancel the counter is reset and the close is stopped. A second close
                    ' attempt therefore skips the prompt unless the user types again.
                    ZKeyPress = 0
                    e.Cancel = True : Exit Sub
                ElseIf result = MsgBoxResult.Yes Then
                    ' Choosing Yes runs the save button's handler directly, with empty arguments,
                    ' before the list is copied.
                    Call ButtonZahlSp_Click(Nothing, Nothing)
                End If

            End If

            HausMStart.ListViewObjNr.Items.Clear()

            ' Removing the sorter keeps the main list in the order items are added. The
            ' index-based selection copy below depends on that order.
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing

            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Headers are copied by position, so the main list needs at least as many columns
                ' as this one.
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next

222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1

                LVItemObjNr = ListViewObjNr.Items.Item(Z1)

                HText1 = LVItemObjNr.SubItems(0).Text

224:            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)

                ' Column 0 is already the item text, so only subitems 1 and up are added here.
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1

                    LVItemObjNr = ListViewObjNr.Items.Item(Z1)

226:                HText1 = LVItemObjNr.SubItems(Z2).Text

228:                HausMStart.LVItemObjNr.SubItems.Add(HText1)

                Next Z2

            Next Z1

230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Selection is mirrored by index, which works because the items were added in the
                ' same order.
                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

250:        If ListViewZahlAlt.Items.Count = 0 Then
                ' With no payment rows, the Sys6 file is not opened and nothing is written.
                Exit Sub
            End If

            Call SubSys6Open()

            Call SubSys6GetH()

            ' The last row is used, for example index 2 when there are 3 rows.
            LVItemZahlAlt = ListViewZahlAlt.Items.Item(ListViewZahlAlt.Items.Count - 1)

            HSysZahlDatum = LVItemZahlAlt.SubItems(0).Text
            HSysZahlText = LVItemZahlAlt.SubItems(1).Text
            HSysZahlKtoNr = LVItemZahlAlt.SubItems(2).Text
            HSysZahlBetr = LVItemZahlAlt.SubItems(3).Text
            HSysZahlObjNr = LVItemZahlAlt.SubItems(4).Text
            HSysZahlSatzNr = LVItemZahlAlt.SubItems(5).Text

            ' The six fields are overwritten between the read and the write, so the written record
            ' combines the header read with this row.
            Call SubSys6PutH()

            FileClose(DNr6Sys)

        Catch ex As Exception
            ' Err.Erl reports the last numeric line label reached, such as 111 or 250.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".FormClosing!" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub H5PZahl_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:
        Try
            With eventArgs

                LblZahlSpEnde.Visible = False

                ' Characters from space to lower-case z count as edits, while a character such as
                ' '{' does not.
                If .KeyChar >= " "c And .KeyChar <= "z"c Then
                    ZKeyPress = ZKeyPress + 1
                End If

                Select Case Asc(.KeyChar)

                    Case 8  'Rückwärtstaste
                        ZKeyPress = ZKeyPress + 1

                    Case 27  'Escape  Escape  Escape  Escape

                        ' Each Escape press collapses only the first expanded list, in this order:
                        ' BuTexte, VKto1, ObjNr, then EhtNr. A list counts as expanded when its
                        ' height equals its full height.
                        If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then

                            ListViewBuTexte.Height = HListViewBuTexteHoeheKlein

                            ListViewBuTexte.BackColor = HausMStart.LblColorLeave.BackColor

                            Exit Sub

                        Else

                            If ListViewVKto1.Height = HListViewVKto1HoeheVoll Then

                                ListViewVKto1.Height = HListViewVKto1HoeheKlein

                                ListViewVKto1.BackColor = HausMStart.LblColorLeave.BackColor

                                Exit Sub

                            Else

                                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then

                                    ListViewObjNr.Height = HListViewObjNrHoeheKlein

                                    ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

310:                                If ListViewObjNr.SelectedIndices.Count > 0 Then
                                        ' The first selected item is scrolled into view after
                                        ' shrinking, and -1 means no item is selected.
                                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                                    Else
                                        HListViewObjNrIndex = -1
                                    End If
                                    If HListViewObjNrIndex >= 0 Then
312:                                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                                    End If
                                    Exit Sub

                                Else
                                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then

                                        ' EhtNr also gets its small Top restored and is brought to
                                        ' the front, so it is not hidden behind other controls.
                                        ListViewEhtNr.Top = HListViewEhtNrTopKlein

                                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

                                        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor

                                        If ListViewEhtNr.SelectedIndices.Count > 0 Then
                                            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                                        Else
                                            HListViewEhtNrIndex = -1
                                        End If
                                        If HListViewEhtNrIndex >= 0 Then
                                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                                        End If

                                        ListViewEhtNr.BringToFront()

                                        Exit Sub

                                    Else
                                        Exit Sub

                                    End If

                                End If

                            End If

                        End If

                    Case 13  'Zeilenumschaltung
                        ' Enter is suppressed and replaced by a Tab keystroke, which moves focus
                        ' to the next control.
                        .KeyChar = vbNullChar
                        .Handled = True
                        SendKeys.Send("{TAB}")

                End Select

            End With

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
