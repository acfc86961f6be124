' Drives the house list, the payment summaries and the view menus of this form. A click on a
' column header sets the shared field HSortSpalte and installs a new CompareByColumnA, which reads
' HSortSpalte to pick the subitem to compare. An arrow at the end of the header text records the
' sort direction. Selecting a house reads its master data, sets the date range from the day after
' HObjlNKAbr to today, and rebuilds ListViewAnzeige through SubListViewAnzeigeAufbau. Changing
' either date clears both result lists. Errors in the main handlers are reported through
' SubFehlerMeldung, all open files are closed and the program ends.
Partial Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    '*****************************************************************************************

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        Try
            ' Column 0 only holds the selection marker, so a click on it neither sorts nor
            ' enlarges the list.
            If e.Column = 0 Then        '*** erste Spalte ist "►" ***
                Exit Sub
            End If

            '*** vergrößern durch anklicken der Bez.Spalte ***
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' Enlarging happens before the column is checked, so a click on an unsortable
                ' header also grows a long list. BringToFront lets the taller list lie over the
                ' controls below it.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)

10:         Select Case e.Column
                ' Each sortable column follows the same three-way scheme, keyed on the last
                ' character of its header. "▲" switches to the descending key and shows "▼". "▼"
                ' switches back to the ascending key and shows "▲". With no arrow, the ascending
                ' key is used and "▲" is appended. Here, "Ort▲" sorts on subitem 3 and becomes
                ' "Ort▼", while "Ort" sorts on subitem 1 and becomes "Ort▲". The comparer itself
                ' always orders ascending, so direction comes only from which subitem is chosen.
                Case Is = 1 'Objekt-Ort
                    Select Case HColZeichenRechts
                        Case Is = "▲"
                            HSortSpalte = 3
                            ' HSortSpalte must be set before the sorter is assigned, because the
                            ' ListView sorts at once and the comparer reads HSortSpalte during
                            ' that sort.
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case Is = "▼"
                            HSortSpalte = 1
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                ' Same scheme as above: after "▲" it sorts on subitem 5, otherwise on subitem 2.
                Case Is = 2 'Objekt-Straße
                    Select Case HColZeichenRechts
                        Case Is = "▲"
                            HSortSpalte = 5
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case Is = "▼"
                            HSortSpalte = 2
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select

                ' The displayed column and the sort key differ here: column 4 sorts on subitem 11
                ' after "▲", otherwise on subitem 8.
                Case Is = 4 'Beginn Abr-Zr.
                    Select Case HColZeichenRechts
                        Case Is = "▲"
                            HSortSpalte = 11
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case Is = "▼"
                            HSortSpalte = 8
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 8
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select

                ' Column 6 sorts on subitem 12 after "▲", otherwise on subitem 9.
                Case Is = 6 'Abr-Jahr
                    Select Case HColZeichenRechts
                        Case Is = "▲"
                            HSortSpalte = 12
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case Is = "▼"
                            HSortSpalte = 9
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 9
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select


                ' Column 7 sorts on subitem 13 after "▲", otherwise on subitem 10.
                Case Is = 7 'Ende Abr-Zr.
                    Select Case HColZeichenRechts
                        Case Is = "▲"
                            HSortSpalte = 13
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case Is = "▼"
                            HSortSpalte = 10
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 10
                            Me.ListViewObjNr.ListViewItemSorter _
                                        = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select

                ' Columns 3, 5 and above are not sortable. Leaving here keeps the previous sorter
                ' and all header arrows as they were.
                Case Else
                    Exit Sub
            End Select

            '***"▼" und "▲" ausblenden ***
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Strips a trailing arrow from every header, the clicked one included, so that
                ' after the next assignment only the clicked column shows an arrow. HColTextGes
                ' was built earlier and is not affected.
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl gives the last line label passed before the error, which identifies the
            ' failing step in the message. The program is then ended after all files are closed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                    & ".ListViewObjNrColumnClick !" & vbNewLine _
                    & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose() 'alle offenen Dateien
            End

        End Try

    End Sub

    '*******************************************************************************************

    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        ' Select()-welcher Zeilen-Index angeklickt wurde
        '       ein Durchlauf ist der Index 0
        '       ein weiterer Durchlauf ist der Index nach der Anz. Zeilen
        'e.ItemIndex wird hier nicht tauglich sein - kein Update
        Try
            '*** kein Artikelstammsatz vorhanden ***
100:        If ListViewObjNr.Items.Count = 0 Then
                ' With an empty list there is nothing to mark or load.
                Exit Sub
            End If
            '*** keine Zeile aktiviert ***
            If ListViewObjNr.SelectedItems.Count = 0 Then
                ' When nothing is selected, the markers in column 0 are left unchanged and no
                ' house is loaded.
                Exit Sub
            End If

            'Anzeigezeile ein- oder ausblenden
            For Each LVItemObjNr In ListViewObjNr.Items
                ' Rewrites column 0 on every row so that exactly the selected rows carry "►" and
                ' all others are empty.
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            'aktuelle Artikel-Zeile
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

120:            H6ObjNr = LVItemObjNr.SubItems(1).Text

130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' A house number outside 1 to 999 (for example 0 or 1000) stops the handler
                    ' here, before any file is opened.
                    MsgBox("Haus Nr. von 1 - 999 !", vbCritical, HProgBez)
                    Exit Sub
                End If


                ' The data file DNr6Obj is closed directly after these two calls, so whatever
                ' later steps need, such as HObjlNKAbr, must be obtained here.
                Call SubObjOpen()
                Call SubObjGetH()
                '************************************
                FileClose(DNr6Obj) 'Stammdaten

                '*** Stammdaten anzeigen für das Haus Nr. **
                MnuAnzStObj.Text = "Stammdaten anzeigen für das Haus Nr. " & H6ObjNr.ToString

                '**** Tabelle löschen ***
                ListViewAnzeige.Items.Clear()

                'sofort anzeigen für die USt.-Rechnung
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' The range starts the day after HObjlNKAbr, so a value on the last day of a month
                ' gives the first of the next month as the start. Setting the pickers fires their
                ' TextChanged handlers, which clear both result lists.
                DTPDatumVon.Value = HDateHilfTTMMJJJJ
                ' CDate interprets HTagesDatumTTMMJJJJ using the current culture's date format.
                DTPDatumBis.Value = CDate(HTagesDatumTTMMJJJJ)

                ' The display is rebuilt only after both dates are set, because each date change
                ' clears the lists again. If several rows are selected, each is loaded in turn and
                ' the last one's display remains.
                Call SubListViewAnzeigeAufbau()

            Next


        Catch ex As Exception
            ' Same error path as in the column-click handler: report, close all files, end the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
            & ".ListViewObjNr.SelectedIndexChanged !" _
            & Err.Erl
            Call SubFehlerMeldung()
            FileClose() 'alle offenen Dateien
            End
        End Try

    End Sub

    '*****************************************************************************************

    Private Sub LblListViewAnzeigeHilfe_Click(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.Click
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        Hilfe = "Die Zeilen sind Zusammenfassungen ähnlicher Zahlungsvorgänge."
        ' The captions are read from the menu items, so the help text names the entries exactly as
        ' the menu shows them.
        Hilfe = Hilfe & vbNewLine & "Die Einzelnachweise finden Sie über folgende Auswertungen:"
        Hilfe = Hilfe & vbNewLine & MnuAusEinz.Text & " / Vorjahr"
        Hilfe = Hilfe & vbNewLine & MnuAusEinz.Text & " / Abr-Jahr."
        Hilfe = Hilfe & vbNewLine & MnuAusObjAu.Text & " / alle angezeigten HausM-Konten"
        ' The popup appears at screen coordinates offset by (100, 20) from the top-left of
        ' DTPDatumVon.
        Help.ShowPopup(Me, Hilfe, DTPDatumVon.PointToScreen(New Point(100, 20)))

    End Sub

    '*****************************************************************************************

    Private Sub LblListViewUStHilfe_Click(sender As Object, e As EventArgs) Handles LblListViewUStHilfe.Click
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        Hilfe = "Zur Vorbereitung der USt.-Erklärung im Sinne Ist-Versteuerung"
        Hilfe = Hilfe & vbNewLine & "finden Sie hier alle Zahlungen zusammengefasst."
        ' The popup appears at an offset of (400, 20) from the top-left of ListViewUSt.
        Help.ShowPopup(Me, Hilfe, ListViewUSt.PointToScreen(New Point(400, 20)))
    End Sub

    '*****************************************************************************************

    Private Sub LblListViewObjNrHilfe_Click(sender As Object, e As EventArgs) Handles LblListViewObjNrHilfe.Click
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        Hilfe = "Hier wählen Sie das gewünschte Haus." _
          & vbNewLine & "Diese Liste ist nach allen Spalten " _
          & "sortierbar."

        ' The popup appears at an offset of (400, 20) from the top-left of the house list.
        Help.ShowPopup(Me, Hilfe, ListViewObjNr.PointToScreen(New Point(400, 20)))

    End Sub

    '*****************************************************************************************

    Private Sub DTPDatumBis_TextChanged(sender As Object, e As EventArgs) Handles DTPDatumBis.TextChanged
        '*** Tabelle löschen ***
        ListViewAnzeige.Items.Clear()
        ' Any change of the end date empties both result lists, so totals for the old range are
        ' never shown with a new date. The lists stay empty until they are rebuilt.
        ListViewUSt.Items.Clear()
    End Sub

    '*****************************************************************************************

    Private Sub DTPDatumVon_TextChanged(sender As Object, e As EventArgs) Handles DTPDatumVon.TextChanged
        '*** Tabelle löschen ***
        ListViewAnzeige.Items.Clear()
        ' The same clearing applies when the start date changes.
        ListViewUSt.Items.Clear()
    End Sub

    '*****************************************************************************************

    Private Sub ButtonAnzNeuDatum_MouseEnter(sender As Object, e As EventArgs) Handles ButtonAnzNeuDatum.MouseEnter
        ' Hover colours are taken from labels on HausMStart, so every control here shares the same
        ' enter and leave colours.
        ButtonAnzNeuDatum.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    '*****************************************************************************************

    Private Sub ButtonAnzNeuDatum_MouseLeave(sender As Object, e As EventArgs) Handles ButtonAnzNeuDatum.MouseLeave
        ButtonAnzNeuDatum.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    '*****************************************************************************************


    Private Sub LblAnzNeuDatumHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAnzNeuDatumHilfe.MouseEnter
        LblAnzNeuDatumHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblListViewObjNrHilfe.MouseEnter
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewUStHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblListViewUStHilfe.MouseEnter
        LblListViewUStHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    '**************************
    '*****************************************************************************************


    Private Sub LblAnzNeuDatumHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAnzNeuDatumHilfe.MouseLeave
        LblAnzNeuDatumHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.MouseLeave
        LblListViewAnzeigeHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblListViewObjNrHilfe.MouseLeave
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewUStHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblListViewUStHilfe.MouseLeave
        LblListViewUStHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    '**************************
    Private Sub MnuJourHaus_Click(sender As Object, e As EventArgs) Handles MnuJourHaus.Click
        ' All open files are closed before this form is closed and the journal form is shown.
        FileClose() 'alle offenen Dateien
        Me.Close()
        H5PJourHaus.Show()
    End Sub

    Private Sub MnuAnzStObj_Click(sender As Object, e As EventArgs) Handles MnuAnzStObj.Click

        ' The house number and the caller tag "EinUeb" are passed through shared fields. This form
        ' is disabled while H5PObj1Anz is shown without being modal, and it stays disabled until
        ' something sets Enabled again.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "EinUeb"
        Me.Enabled = False
        H5PObj1Anz.Show()

    End Sub

    '*****************************************************************************************
    'kann nicht 1 zu 1 aus HausMStart übernommen werden


#Region "Menu Ansicht"

    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        'vor Abarbeitung BACKCOLOR in H5PComDia1
        'XP 255 zu Color.Black
        'VISTA 53/53/33 zu Color.Black
        HComDia1 = "HF"
        ' HComDia1 tells H5PComDia1 which setting to edit: "HF" here, "FE" and "ME" in the
        ' handlers below.
        H5PComDia1.Show()
        ' This form copies its background from HausMStart rather than from a value of its own.
        BackColor = HausMStart.BackColor  'nach Abarbeitung BACKCOLOR in H5PComDia1

    End Sub

    '*****************************************************************************************

    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        HComDia1 = "FE"
        H5PComDia1.Show()
        ' SubBsFelderAkt is called after the dialog is shown so the form's fields pick up the font
        ' setting.
        Call SubBsFelderAkt()

    End Sub

    '*****************************************************************************************

    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        HComDia1 = "ME"
        H5PComDia1.Show()
        ' Same sequence for the menu font, using the tag "ME".
        Call SubBsFelderAkt()

    End Sub

#End Region

#Region "ListObjNr"
    Private Sub ListViewObjNr_Click(sender As Object, e As EventArgs) Handles ListViewObjNr.Click
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
22:     Try
            '*** Fokus ***
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then

                ' A click toggles the height. A full list shrinks back to the small height and
                ' scrolls its first selected row into view, so the selection stays visible.
                ListViewObjNr.Height = HListViewObjNrHoeheKlein

310:            If ListViewObjNr.SelectedIndices.Count > 0 Then
                    HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                    If HListViewObjNrIndex < 0 Then
                    Else
312:                    ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                    End If
                End If

            Else
                '*** vergrößern ***
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ' A collapsed list grows only when it has more rows than HListViewObjNrMaxAnz.
                    ' A shorter list keeps the small height.
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                                    & ".ListViewObjNr.Click !" & vbNewLine _
                                    & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose() 'alle offenen Dateien
            End
        End Try

    End Sub

    '*****************************************************************************************

    Private Sub ListViewObjNr_Enter(sender As Object, e As EventArgs) Handles ListViewObjNr.Enter
        ' Focus and hover both use the enter colour, so the list stays highlighted while either
        ' applies.
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseEnter(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_Leave(sender As Object, e As EventArgs) Handles ListViewObjNr.Leave
        '¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

        ' Leaving focus always shrinks the list, whatever its height was, and scrolls the
        ' selection into view as the click handler does.
        ListViewObjNr.Height = HListViewObjNrHoeheKlein

        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
            If HListViewObjNrIndex < 0 Then
            Else
                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If
        End If

    End Sub

    Private Sub ListViewObjNr_MouseLeave(sender As Object, e As EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

#End Region


#Region "ListViewAnzeige"

    Private Sub ListViewAnzeige_Enter(sender As Object, e As EventArgs) Handles ListViewAnzeige.Enter
        ' The display list uses the same shared enter and leave colours as the house list.
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(sender As Object, e As EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_Leave(sender As Object, e As EventArgs) Handles ListViewAnzeige.Leave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(sender As Object, e As EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

#End Region

#Region "ListViewUSt"
    Private Sub ListViewUSt_Enter(sender As Object, e As EventArgs) Handles ListViewUSt.Enter
        ' The tax list follows the same colour scheme on focus and hover.
        ListViewUSt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewUSt_MouseEnter(sender As Object, e As EventArgs) Handles ListViewUSt.MouseEnter
        ListViewUSt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewUSt_MouseLeave(sender As Object, e As EventArgs) Handles ListViewUSt.MouseLeave
        ListViewUSt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewUSt_Leave(sender As Object, e As EventArgs) Handles ListViewUSt.Leave
        ListViewUSt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region

    ''' <summary>
    ''' Sorter for the house list that compares two rows by the text of subitem HSortSpalte, a
    ''' shared value set by the column-click handler. Because HSortSpalte reaches 13, every row
    ''' needs at least 14 subitems.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' String.Compare orders by text under the current culture, so numbers stored as text
            ' compare character by character; for example, "10" comes before "9".
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class

End Class
