Option Explicit On

Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Public WithEvents RadioAbr4LohnanteileN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4LohnanteileJ As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhreZaehlerN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhreZaehlerJ As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhrAnsprechDruN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhrAnsprechDruJ As System.Windows.Forms.RadioButton
    Public WithEvents TxtAbr4IhrAnsprechZ3 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4IhrAnsprechZ2 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4IhrAnsprechZ1 As System.Windows.Forms.TextBox
    Public WithEvents RadioAbr4NeueVorausN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4NeueVorausJ As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhreEinzN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhreEinzJ As System.Windows.Forms.RadioButton
    Public WithEvents TxtAbr4Z4 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4Z3 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4Z2 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4Z1 As System.Windows.Forms.TextBox

    '                                       Leave
    Private Sub TxtAbr4IhrAnsprechZ1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ1.Leave
        ' Highlight colours are taken from labels on HausMStart, so changing those labels'
        ' BackColor changes every focus and hover colour in this form.
        TxtAbr4IhrAnsprechZ1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ2.Leave
        TxtAbr4IhrAnsprechZ2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ3.Leave
        TxtAbr4IhrAnsprechZ3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z1.Leave
        TxtAbr4Z1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z2.Leave
        TxtAbr4Z2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z3.Leave
        TxtAbr4Z3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z4.Leave
        TxtAbr4Z4.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    '                                       TextBox MouseEnter
    Private Sub TxtAbr4IhrAnsprechZ1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ1.MouseEnter
        ' Hovering uses the same colour as focus, and leaving restores the normal colour from
        ' HausMStart.LblColorLeave.
        TxtAbr4IhrAnsprechZ1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ2.MouseEnter
        TxtAbr4IhrAnsprechZ2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ3.MouseEnter
        TxtAbr4IhrAnsprechZ3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ3.MouseLeave
        TxtAbr4IhrAnsprechZ3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4RechNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4RechNr.MouseEnter
        TxtAbr4RechNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4Z1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z1.MouseEnter
        TxtAbr4Z1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4Z2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z2.MouseEnter
        TxtAbr4Z2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4Z3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z3.MouseEnter
        TxtAbr4Z3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtAbr4Z4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z4.MouseEnter
        TxtAbr4Z4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    '                                       TextBox MouseLeave
    Private Sub TxtAbr4IhrAnsprechZ1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ1.MouseLeave
        TxtAbr4IhrAnsprechZ1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4IhrAnsprechZ2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4IhrAnsprechZ2.MouseLeave
        TxtAbr4IhrAnsprechZ2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4RechNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4RechNr.MouseLeave
        TxtAbr4RechNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z1.MouseLeave
        TxtAbr4Z1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z3.MouseLeave
        TxtAbr4Z3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z2.MouseLeave
        TxtAbr4Z2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtAbr4Z4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAbr4Z4.MouseLeave
        TxtAbr4Z4.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    '                                       RadioButton MouseEnter
    Private Sub RadioAbr4IhrAnsprechDruJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhrAnsprechDruJ.MouseEnter
        RadioAbr4IhrAnsprechDruJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhrAnsprechDruN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhrAnsprechDruN.MouseEnter
        RadioAbr4IhrAnsprechDruN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreEinzJ.MouseEnter
        RadioAbr4IhreEinzJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreEinzN.MouseEnter
        RadioAbr4IhreEinzN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhreZaehlerJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreZaehlerJ.MouseEnter
        RadioAbr4IhreZaehlerJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhreZaehlerN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreZaehlerN.MouseEnter
        RadioAbr4IhreZaehlerN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4IhreZaehlerN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreZaehlerN.MouseLeave
        RadioAbr4IhreZaehlerN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4LohnanteileJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4LohnanteileJ.MouseEnter
        RadioAbr4LohnanteileJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4LohnanteileN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4LohnanteileN.MouseEnter
        RadioAbr4LohnanteileN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4NeueVorausJ.MouseEnter
        RadioAbr4NeueVorausJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4NeueVorausN.MouseEnter
        RadioAbr4NeueVorausN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub RadioAbr4RechNrJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4RechNrJ.MouseEnter
        RadioAbr4RechNrJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioAbr4RechNrN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4RechNrN.CheckedChanged
        If RadioAbr4RechNrN.Checked Then
            ' Choosing "no invoice number" clears the number field. Setting Text to Nothing leaves
            ' an empty string.
            TxtAbr4RechNr.Text = Nothing
        End If
    End Sub
    Private Sub RadioAbr4RechNrN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4RechNrN.MouseEnter
        RadioAbr4RechNrN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    '                                       RadioButton MouseLeave
    Private Sub RadioAbr4IhrAnsprechDruJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhrAnsprechDruJ.MouseLeave
        RadioAbr4IhrAnsprechDruJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhrAnsprechDruN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhrAnsprechDruN.MouseLeave
        RadioAbr4IhrAnsprechDruN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreEinzJ.MouseLeave
        RadioAbr4IhreEinzJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhreEinzN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreEinzN.MouseLeave
        RadioAbr4IhreEinzN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4IhreZaehlerJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4IhreZaehlerJ.MouseLeave
        RadioAbr4IhreZaehlerJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4LohnanteileJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4LohnanteileJ.MouseLeave
        RadioAbr4LohnanteileJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4LohnanteileN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4LohnanteileN.MouseLeave
        RadioAbr4LohnanteileN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4NeueVorausJ.MouseLeave
        RadioAbr4NeueVorausJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4NeueVorausN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4NeueVorausN.MouseLeave
        RadioAbr4NeueVorausN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4RechNrJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4RechNrJ.MouseLeave
        RadioAbr4RechNrJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioAbr4RechNrN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAbr4RechNrN.MouseLeave
        RadioAbr4RechNrN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    '                                       Menue  --  Ansicht  BackColor (Hintergrundf.) festlegen
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' HComDia1 selects what H5PComDia1 edits: "HF" background colour, "FE" field font, "ME"
        ' menu font. Show does not wait, so the next line copies whatever HausMStart.BackColor
        ' holds at that moment.
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub
    '                                       Menue  --  Ansicht  Font Eingabefelder festlegen
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        HComDia1 = "FE"
        H5PComDia1.Show()
        ' Fields are refreshed so the chosen font is applied to this form.
        SubBsFelderAkt()
    End Sub
    '                                       Menue  --  Ansicht  Font Menuefelder festlegen
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub
    '                                       Menue  --  Anzeigen  Stammdaten Objekt
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' Building numbers are valid only from 1 to 999. Outside that range a critical message is
        ' shown and no master data is opened.
        If H6ObjNr < 1 Or H6ObjNr > 999 Then
            MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        ' Both values are set before ShowDialog so the opened form can read the number and the
        ' caller name "Abr4".
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Abr4"
        ' The form is disabled before the modal dialog opens.
        Me.Enabled = False
        H5PObj1Anz.ShowDialog()
    End Sub
    Private Sub MnuAnzEhtStamm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
        Try
112:        If ListViewEhtNr.Items.Count < 2 Then Exit Sub
            ' Together with the count check above, nothing happens when the list has fewer than
            ' two entries or nothing is selected.
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub

            ' LVItemEhtNr is the class field, reused here as the loop variable.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' Subitem 7 holds the unit's record number. It must be numeric before CInt. If it
                ' is not, all files are closed and the loop stops at that item.
                HText1 = LVItemEhtNr.SubItems(7).Text
                If Not IsNumeric(HText1) Then
                    MsgBox("interner Fehler in H5PAbr4.MnuAnzEhtStamm_Click ! ", MsgBoxStyle.Information, H5PKonst.HProgBez)
                    FileClose()
                    Exit Sub
                End If
                ' HEhtSatzNr must be set before SubEhtOpen and SubEhtGetH read the record. The
                ' file is closed again right after, so the next selected item opens it fresh.
                HEhtSatzNr = CInt(HText1)
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)

133:            HAufrufEhtAnz = "Abr4"
                ' The form is disabled before the unit form opens. Show, unlike the ShowDialog in
                ' MnuAnzStObj, returns at once, so the loop does not wait for the user.
                Me.Enabled = False
                H5PEhtAnz.Show()
            Next

        Catch myex As Exception
            ' Err.Erl gives the last numbered label passed before the error, here 112 or 133, and
            ' 0 if neither was reached. Those labels exist only for this message.
            HSubFehlerText1 = "Fehler in der Routine " & _
            Me.Name & ".MnuAnzEhtStamm !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' After the message all open files are closed and End stops the whole program, so any
            ' exception in this handler ends the application rather than returning to the dialog.
            FileClose()
            End
        End Try
    End Sub

    '                                      ListViewEhtNr -- Enter und MouseEnter
    Private Sub ListViewEhtNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        '                                                                                   HausMStart.LblColorEnter notw.
        ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        '                                                                                   HausMStart.LblColorEnter notw.
        ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    '                                      ListViewEhtNr -- Leave und MouseLeave
    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' On leaving, the list shrinks back to its small height, and the selected row is scrolled
        ' into the smaller view.
        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
        If HListViewEhtNrIndex >= 0 Then
            ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
        End If
    End Sub
    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    '                                       ListViewEhtNr -- Click
    Private Sub ListViewEhtNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click
        Try
22:         If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ' The list's height is its only open/closed state: at full height a click
                ' collapses it and scrolls the selection into view.
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
310:            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                If HListViewEhtNrIndex >= 0 Then
312:                ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                End If
            Else
                ' It expands only when there are more entries than the small view can show
                ' (HListViewEhtNrMaxAnz). BringToFront lets the taller list draw over neighbouring
                ' controls.
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()
                End If
            End If
        Catch myex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & _
            Me.Name & ".ListViewEhtNr.Click !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Orders ListViewItems by the text of the subitem in column HSortSpalte.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' String.Compare is culture-aware and compares text, so numbers sort as text: "10"
            ' comes before "9". HSortSpalte is read on every call, so it must be set to a valid
            ' subitem index before Sort runs.
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class
End Class
