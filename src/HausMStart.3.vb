' Code-behind for the start form's list of houses and its menus. Clicking a list header sorts the
' rows. The sort index is kept in the shared field H5PKonst.HSortSpalte, which the nested
' CompareByColumnA reads during every comparison. Selecting a row or using a menu checks the house
' number in subitem 1 (1–999) before passing it to other forms through H5PKonst fields. Error
' handlers report the last numeric label reached (Err.Erl), close open files and end the program.
' The remaining handlers colour controls on hover or focus and show help popups.
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic

Partial Friend Class HausMStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts by the clicked header and toggles the ▲/▼ mark on it. Ascending and descending are not
    ''' done by reversing one comparison: each header has two subitem indexes, e.g. column 1 sorts
    ''' on subitem 1 for ▲ and subitem 3 for ▼. Columns 0, 3, 5 and those above 7 leave the rows and
    ''' headers as they are.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            If e.Column = 0 Then Exit Try
6:
            'zuerst wird aus dem vollen Spaltentext der Sortierungspfeil abgeschnitten
            H5PKonst.HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:
            ' Takes the header text minus its last character, on the assumption that this
            ' character is an arrow. The result is only used when the last character really is ▲
            ' or ▼; otherwise the Case Else branches append to the full text.
            H5PKonst.HColTextOhneSortPfeil = Strings.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
8:
            H5PKonst.HColZeichenRechts = Strings.Right(H5PKonst.HColTextGes, 1)

10:
            ' Each pair sets HSortSpalte before assigning the sorter. Assigning ListViewItemSorter
            ' starts a sort right away, and CompareByColumnA reads HSortSpalte during that sort.
            ' Reversing the two steps would sort on the previous index.
            Select Case e.Column
                Case 1

                    Select Case H5PKonst.HColZeichenRechts

                        ' The header currently shows ascending, so switch to descending: sort on
                        ' subitem 3 and show ▼.
                        Case "▲"

                            H5PKonst.HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                        Case "▼"

                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                        ' A header with no arrow yet is treated like ▼, so a first click always
                        ' gives ascending ▲.
                        Case Else

                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                    End Select
12:

                Case 2

                    Select Case H5PKonst.HColZeichenRechts

                        Case "▲"

                            H5PKonst.HSortSpalte = 5
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                        Case "▼"

                            H5PKonst.HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                        Case Else

                            H5PKonst.HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                    End Select


                Case 4

                    Select Case H5PKonst.HColZeichenRechts

                        Case "▲"

                            H5PKonst.HSortSpalte = 11
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                        Case "▼"

                            H5PKonst.HSortSpalte = 8
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                        Case Else

                            H5PKonst.HSortSpalte = 8
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                    End Select

                Case 6

                    Select Case H5PKonst.HColZeichenRechts

                        Case "▲"

                            H5PKonst.HSortSpalte = 12
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                        Case "▼"

                            H5PKonst.HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                        Case Else

                            H5PKonst.HSortSpalte = 9
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                    End Select


                Case 7

                    Select Case H5PKonst.HColZeichenRechts

                        Case "▲"

                            H5PKonst.HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"

                        Case "▼"

                            H5PKonst.HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"

                        Case Else

                            H5PKonst.HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"

                    End Select

                ' Unlisted columns skip the header rewrite below as well, so their text and any
                ' arrow elsewhere stay as they are.
                Case Else

                    Exit Try

            End Select


20:
            'bereits vorhandene Sortierungspfeile löschen
            For H5PKonst.Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Strips ▲/▼ from every header, so at most one column shows a mark after the
                ' click. Without this, the previously sorted column would keep its stale arrow.
                H5PKonst.HSortSpalte1 = ListViewObjNr.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
                If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then
                    H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewObjNr.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next

110:
            ' Written after the clean-up loop; otherwise the loop would strip the new arrow again.
            ListViewObjNr.Columns(e.Column).Text = H5PKonst.HColTextGes

        Catch ex As Exception

            ' Err.Erl gives the most recent numeric label reached. For example, 20 means the
            ' failure happened while clearing arrows. After the message, FileClose closes all
            ' files opened with FileOpen and End stops the whole application.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine _
                                       & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try
    End Sub

    ''' <summary>
    ''' Marks each selected row with ► in subitem 0 and clears the mark on all other rows. It then
    ''' checks the house number of each selected row and leaves it in H5PKonst.H6ObjNr. If several
    ''' rows are selected, the field ends with the number of the last selected row visited.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewObjNr.SelectedIndexChanged

        Try


10:

            ' Clearing a selection also raises this event; with no selected items, the existing ►
            ' marks are left untouched.
            If ListViewObjNr.Items.Count = 0 Then Exit Try
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Try
            'es können nur Mausklicks sein
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

20:

            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' The conversion to Short throws on text that is not a number, which leads to the
                ' catch block and ends the program. The menu handlers below test IsNumeric first.
                H5PKonst.H6ObjNr = CType(LVItemObjNr.SubItems(1).Text, Short)

40:

                ' Or evaluates both comparisons. A number outside 1–999 shows a message and stops
                ' processing the remaining selected rows.
                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
                    Exit Try
                End If

50:

90:

                Cursor = Cursors.Default


            Next


        Catch ex As Exception

            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine _
                & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try
    End Sub
    Private Sub ButtonWebBrowser1Ende_MouseEnter(sender As Object, e As EventArgs) Handles ButtonWebBrowser1Ende.MouseEnter
        ' The hover colours come from two labels, LblColorEnter and LblColorLeave, so changing
        ' those labels recolours every control that uses them.
        ButtonWebBrowser1Ende.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub ButtonWebBrowser1Ende_MouseLeave(sender As Object, e As EventArgs) Handles ButtonWebBrowser1Ende.MouseLeave
        ButtonWebBrowser1Ende.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub ButtonHausMTestEndeOben_Click(sender As Object, e As EventArgs) Handles ButtonTestEndeOben.Click
        ' SubTestFalse is the only action of the upper test-end button.
        SubTestFalse()
    End Sub
    Private Sub ButtonHausMTestEndeOben_MouseEnter(sender As Object, e As EventArgs) Handles ButtonTestEndeOben.MouseEnter
        ButtonTestEndeOben.BackColor = LblColorEnter.BackColor
    End Sub

    Private Sub ButtonHausMTestEndeOben_MouseLeave(sender As Object, e As EventArgs) Handles ButtonTestEndeOben.MouseLeave
        ButtonTestEndeOben.BackColor = LblColorLeave.BackColor
    End Sub
    Private Sub LblAnwNrHilfe_Click(sender As Object, e As EventArgs) Handles LblAnwNrHilfe.Click
        'Hilfeeingabefenster 1
        H5PKonst.Hilfe = "Ihre Hausverwalterdaten bearbeiten Sie über das Programm "
        ' The menu item's current Text is built into the help, so the popup follows any rename of
        ' the menu entry. The two New String calls put four spaces on each side of it.
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine _
            & ">Stammdaten ..." & New String(CChar(ChrW(32)), 4) & MnuStAnw.Text _
            & New String(CChar(ChrW(32)), 4) & "Hausverwaltung erfassen.<"
        ' The popup point is given relative to LblAnwNr and turned into screen coordinates, i.e.
        ' 400 px right and 20 px down from the label's top-left corner.
        System.Windows.Forms.Help.ShowPopup(Me, H5PKonst.Hilfe, LblAnwNr.PointToScreen(New Point(400, 20)))
    End Sub

    Private Sub LblObjNrHilfe_Click(sender As Object, e As EventArgs) Handles LblObjNrHilfe.Click
        'Hilfeeingabefenster 2
        H5PKonst.Hilfe = "Hier sehen Sie die bereits gespeicherten Häuser."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine & "Sollte noch kein Haus erfasst sein, beginnen Sie mit dem Aufruf "
        ' Same pattern as the other help text, with three spaces around MnuStObj's text. The
        ' offset of 700 px places this popup further right.
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbNewLine _
            & ">Stammdaten ..." & New String(CChar(ChrW(32)), 3) & MnuStObj.Text _
            & New String(CChar(ChrW(32)), 3) & "Haus erfassen<"
        System.Windows.Forms.Help.ShowPopup(Me, H5PKonst.Hilfe, LblObjNr.PointToScreen(New Point(700, 20)))
    End Sub
    Private Sub LblObjNrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblObjNrHilfe.MouseEnter
        LblObjNrHilfe.BackColor = LblColorEnter.BackColor
    End Sub
    Private Sub LblAnwNrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAnwNrHilfe.MouseEnter
        LblAnwNrHilfe.BackColor = LblColorEnter.BackColor
    End Sub


    Private Sub LblAnwNrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAnwNrHilfe.MouseLeave
        LblAnwNrHilfe.BackColor = LblColorLeave.BackColor
    End Sub

    Private Sub LblObjNrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblObjNrHilfe.MouseLeave
        LblObjNrHilfe.BackColor = LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The handler's name differs from the menu it handles (MnuStTestDatenCopy). It only shows
    ''' H5PTestdatenCopy.
    ''' </summary>
    Private Sub MnuStTestDatenEcht_Click(sender As Object, e As EventArgs) Handles MnuStTestDatenCopy.Click


        H5PTestdatenCopy.Show()

    End Sub
    ''' <summary>
    ''' Passes the selected house number to H5PEhtSuAbr through HUebergabeObjNr and sets the call
    ''' flag HAufrufEhtSuAbr to "Start". It then disables this form before showing the other one.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(sender As Object, e As EventArgs) Handles MnuAnzEhtSuAbr.Click
10:
        Try

            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Try

20:

            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' IsNumeric is checked before CType, so non-numeric text such as an empty cell
                ' gives a message instead of an exception that ends the program.
                If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    MsgBox("Haus Nr. von 1 - 999 !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
                    Exit Try
                End If
                H5PKonst.H6ObjNr = CType(LVItemObjNr.SubItems(1).Text, Short)

                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
                    Exit Try
                End If
                ' HUebergabeObjNr is only set once the range check passes, so an invalid row
                ' leaves the previous handoff value in place.
                H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
133:

                H5PKonst.HAufrufEhtSuAbr = "Start"
                ' Show does not block, so disabling this form keeps the user from starting a
                ' second action while the opened form is in use.
                Enabled = False
                H5PEhtSuAbr.Show()

            Next

        Catch ex As Exception

            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuEhtSuAbr !" & vbNewLine _
                                       & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try
    End Sub
    ''' <summary>
    ''' Both journal menus refuse to open while the house list is empty. The user is pointed to the
    ''' master-data entry instead.
    ''' </summary>
    Private Sub MnuJourHaus_Click(sender As Object, e As EventArgs) Handles MnuJourHaus.Click

        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine _
                       & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine _
                       & " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                       CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
        Else
            H5PJourHaus.Show()
        End If
    End Sub
    Private Sub MnuJourAlle_Click(sender As Object, e As EventArgs) Handles MnuJourAlle.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine _
                       & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine _
                       & " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                       CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
        Else
            H5PJourAlle.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same checks and handoff as MnuAnzEhtSuAbr_Click, but the number goes to H5PObj1Anz with the
    ''' flag HAufrufObj1Anz.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click
10:
        Try

            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Try

20:

            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    MsgBox("Haus Nr. von 1 - 999 !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
                    Exit Try
                End If
                H5PKonst.H6ObjNr = CType(LVItemObjNr.SubItems(1).Text, Short)

                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), H5PKonst.HProgBez)
                    Exit Try
                End If

                H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr

133:

                H5PKonst.HAufrufObj1Anz = "Start"
                Enabled = False
                H5PObj1Anz.Show()

            Next

        Catch ex As Exception

            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuAnzStObj !" & vbNewLine _
                & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try
    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' HComDia1 tells the shared dialog H5PComDia1 which setting to change: "HF" for this
        ' handler, "FE" and "ME" for the field and menu font handlers below.
        H5PKonst.HComDia1 = "HF"
        H5PComDia1.Show()
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        H5PKonst.HComDia1 = "FE"
        H5PComDia1.Show()
        ' SubBsFelderAkt runs as soon as Show returns, right after the dialog opens.
        SubBsFelderAkt()
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        H5PKonst.HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    Private Sub ListViewAnwNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewAnwNr.MouseEnter

        ListViewAnwNr.BackColor = LblColorEnter.BackColor

    End Sub
    Private Sub ListViewAnwNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewAnwNr.MouseLeave

        ListViewAnwNr.BackColor = LblColorLeave.BackColor

    End Sub

    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter

        ' The list is coloured by both mouse hover and keyboard focus. Leaving by either route
        ' resets it, so moving the mouse away clears the colour even while the list still has
        ' focus.
        ListViewObjNr.BackColor = LblColorEnter.BackColor

    End Sub
    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave

        ListViewObjNr.BackColor = LblColorLeave.BackColor

    End Sub

    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.BackColor = LblColorLeave.BackColor
    End Sub
    Private Sub ListViewAnwNr_Leave(sender As Object, e As EventArgs) Handles ListViewAnwNr.Leave
        ListViewAnwNr.BackColor = LblColorLeave.BackColor

    End Sub
    Private Sub ListViewAnwNr_Enter(sender As Object, e As EventArgs) Handles ListViewAnwNr.Enter

        ListViewAnwNr.BackColor = LblColorEnter.BackColor

    End Sub

    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter

        ListViewObjNr.BackColor = LblColorEnter.BackColor


    End Sub
    ''' <summary>
    ''' Brings the embedded browser and its close button to the front and loads the order page.
    ''' Unlike the other handlers, an error here only shows ex.Message and the program keeps
    ''' running.
    ''' </summary>
    Private Sub MnuBestellung_Click(sender As Object, e As EventArgs) Handles MnuBestellung.Click
53:
        Try

            WebBrowser1.Visible = True
            WebBrowser1.BringToFront()

            ButtonWebBrowser1Ende.Visible = True
            ButtonWebBrowser1Ende.BringToFront()
            WebBrowser1.Navigate("https://www.vendor.example/software-nebenkostenabrechnung-bestellung.php")

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub
    Private Sub MnuVersion_Click(sender As Object, e As EventArgs) Handles MnuVersion.Click
        ' The form's own Text is used as the message box title.
        MsgBox("HausM.3.0 " & vbNewLine _
                    & "Testversion vom 21.09.2024" & vbNewLine _
                    & "Software für Mietverwaltung", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Information, MsgBoxStyle), Text)


    End Sub

    ''' <summary>
    ''' Compares two ListView rows as text on subitem HSortSpalte, which is read at each call, so
    ''' one instance follows whatever column was set last. String.Compare is culture-aware and not
    ''' numeric: "10" sorts before "9". Descending order comes only from choosing a different
    ''' subitem, never from negating the result.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer
        Public Function Compare(x As Object, y As Object) As Integer _
            Implements System.Collections.IComparer.Compare

            Return String.Compare(CType(x, ListViewItem).SubItems(CInt(H5PKonst.HSortSpalte)).Text,
                                  CType(y, ListViewItem).SubItems(CInt(H5PKonst.HSortSpalte)).Text)
        End Function
    End Class
End Class
