' Event handlers for the H5PAbr4 form: they sort and select the entries of ListViewEhtNr, print
' PrintDocumentAbr for one entry or for all entries, and run the option controls for the printed
' statement. A column click toggles a ▲/▼ arrow on the header, stores a code in HSortSpalte and
' installs a new CompareByColumnA sorter. Selecting entries marks them with ► in column 0, clears
' five detail lists and calls SubAbr4Woh1. When invoice numbering is on, both print buttons first
' parse TxtAbr4RechNr into HRechNr, and batch printing selects each entry in turn before printing
' it. Every Try block reports the last numeric label through Err.Erl, closes open files and ends
' the whole program.
Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form


    Private Sub ListViewEhtNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
4:      Try
            ' Column 0 holds only the ► selection marker written by
            ' ListViewEhtNr_SelectedIndexChanged, so clicking it never sorts and never touches any
            ' header arrow.
            If e.Column = 0 Then
                Exit Sub
            End If
            ' A long list is expanded to its full height and raised above neighbouring controls
            ' before sorting; nothing in this handler shrinks it again, and this happens even if
            ' the clicked column later turns out not to be sortable.
            If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                ListViewEhtNr.BringToFront()
            End If
            ' Both texts are taken from the header before any arrows are stripped below. Example:
            ' for "Bez1▲" HColTextGes is "Bez1▲" and HColTextOhneSortPfeil is "Bez1"; for a header
            ' without an arrow, the last real character is cut too, but only the ▲ and ▼ branches
            ' use the shortened text.
            HColTextGes = ListViewEhtNr.Columns(e.Column).Text
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, (Len(HColTextGes) - 1))
            'Den zuletzt verwendeten Ascii-Wert der Spalte auslesen.  
            'Wenn <> 30, dann die Ziffer abziehen ==> Text ohne angehängtes Sortierzeichen
            'Wenn Ascii-Wert = 30 (Sortierzeichen ist Pfeilspitze oben) => Pfeilzeichen entfernen = Sortierrichtung umkehren, neues Pfeilzeichen anhängen
            '               = 31 (Ssortierzeichen ist Pfeilspitze unten)   => Pfeilepitze unten entfernen = hoch sortieren, Pfeilzeichen hoch anhängen
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' Each sortable column repeats the same three-way pattern: it stores a descending
                ' code or an ascending code in HSortSpalte, then assigns a fresh CompareByColumnA.
                ' Assigning ListViewItemSorter makes the ListView sort at once, so HSortSpalte
                ' must already be set. Example: "NKArt▲" gives code 33 and the new text "NKArt▼".
                Case 1 ' NKArt
                    Select Case HColZeichenRechts
                        Case "▲"  ' runter sortieren, da nach hoch sortiert wurde
                            HSortSpalte = 33
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"  ' rauf sortieren, da nach runter sortiert wurde
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        ' With no arrow present the full header text is kept and ▲ is appended,
                        ' e.g. "NKArt" becomes "NKArt▲" with code 1.
                        Case Else   ' hoch sortieren, da nicht sortiert úwurde
                            HSortSpalte = 1
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                ' Same toggle for column 4: descending stores 34 and ascending stores 4, the
                ' column index itself.
                Case 4 ' EhtNr
                    Select Case HColZeichenRechts
                        Case "▲"  ' runter sortieren, da nach hoch sortiert wurde
                            HSortSpalte = 34
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"  ' rauf sortieren, da nach runter sortiert wurde
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else   ' hoch sortieren, da nicht sortiert wurde
                            HSortSpalte = 4
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
20:
                ' Same toggle for column 5: descending stores 35 and ascending stores 5.
                Case 5 ' Bez1
                    Select Case HColZeichenRechts
                        Case "▲"  ' runter sortieren, da nach hoch sortiert wurde
                            HSortSpalte = 35
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"  ' rauf sortieren, da nach runter sortiert wurde
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else   ' hoch sortieren, da nicht sortiert wurde
                            HSortSpalte = 5
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
30:
                ' Same toggle for column 6: descending stores 36 and ascending stores 6.
                Case 6 ' Bez2
                    Select Case HColZeichenRechts
                        Case "▲"  ' runter sortieren, da nach hoch sortiert wurde
                            HSortSpalte = 36
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"  ' rauf sortieren, da nach runter sortiert wurde
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else   ' hoch sortieren, da nicht sortiert wurde
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
40:
                ' Unlike columns 1 to 6, the ascending code here (38) is not the column index;
                ' descending uses 39.
                Case 8 ' QM
                    Select Case HColZeichenRechts
                        Case "▲"  ' runter sortieren, da nach hoch sortiert wurde
                            HSortSpalte = 39
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"  ' rauf sortieren, da nach runter sortiert wurde
                            HSortSpalte = 38
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else   ' hoch sortieren, da nicht sortiert wurde
                            HSortSpalte = 38
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
42:
                ' Column 9 also uses its own pair of codes: 40 for ascending and 41 for
                ' descending.
                Case 9 ' Menge
                    Select Case HColZeichenRechts
                        Case "▲"  ' runter sortieren, da nach hoch sortiert wurde
                            HSortSpalte = 41
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"  ' rauf sortieren, da nach runter sortiert wurde
                            HSortSpalte = 40
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else   ' hoch sortieren, da nicht sortiert wurde
                            HSortSpalte = 40
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
48:
                ' Column 10 stores 37 for descending and its index 10 for ascending.
                Case 10 ' Einzug
                    Select Case HColZeichenRechts
                        Case "▲"  ' runter sortieren, da nach hoch sortiert wurde
                            HSortSpalte = 37
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"  ' rauf sortieren, da nach runter sortiert wurde
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else   ' hoch sortieren, da nicht sortiert wurde
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
                ' Columns 2, 3, 7 and any column past 10 leave the current order and all header
                ' arrows unchanged.
                Case Else   ' sonst sortieren gar nicht
                    Exit Sub
            End Select
50:         For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)  ' letzes Zeichen (kann Ziffer = ascii-Wert sein)
                If HSortSpalte2 = "▲" Or
                        HSortSpalte2 = "▼" Then   ' letztes Zeichen ist ein Pfeil
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)   ' Sortierzeichen abschneiden
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1  ' Spalten-Überschrift neu schreiben
                End If
            Next Z1
            ' HColTextGes was built from the header text before the strip loop ran, so writing it
            ' here restores the correct base text with exactly one new arrow.
            ListViewEhtNr.Columns(e.Column).Text = HColTextGes   ' Überschrift der sortierten Spalte mit Pfeil kennzeichnen
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed inside the Try block (4, 10, 12 … 50),
            ' which narrows down where the exception was raised.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrColumnClick !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened with FileOpen; End then
            ' terminates the application, so no handler continues after an error.
            FileClose() ' alle offenen Files schließen
            End ' Gesamtes Programm beenden
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including those made in code by DruckenAbrA_Click; it
    ''' rebuilds the marker column and then hands over to SubAbr4Woh1.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
20:     Try
            ' The five detail lists are emptied before SubAbr4Woh1 runs, so no entries from the
            ' previously selected unit stay visible if nothing new is added.
            ListViewNKAbr.Items.Clear()
            ListViewIhreEinz.Items.Clear()
            ListViewLohnanteileAnstellungen.Items.Clear()
            ListViewLohnanteileDienstleistungen.Items.Clear()
            ListViewLohnanteileHandwerker.Items.Clear()
144:        For Each LVItemEhtNr In ListViewEhtNr.Items
                ' Every item is visited, not only the changed one, so the ► marker in column 0
                ' always matches the current selection exactly; unselected items get an empty
                ' marker.
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"   '  Pfeil nach rechts
                End If
            Next
            SubAbr4Woh1()
        Catch ex As Exception
            ' Same failure path as the column click: report the last label through Err.Erl, close
            ' files, end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNrSelected !" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose() ' alle offenen Files schließen
            End ' Gesamtes Programm beenden
        End Try

    End Sub



    ''' <summary>
    ''' Closes the supplementary ListViewZus overlay: hides the button and label, clears the label
    ''' text and the items, and hides the list itself.
    ''' </summary>
    Private Sub ButtonListViewZusEnde_Click(sender As Object, e As EventArgs) Handles ButtonListViewZusEnde.Click
        ButtonListViewZusEnde.Visible = False
        LblListViewZus.Visible = False
        LblListViewZus.Text = Nothing
        ListViewZus.Items.Clear()
        ListViewZus.Visible = False
    End Sub


    ''' <summary>
    ''' Each focus-enter handler trims surrounding blanks and applies the shared highlight colour
    ''' taken from HausMStart.LblColorEnter.
    ''' </summary>
    Private Sub TxtAbr4IhrAnsprechZ1_Enter(sender As Object, e As EventArgs) Handles TxtAbr4IhrAnsprechZ1.Enter
        TxtAbr4IhrAnsprechZ1.Text = Trim(TxtAbr4IhrAnsprechZ1.Text)
        TxtAbr4IhrAnsprechZ1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4IhrAnsprechZ2_Enter(sender As Object, e As EventArgs) Handles TxtAbr4IhrAnsprechZ2.Enter
        TxtAbr4IhrAnsprechZ2.Text = Trim(TxtAbr4IhrAnsprechZ2.Text)
        TxtAbr4IhrAnsprechZ2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4IhrAnsprechZ3_Enter(sender As Object, e As EventArgs) Handles TxtAbr4IhrAnsprechZ3.Enter
        TxtAbr4IhrAnsprechZ3.Text = Trim(TxtAbr4IhrAnsprechZ3.Text)
        TxtAbr4IhrAnsprechZ3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z1_Enter(sender As Object, e As EventArgs) Handles TxtAbr4Z1.Enter
        TxtAbr4Z1.Text = Trim(TxtAbr4Z1.Text)
        TxtAbr4Z1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z2_Enter(sender As Object, e As EventArgs) Handles TxtAbr4Z2.Enter
        TxtAbr4Z2.Text = Trim(TxtAbr4Z2.Text)
        TxtAbr4Z2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z3_Enter(sender As Object, e As EventArgs) Handles TxtAbr4Z3.Enter
        TxtAbr4Z3.Text = Trim(TxtAbr4Z3.Text)
        TxtAbr4Z3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtAbr4Z4_Enter(sender As Object, e As EventArgs) Handles TxtAbr4Z4.Enter
        TxtAbr4Z4.Text = Trim(TxtAbr4Z4.Text)
        TxtAbr4Z4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' The popup text is built in the shared Hilfe field and shown at screen coordinates 10/40
    ''' pixels inside the related group box, converted with PointToScreen.
    ''' </summary>
    Private Sub LblFraAbr4NeueVorausJNHilfe_Click(sender As Object, e As EventArgs) Handles LblAbr4FraNeueVorausJNHilfe.Click
        Hilfe = "Die neuen monatl. Vorauszahlungen werden"
        Hilfe = Hilfe & vbCrLf & "unter der Abrechnung gedruckt."
        Help.ShowPopup(Me, Hilfe, GroupAbr4NeueVorausJN.PointToScreen(New Point(10, 40)))
    End Sub

    Private Sub LblFraAbr4IhreZaehlerJNHilfe_Click(sender As Object, e As EventArgs) Handles LblAbr4FraIhreZaehlerJNHilfe.Click
        Hilfe = "Die Zählerstände werden "
        Hilfe = Hilfe & vbCrLf & "unter der Abrechnung gedruckt."
        Help.ShowPopup(Me, Hilfe, GroupAbr4IhreZaehlerJN.PointToScreen(New Point(10, 40)))
    End Sub

    Private Sub LblFraAbr4IhreEinzJNHilfe_Click(sender As Object, e As EventArgs) Handles LblAbr4FraIhreEinzJNHilfe.Click
        Hilfe = "Die Vorauszahlungen des Mieters werden"
        Hilfe = Hilfe & vbCrLf & "zusätzlich gedruckt."
        Help.ShowPopup(Me, Hilfe, GroupAbr4IhreEinzJN.PointToScreen(New Point(10, 40)))
    End Sub

    Private Sub LblFraAbr4LohnanteileJNHilfe_Click(sender As Object, e As EventArgs) Handles LblAbr4FraLohnanteileJNHilfe.Click
        Hilfe = "Die Lohnanteile für haushaltsnahe Beschäftigungen"
        Hilfe = Hilfe & vbCrLf & "und Dienstleistungen nach § 35a EStG"
        Hilfe = Hilfe & vbCrLf & "werden zusätzlich gedruckt."
        Help.ShowPopup(Me, Hilfe, GroupAbr4LohnanteileJN.PointToScreen(New Point(10, 40)))
    End Sub

    ''' <summary>
    ''' This popup is anchored 400/20 pixels inside TxtAbr4Z1, which places it beside the first of
    ''' the four text lines.
    ''' </summary>
    Private Sub LblTxtAbr4Z1Hilfe_Click(sender As Object, e As EventArgs) Handles LblAbr4TxtZ1Hilfe.Click
        Hilfe = "Hier sind 4 Textzeilen unter der Abrechnung vorgesehen,"
        Hilfe = Hilfe & vbCrLf & "z. B. Zahlungstermine, Belegprüfung oder Rückfragen."
        Help.ShowPopup(Me, Hilfe, TxtAbr4Z1.PointToScreen(New Point(400, 20)))
    End Sub


    ''' <summary>
    ''' Prints the statement once. When numbering is on, the number is validated first, so an
    ''' invalid entry stops before the print dialog appears.
    ''' </summary>
    Private Sub DruckenAbr1_Click(sender As Object, e As EventArgs) Handles DruckenAbr1.Click
34:     Try
            If RadioAbr4RechNrJ.Checked = True Then
                ' IsNumeric guards CLng; text that is accepted but has decimals is rounded by
                ' CLng, e.g. "12.7" becomes 13.
                If IsNumeric(TxtAbr4RechNr.Text) = True Then
                    HRechNr = CLng(TxtAbr4RechNr.Text)
                Else
                    MsgBox("Rechnungs-Nr. falsch !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If
            ' Selection printing and page ranges are switched off, so the dialog can only print
            ' the whole document; printing to a file is allowed.
            PrintDialog1.Document = PrintDocumentAbr
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            ' Print raises the PrintPage events of PrintDocumentAbr, which read the current form
            ' state, including HRechNr.
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                PrintDocumentAbr.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckenAbr1.Click!" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose() ' alle offenen Files schließen
            End ' Gesamtes Programm beenden
        End Try
    End Sub


    ''' <summary>
    ''' Prints one statement for every entry in ListViewEhtNr, giving each printout the next invoice
    ''' number. Precondition: the list holds at least one entry, because Item(0) is read
    ''' unconditionally once the dialog is confirmed.
    ''' </summary>
    Private Sub DruckenAbrA_Click(sender As Object, e As EventArgs) Handles DruckenAbrA.Click
233:    Try
            If RadioAbr4RechNrJ.Checked = True Then
                If IsNumeric(TxtAbr4RechNr.Text) = True Then
                    HRechNr = CLng(TxtAbr4RechNr.Text)
                    ' Example: with a start value of 100 and three entries, HRechNr becomes 99
                    ' here and is then raised to 100, 101 and 102 before the three prints.
                    HRechNr = HRechNr - 1 ' damit in der ersten Schleife hochgezählt wird
                Else
                    MsgBox("Rechnungs-Nr. falsch !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If
            End If
            PrintDialog1.Document = PrintDocumentAbr
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                ' Item 0 is deselected first so that selecting it inside the loop is a real
                ' change, which raises SelectedIndexChanged and loads its data before the first
                ' Print.
                If ListViewEhtNr.Items.Item(0).Selected Then
                    ListViewEhtNr.Items.Item(0).Selected = False
                End If
                ' The dialog is shown only once, and the settings chosen there apply to every
                ' print in the loop.
                For ZEht1 = 0 To CShort(ListViewEhtNr.Items.Count - 1)
                    ListViewEhtNr.Items.Item(CInt(ZEht1)).Selected = True ' die nächste listViewEhtNr zu drucken
                    ' The number is raised even when numbering is off; in that case HRechNr simply
                    ' continues from its previous value.
                    HRechNr = HRechNr + 1
                    PrintDocumentAbr.Print()
                Next
            End If
        Catch ex As Exception
            ' Same failure path as the other handlers; an error stops the whole batch and ends the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckenAbrA.Click!" & vbCrLf &
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose() ' alle offenen Files schließen
            End ' Gesamtes Programm beenden
        End Try
    End Sub


    Private Sub LblIhrAnsprechDruJNHilfe_Click(sender As Object, e As EventArgs) Handles LblAbr4IhrAnsprechDruJNHilfe.Click
        Hilfe = "Sie können auf der Abrechnung einen Ansprechpartner angeben,"
        Hilfe = Hilfe & vbCrLf & "evtl. mit Tel. und E-Mail."
        Help.ShowPopup(Me, Hilfe, GroupAbr4IhrAnsprechDruJN.PointToScreen(New Point(10, 40)))
    End Sub

    ''' <summary>
    ''' SubAbr4InternAlle is called before SubAbr4ZusNeueVoraus each time this menu item is chosen.
    ''' </summary>
    Private Sub MnuAbr4ZusNeueVoraus_Click(sender As Object, e As EventArgs) Handles MnuAbr4ZusNeueVoraus.Click
        SubAbr4InternAlle()
        SubAbr4ZusNeueVoraus()
    End Sub

    Private Sub TxtAbr4RechNr_Enter(sender As Object, e As EventArgs) Handles TxtAbr4RechNr.Enter
        TxtAbr4RechNr.Text = Trim(TxtAbr4RechNr.Text)
        TxtAbr4RechNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the invoice field: restores the normal colour and makes sure HRechNr
    ''' matches the field.
    ''' </summary>
    Private Sub TxtAbr4RechNr_Leave(sender As Object, e As EventArgs) Handles TxtAbr4RechNr.Leave
        TxtAbr4RechNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' With numbering switched off, the field is cleared and HRechNr is left as it was.
        If RadioAbr4RechNrN.Checked = True Then
            TxtAbr4RechNr.Text = Nothing
        Else
            If IsNumeric(TxtAbr4RechNr.Text) = True Then
                HRechNr = CLng(TxtAbr4RechNr.Text)
            Else
                HRechNr = 1
                HFunAnz1 = CInt(HRechNr) : TxtAbr4RechNr.Text = FunAnz3N(HFunAnz1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover handlers swap between the shared enter and leave colours taken from labels on
    ''' HausMStart.
    ''' </summary>
    Private Sub ButtonAbr4Zurueck_MouseEnter(sender As Object, e As EventArgs) Handles ButtonAbr4Zurueck.MouseEnter
        ButtonAbr4Zurueck.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonAbr4Zurueck_MouseLeave(sender As Object, e As EventArgs) Handles ButtonAbr4Zurueck.MouseLeave
        ButtonAbr4Zurueck.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonListViewZusEnde_MouseEnter(sender As Object, e As EventArgs) Handles ButtonListViewZusEnde.MouseEnter
        ButtonListViewZusEnde.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonListViewZusEnde_MouseLeave(sender As Object, e As EventArgs) Handles ButtonListViewZusEnde.MouseLeave
        ButtonListViewZusEnde.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub


    ''' <summary>
    ''' CheckedChanged fires both for the radio being checked and for the one being unchecked, so
    ''' each of the two handlers acts only when its own button is now checked; together they enable
    ''' or disable the three contact lines.
    ''' </summary>
    Private Sub RadioAbr4IhrAnsprechDruJ_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAbr4IhrAnsprechDruJ.CheckedChanged
        If RadioAbr4IhrAnsprechDruJ.Checked = True Then
            TxtAbr4IhrAnsprechZ1.Enabled = True
            TxtAbr4IhrAnsprechZ2.Enabled = True
            TxtAbr4IhrAnsprechZ3.Enabled = True
        End If
    End Sub

    Private Sub RadioAbr4IhrAnsprechDruN_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAbr4IhrAnsprechDruN.CheckedChanged
        If RadioAbr4IhrAnsprechDruN.Checked = True Then
            TxtAbr4IhrAnsprechZ1.Enabled = False
            TxtAbr4IhrAnsprechZ2.Enabled = False
            TxtAbr4IhrAnsprechZ3.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The help labels use the same hover pattern: the enter colour on MouseEnter and the leave
    ''' colour on the matching MouseLeave handler further down.
    ''' </summary>
    Private Sub LblAbr4FraIhreEinzJNHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAbr4FraIhreEinzJNHilfe.MouseEnter
        LblAbr4FraIhreEinzJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblAbr4FraIhreZaehlerJNHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAbr4FraIhreZaehlerJNHilfe.MouseEnter
        LblAbr4FraIhreZaehlerJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblAbr4FraLohnanteileJNHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAbr4FraLohnanteileJNHilfe.MouseEnter
        LblAbr4FraLohnanteileJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblAbr4FraNeueVorausJNHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAbr4FraNeueVorausJNHilfe.MouseEnter
        LblAbr4FraNeueVorausJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub


    Private Sub LblAbr4IhrAnsprechDruJNHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAbr4IhrAnsprechDruJNHilfe.MouseEnter
        LblAbr4IhrAnsprechDruJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Explains the start value entered in TxtAbr4RechNr, which the print handlers parse into
    ''' HRechNr.
    ''' </summary>
    Private Sub LblAbr4RechNrJNHilfe_Click(sender As Object, e As EventArgs) Handles LblAbr4RechNrJNHilfe.Click
        Hilfe = "Hier können Sie den Startwert für eine Rechnungsnummer eingeben."
        Help.ShowPopup(Me, Hilfe, GroupAbr4RechNrJN.PointToScreen(New Point(10, 40)))
    End Sub

    Private Sub LblAbr4RechNrJNHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAbr4RechNrJNHilfe.MouseEnter
        LblAbr4RechNrJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblAbr4RechNrJNHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAbr4RechNrJNHilfe.MouseLeave
        LblAbr4RechNrJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAbr4TxtZ1Hilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAbr4TxtZ1Hilfe.MouseEnter
        LblAbr4TxtZ1Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub


    ''' <summary>
    ''' Restores the normal colour when the mouse leaves the help label, pairing with the MouseEnter
    ''' handler above.
    ''' </summary>
    Private Sub LblAbr4FraIhreEinzJNHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAbr4FraIhreEinzJNHilfe.MouseLeave
        LblAbr4FraIhreEinzJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAbr4FraIhreZaehlerJNHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAbr4FraIhreZaehlerJNHilfe.MouseLeave
        LblAbr4FraIhreZaehlerJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAbr4FraLohnanteileJNHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAbr4FraLohnanteileJNHilfe.MouseLeave
        LblAbr4FraLohnanteileJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAbr4FraNeueVorausJNHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAbr4FraNeueVorausJNHilfe.MouseLeave
        LblAbr4FraNeueVorausJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAbr4IhrAnsprechDruJNHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAbr4IhrAnsprechDruJNHilfe.MouseLeave
        LblAbr4IhrAnsprechDruJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblAbr4TxtZ1Hilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAbr4TxtZ1Hilfe.MouseLeave
        LblAbr4TxtZ1Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

End Class
