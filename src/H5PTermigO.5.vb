' Event handlers for a form that lists house numbers and a separate display list. Hover and focus
' handlers recolour controls with the enter and leave colours taken from labels on HausMStart.
' Menu handlers call FileClose, close this form and show another form. The house-number list grows
' to a taller height on click and shrinks back when clicked again or when it loses focus. The
' module-level variables HListViewObjNrIndex, H6ObjNr, HUebergabeObjNr and HAufrufObj1Anz carry
' state between these handlers and the forms they open.
Partial Class H5PTermigO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any edit to the end date empties the display list, so entries listed for the earlier date
    ''' are no longer shown under the new one.
    ''' </summary>
    Private Sub DTPTermigOBis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTermigOBis.TextChanged
        ListViewAnzeige.Items.Clear()
    End Sub

    ''' <summary>
    ''' The button colours are read from HausMStart's labels on every event, so changing those two
    ''' labels changes the hover colours of every control here.
    ''' </summary>
    Private Sub ButtonAnzNeuaO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuaO.MouseEnter
        ButtonAnzNeuaO.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAnzNeuaO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeuaO.MouseLeave
        ButtonAnzNeuaO.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonAnzNeugO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeugO.MouseEnter
        ButtonAnzNeugO.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonAnzNeugO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnzNeugO.MouseLeave
        ButtonAnzNeugO.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioTermiaO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermiaO.MouseEnter
        RadioTermiaO.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioTermigO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermigO.MouseEnter
        RadioTermigO.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioTermiaO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermiaO.MouseLeave
        RadioTermiaO.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioTermigO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioTermigO.MouseLeave
        RadioTermigO.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click

34:
        Try
            ' FileClose without arguments closes every file opened through the Visual Basic
            ' FileOpen functions before the form closes and the next one is shown.
            FileClose()

            Me.Close()

            H5PJourHaus.Show()

        Catch ex As Exception
            ' Err().Erl returns the last numeric label passed in this method, which is always 34
            ' here because that label comes before the Try. After the message, End terminates the
            ' whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbNewLine & "Fehlerzeile = " & Err().Erl
            H5PALLG2.SubFehlerMeldung()

            FileClose()
            End
        End Try

    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        FileClose()

        ' The form is closed first and the journal form is shown afterwards, the same order the
        ' other menu handlers use.
        Me.Close()

        H5PJourAlle.Show()

    End Sub

    'Anzeige Stamm und Objekt 1
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click

        Try
20:
            ' Each selected row's second column must hold a house number from 1 to 999. For
            ' example, "abc" fails IsNumeric and "0" fails the range test. Either one shows the
            ' message and returns at once, so any rows after it are not handled.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    MsgBox("Haus Nr. von 1 - 999 !", CType(MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, MsgBoxStyle), HProgBez)
                    Return
                End If

                ' CShort throws for numeric text beyond the Short range, such as "70000". That
                ' error goes to the Catch and is reported, and it does not reach the 1 to 999
                ' message.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", CType(MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, MsgBoxStyle), HProgBez)
                    Return
                End If

                ' The house number and the caller tag "TermigO" are placed in shared variables
                ' before H5PObj1Anz is shown, so they are set by the time that form appears.
                HUebergabeObjNr = H6ObjNr

133:
                'Unterscheidung nach Datenarten
                HAufrufObj1Anz = "TermigO"

                ' This form stays disabled while the display form is open. Nothing in this method
                ' enables it again.
                Me.Enabled = False
                H5PObj1Anz.Show()

            Next


        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzStObj.Click !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            H5PALLG2.SubFehlerMeldung()

            FileClose()

        End Try

    End Sub

    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:
        Try
            ' A click toggles the height. At full height the list shrinks and scrolls the first
            ' selected row back into view. At small height it grows only when it holds more than
            ' HListViewObjNrMaxAnz items, and BringToFront lets it cover neighbouring controls.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:
                If ListViewObjNr.SelectedIndices.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                Else
                    ' A value of -1 means nothing is selected, so the EnsureVisible call is
                    ' skipped.
                    HListViewObjNrIndex = -1
                End If
                If HListViewObjNrIndex >= 0 Then
312:
                    ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave

        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' Leaving the list always collapses it, whatever its height was, and keeps the selected
        ' row scrolled into view.
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
        Else
            HListViewObjNrIndex = -1
        End If
        If HListViewObjNrIndex >= 0 Then
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        End If 'HListViewObjNrIndex
    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' An IComparer for ListView sorting that orders items by the text of the column index held in
    ''' H5PKonst.HSortSpalte. It uses String.Compare, which is culture-sensitive. Both items need a
    ''' subitem at that index, or SubItems throws.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Return String.Compare(DirectCast(x, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text, DirectCast(y, ListViewItem).SubItems(H5PKonst.HSortSpalte).Text)
        End Function 'IComparer.Compare
    End Class

    ''' <summary>
    ''' Follows the same close-then-show sequence as the journal menu handlers, with FileClose first
    ''' so that no file stays open across the switch.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

End Class
