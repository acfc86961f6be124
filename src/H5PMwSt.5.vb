Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the picked house with ►, reads its master record, presets the dates from the day after
    ''' the last settlement to today and builds the list of its payments with VAT.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        ' The numeric labels in this body let Err.Erl in the Catch report the last label passed
        ' before an error.
        Try
10:
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' SelectedIndexChanged also fires when an item loses its selection, before a new one
            ' gets it. Returning while nothing is selected skips that intermediate call.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' Column 0 of every row is rewritten on each pass, so exactly the selected rows carry
            ' the ► mark and every earlier mark is removed.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' The payment list is emptied before the house is checked. A rejected number therefore
            ' leaves an empty list rather than the previous house's payments.
            ListViewAnzeige.Items.Clear()

20:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The house number comes from the text of column 1. With Option Strict Off it is
                ' converted implicitly, and a text that is not a number raises an error that the
                ' Catch reports.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
40:
                ' The accepted range is 1 to 999, so for example 0 or 1000 shows the message. Exit
                ' Sub then leaves the list empty with the ► mark already set.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
50:
                ' The house file is opened, the record of H6ObjNr is read, and only the file
                ' number DNr6Obj is closed again. HObjlNKAbr, used below, is read after these
                ' calls.
                SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)

                MnuAnzStObj.Text = "Stammdaten anzeigen für das Haus Nr. " & H6ObjNr.ToString

80:
                ' Setting the pickers clears the list through their TextChanged handlers, so the
                ' list is built after both are set.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' The start date is one day after HObjlNKAbr, so a settlement on the last day of a
                ' month gives the first day of the next month. CDate raises an error if HObjlNKAbr
                ' is not a valid date text.
                DTPMwStVon.Value = HDateHilfTTMMJJJJ
                ' The end date is preset from the text in HTagesDatumTTMMJJJJ.
                DTPMwStBis.Value = CDate(HTagesDatumTTMMJJJJ)

                ' The list is built only after both dates are set. Each date assignment can run a
                ' TextChanged handler that clears the list.
                SubListViewAnzeigeAufbau()
            Next

        Catch ex As Exception
            ' The message names this routine and the last label passed. After SubFehlerMeldung,
            ' every open file is closed and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 holds only the ► mark.
            If e.Column = 0 Then Exit Sub
            ' A sort click on a long list first expands it to full height and brings it to the
            ' front, so the re-sorted rows can be seen over the controls below.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' The main window's house list keeps the descending keys of columns 1 and 2 in
                ' its columns 3 and 5.
                Case 1
                    ' For example, clicking header "Nr▲" sorts by column 3 and shows "Nr▼". A
                    ' second click sorts by column 1 and shows "Nr▲". A header without an arrow
                    ' always starts ascending.
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3
                            ' HSortSpalte is set before the sorter is assigned, because assigning
                            ' ListViewItemSorter sorts the list at once.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 2
                    ' Column 2 follows the same cycle as column 1, with column 5 as its descending
                    ' key.
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    ' Other columns are not sortable. Returning here leaves every header,
                    ' including its arrow, unchanged.
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' The trailing arrow is stripped from every header, so at most one column shows an
                ' arrow afterwards. The clicked column's new text is already held in HColTextGes
                ' and is restored after the loop.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' The error handling matches the other handlers: report the label, close all files,
            ' end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the payment list by the clicked column; the arrow at the end of the header holds the
    ''' direction. Column c sorts by a hidden ascending key and a hidden descending key.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' These two variables hold the ascending and descending sort keys of the clicked column.
        ' HSortSpalte receives one of them.
        Dim HSortAuf As Short
        Dim HSortAb As Short
        Try
6:          HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' Column 1 sorts ascending by column 0 and descending by column 20.
                Case 1 : HSortAuf = 0 : HSortAb = 20
                Case 3 : HSortAuf = 2 : HSortAb = 21
                ' Column 4 is the one whose ascending key is not the column just before it. It
                ' sorts by 19 ascending and 22 descending.
                Case 4 : HSortAuf = 19 : HSortAb = 22
                Case 6 : HSortAuf = 5 : HSortAb = 23
                Case 8 : HSortAuf = 7 : HSortAb = 24
                Case 12 : HSortAuf = 11 : HSortAb = 26
                Case 16 : HSortAuf = 15 : HSortAb = 28
                Case 18 : HSortAuf = 17 : HSortAb = 29
                ' Other columns are not sortable; the click changes nothing.
                Case Else
                    Exit Sub
            End Select
12:         Select Case HColZeichenRechts
                ' The arrow now on the header decides the direction. ▲ switches to the descending
                ' key and ▼ back to the ascending key. A header without an arrow gets the
                ' ascending key and a ▲ appended.
                Case "▲"
                    HSortSpalte = HSortAb
                    ' The sorter is assigned after HSortSpalte is set, because the assignment
                    ' triggers the sort immediately.
                    ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                    HColTextGes = HColTextOhneSortPfeil & "▼"
                Case "▼"
                    HSortSpalte = HSortAuf
                    ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                    HColTextGes = HColTextOhneSortPfeil & "▲"
                Case Else
                    HSortSpalte = HSortAuf
                    ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                    HColTextGes = HColTextGes & "▲"
            End Select
20:         For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' The loop removes any arrow from all headers before the clicked header receives
                ' its new text, so only one column shows a direction.
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
110:        ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' The handling is the same as in the other handlers: the label is reported, all files
            ' are closed, and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub


    Private Sub ButtonMwStAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMwStAnzNeu.Click
        ' This rebuilds the list for the dates currently set. It is needed after any date change,
        ' because the pickers' TextChanged handlers leave the list empty.
        SubListViewAnzeigeAufbau()
    End Sub

    Private Sub DTPMwStBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPMwStBis.TextChanged
        ' A changed date empties the list, so it never shows another range than the one set.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub DTPMwStVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPMwStVon.TextChanged
        ' This clears the list for the same reason as the end-date handler.
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub LblMwStVonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMwStVonHilfe.Click
        ' Hilfe is a shared text variable. It is built line by line and then passed to the popup.
        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern."
        Hilfe = Hilfe & vbNewLine & "Die Sortierung ist nach allen Spalten möglich."
        ' PointToScreen turns the point 100,20 inside the label into screen coordinates, which is
        ' where Help.ShowPopup expects its position.
        Help.ShowPopup(Me, Hilfe, LblMwStVon.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblListViewObjNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.Click
        Hilfe = "Hier markieren Sie das Haus für die Anzeige."
        ' This popup is placed relative to the house list rather than the help label.
        Help.ShowPopup(Me, Hilfe, ListViewObjNr.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.Click
        Hilfe = "Anzeige der Zahlungen der Mieter mit Mehrwertsteuer für das gewählte Haus."
        Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie nach jeder Spalte sortieren."
        ' The larger x offset of 800 places this popup further right, over the wide payment list.
        Help.ShowPopup(Me, Hilfe, ListViewAnzeige.PointToScreen(New Point(800, 20)))
    End Sub

    '------------------------------------------  Farbänderungen
    Private Sub ButtonMwStAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMwStAnzNeu.MouseEnter
        ' The highlight and normal colors are read from the BackColor of two labels on the main
        ' window, so every screen uses the colors set there.
        ButtonMwStAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonMwStAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMwStAnzNeu.MouseLeave
        ButtonMwStAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblMwStVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMwStVonHilfe.MouseEnter
        LblMwStVonHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblMwStVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMwStVonHilfe.MouseLeave
        LblMwStVonHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblListViewObjNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseEnter
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblListViewObjNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseLeave
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        ' The list is highlighted both on keyboard focus and on mouse entry. Either Leave or
        ' MouseLeave resets it, so moving the mouse out removes the highlight even while the list
        ' keeps focus.
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewAnzeige_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ' The house list uses the same pairs of highlight and reset events as the payment list.
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' Leaving always collapses the list and keeps the chosen house in view.
        ListViewObjNr.Height = HListViewObjNrHoeheKlein
        ' The first selected index is stored in the shared HListViewObjNrIndex, and that row is
        ' scrolled into view in the collapsed list.
        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
        End If
    End Sub

    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:     Try
            ' A click toggles the list between its small and its full height.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ' Collapsing keeps the first selected house visible, as Leave does.
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:            If ListViewObjNr.SelectedIndices.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
312:                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            Else
                ' The list expands only when it holds more items than HListViewObjNrMaxAnz. A
                ' short list keeps its small height on every click.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            ' Any error while resizing is reported with its label, and then all files are closed
            ' and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '------------------------------------------  Menüs

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        ' All files are closed and this screen is closed before the other journal screen is shown.
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
        ' This opens the journal screen whose menu also leads back here.
        FileClose()
        Me.Close()
        H5PJourHaus.Show()
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' HComDia1 is set before H5PComDia1 is shown, so that form receives the code of the
        ' setting to change.
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' After the dialog call, SubBsFelderAkt is run to apply the field settings to this screen.
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    '------------------------------------------  Drucken
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Page setup works on PrintDocument1, the same document used by preview and print.
        SubDruSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' The same dialog form is used, this time with the printer-font code.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
20:     Try
            ' The preview is forced to portrait and placed at 10,10 with size HW900 by HH540.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                ' The preview has already run PrintPage to draw its pages. HDruZ2 is reset to 0
                ' before the real print starts.
                HDruZ2 = 0
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
111:    Try
            ' Selection and page ranges are turned off, so a print always covers the whole list.
            ' Printing to a file stays allowed.
            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                ' HDruZ2 is reset and portrait is set only after the dialog returns OK. A cancel
                ' changes neither.
                HDruZ2 = 0
                PrintDocument1.DefaultPageSettings.Landscape = False
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The heading is rebuilt on every page from the two pickers. Each Date is converted to
        ' text and cut to its first 10 characters, which drops the time part when the date text is
        ' 10 characters long.
        HTextUeb1 = "Mehrwertsteuer Einzelnachweis, Buchungsdatum " &
            Strings.Left(DTPMwStVon.Value, 10) & " - " & Strings.Left(DTPMwStBis.Value, 10)
        ' The page content comes from the payment list as currently sorted, and the heading above
        ' is set first.
        SubDruListViewSeite(e, ListViewAnzeige, True)
    End Sub

End Class
