' Event handlers for a form with two list views: ListViewObjNr lists houses, and ListViewAnzeige
' shows the journal entries of the house picked there. Column clicks on either list flip a ▲/▼
' marker at the end of the header text, set the shared HSortSpalte and assign a new
' CompareByColumnA as the sorter. Selecting a house reads its record through SubObjOpen and
' SubObjGetH, closes that file, sets the date range and calls SubListViewAnzeigeAufbau to fill the
' display. Changing either date clears the display again. In the larger handlers any exception
' shows a message, closes all open files and ends the program.
Option Strict On
Option Explicit On

Imports System.IO.Directory
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Class H5PJourHaus
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"

#End Region

#Region "GROSSER CODE"

#Region "Exe für H5 - Journal-Haus"
#Region "Prozedur-Deklarationen"
    ''' <summary>
    ''' Only columns 1 and 2 react. Each click toggles between an ascending key, marked ▲, and a
    ''' descending key, marked ▼. Column 1 uses keys 1 and 3, and column 2 uses keys 2 and 5.
    ''' Example: header "Nr▲" gives HColZeichenRechts "▲", so HSortSpalte becomes 3 and the header
    ''' becomes "Nr▼". A header with no marker takes the ascending key and gets "▲" appended.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles _
      ListViewObjNr.ColumnClick
' The line labels in this Try block are numbers, so Err.Erl in the Catch block can report the last
' label passed when the error happened.
HErrorAnfang:
        Try
            'Hier nur eine Spatle vorhanden
            If e.Column = 0 Then Exit Sub

            'Gescrollt, daher Listview wieder auf volle Größe vergrößern, damit Scrollbar verschwindet
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' A scrolled list is set back to its full height and brought above the overlapping
                ' controls, so the scrollbar is no longer shown.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:
            HColTextGes = ListViewObjNr.Columns.Item(e.Column).Text

7:
            ' This assumes the last character is a marker. In the Case Else branches this value is
            ' not used, so a header without a marker keeps all of its characters.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)

8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:
            ' HSortSpalte is set before ListViewItemSorter is assigned. Assigning that property
            ' makes the ListView sort at once, so the key is already in place when the sort runs.
            ' Any other column leaves through Exit Sub, before the headers are touched.
            Select Case e.Column

                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select
12:

                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case Else
                    Exit Sub
            End Select

20:
            'Alle Spaltenverzeichnisse durchsuchen und die beiden Zeichen am Ende entfernen
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Every header loses a trailing marker here, including the clicked one.
                ' HColTextGes was built from the text before this stripping, so after the loop
                ' only the clicked column shows a marker.
                HSortSpalte1 = ListViewObjNr.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ' The clicked header gets the toggled text last, after the loop, so the stripping loop
            ' cannot remove the new marker.
            ListViewObjNr.Columns.Item(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' The message names the handler and the Err.Erl label. SubFehlerMeldung shows it,
            ' FileClose() with no arguments closes every file number opened with FileOpen, and End
            ' stops the whole program.
            HSubFehlerText1 = ("Fehler in der Routine  " & Name & ".ListViewObjNr.ColumnClick !" & vbNewLine &
                                        "Fehlerzeile = " & CStr(Err.Erl))
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' For each selected row this reads the house record and sets the journal date range, then
    ''' rebuilds ListViewAnzeige. Nothing happens when the list is empty or nothing is selected.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
HErrorAnfang:
        Try
10:
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            'Erste Zeichenspalte bereinigen
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' The display is cleared once before the loop, not for each selected house.
            ListViewAnzeige.Items.Clear()

20:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The house number comes from sub-item 1. Text that CShort cannot convert, or a
                ' value outside Short range, raises an exception that ends the program through the
                ' Catch block.
                H6ObjNr = CShort(LVItemObjNr.SubItems.Item(1).Text)

40:
                ' Numbers outside 1 to 999 stop the whole handler after the message. A selected
                ' house later in the list is then not processed either.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

50:
                ' The order is needed: the object file is opened, SubObjGetH reads the record for
                ' H6ObjNr, and file DNr6Obj is closed before the display is built.
                SubObjOpen()

                SubObjGetH()

                FileClose(DNr6Obj)

                MnuAnzStObj.Text = "Stammdaten für das Haus Nr. " & H6ObjNr.ToString & " anzeigen"

                'Lesen der Journal-Records aus der Datei
                'Einsprungsdatum ist HObjlNKAbr + einen Tag

80:
                ' The range starts the day after HObjlNKAbr, which is converted with CDate. If
                ' HObjlNKAbr holds the last day of a month, the range begins on the first day of
                ' the next month. Text that CDate cannot read raises an exception and ends the
                ' program.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' A change of a DateTimePicker Value also raises TextChanged, and the two
                ' TextChanged handlers below clear the display. SubListViewAnzeigeAufbau is
                ' therefore called only after both dates are set.
                DTPJourHausVon.Value = HDateHilfTTMMJJJJ

                DTPJourHausBis.Value = CDate(HTagesDatumTTMMJJJJ)

                SubListViewAnzeigeAufbau()
            Next

        Catch ex As Exception
            HSubFehlerText1 = (
                        "Fehler in der Routine  " & Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine &
                        "Fehlerzeile = " & CStr(Err.Erl))
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The same toggle as for ListViewObjNr, with its own key pairs (ascending/descending): column
    ''' 1 uses 0/20, 3 uses 2/21, 4 uses 18/22, 6 uses 5/23, 8 uses 7/24, 10 uses 9/25, 12 uses
    ''' 11/30, 14 uses 13/27, 16 uses 15/28, and 17 uses 19/29. Example: clicking column 4 three
    ''' times gives 18 ▲, then 22 ▼, then 18 ▲. Column 0, the even columns 2 to 8 and the other
    ''' columns not listed are ignored.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles _
      ListViewAnzeige.ColumnClick
HErrorAnfang:
        Try
6:
            HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text

7:
            ' As in the house list, the marker is assumed to be the last character. A header with
            ' no marker takes the Case Else branch, which does not use this value.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)

8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:
            Select Case e.Column

                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 20
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select
12:

                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 21
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 22
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 18
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 6
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 23
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 8
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 24
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 10
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 25
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 12
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 30
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 14
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 27
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 16
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 28
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 15
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case 17
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 29
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▼")
                        Case "▼"
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = (HColTextOhneSortPfeil & "▲")
                        Case Else
                            HSortSpalte = 19
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            HColTextGes += "▲"
                    End Select

                Case Else
                    Exit Sub
            End Select

20:
            'Alle Spaltenverzeichnisse durchsuchen und die beiden Zeichen am Ende entfernen
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Clears the marker from every display header before the clicked one is set, so at
                ' most one column shows a sort direction.
                HSortSpalte1 = ListViewAnzeige.Columns.Item(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1

110:
            ListViewAnzeige.Columns.Item(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Same error path as in the other handlers: message, close all files, end the program.
            HSubFehlerText1 = ("Fehler in der Routine  " & Name & ".ListViewAnzeigeColumnClick !" & vbNewLine &
                                        "Fehlerzeile = " & CStr(Err.Erl))
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Only the Delete key (key code 46) is handled. It calls SubJourHausLoe. The key code is
    ''' narrowed to Short so it can be compared with the Case value.
    ''' </summary>
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ListViewAnzeige.KeyDown
        Dim HkeyAscii As Short
        HkeyAscii = CShort(e.KeyCode)
        Select Case HkeyAscii

            Case CShort(System.Windows.Forms.Keys.Delete)    'Taste 46
                SubJourHausLoe()

        End Select
    End Sub

    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblListViewAnzeigeHilfe.Click
        Hilfe = "Anzeige aller gebuchten Zahlungen des gewählten Hauses."
        Hilfe &= ("Die Datumsangaben können Sie ändern.")
        Hilfe &= (vbNewLine & "Die Anzeige können Sie nach jeder Spalte sortieren.")
        ' The popup is placed 800 pixels right and 20 pixels down from the top left corner of
        ' ListViewAnzeige, converted to screen coordinates.
        Help.ShowPopup(Me, Hilfe, ListViewAnzeige.PointToScreen(New Point(800, 20)))
    End Sub

    Private Sub DTPJourHausBis_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DTPJourHausBis.TextChanged
        ' Changing the end date empties the display and its count and range labels, so the entries
        ' shown never belong to a different range than the one in the pickers.
        ListViewAnzeige.Items.Clear()
        LblJourHausAnzahl.Text = Nothing
        LblJourHausVorVonDatum.Text = Nothing
        LblJourHausNachBisDatum.Text = Nothing
    End Sub

    Private Sub DTPJourHausVon_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DTPJourHausVon.TextChanged
        ' Same clearing as for the end date. This also runs when SelectedIndexChanged sets Value,
        ' before the display is rebuilt.
        ListViewAnzeige.Items.Clear()
        LblJourHausAnzahl.Text = Nothing
        LblJourHausVorVonDatum.Text = Nothing
        LblJourHausNachBisDatum.Text = Nothing
    End Sub

    Private Sub ButtonJourHausAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonJourHausAnzNeu.MouseEnter
        ' The hover colours are read from labels on the HausMStart form, so the whole program
        ' shares one colour scheme.
        ButtonJourHausAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonJourHausAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonJourHausAnzNeu.MouseLeave
        ButtonJourHausAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblJourHausVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles LblJourHausVonHilfe.MouseEnter
        LblJourHausVonHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblJourHausVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles LblJourHausVonHilfe.MouseLeave
        LblJourHausVonHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuJourHaus.Click
        ' This menu entry would open the program that is already running, so it only shows a
        ' notice.
        MsgBox("Falscher Aufruf !" & vbNewLine &
               "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Private Sub LblListViewObjNrHilfe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LblListViewObjNrHilfe.Click
        Hilfe = "Hier markieren Sie das Haus für die Anzeige."
        Help.ShowPopup(Me, Hilfe, ListViewObjNr.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles LblListViewObjNrHilfe.MouseLeave
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles LblListViewObjNrHilfe.MouseEnter
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuJourAlle.Click
        ' All open files are closed before this form closes, and then H5PJourAlle is shown.
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub
#End Region

#End Region

#End Region

End Class
