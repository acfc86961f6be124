Partial Class H5PManA
    Inherits System.Windows.Forms.Form


    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        'das erste Bild listet im ListView die verfügbaren Objekte auf
        'hier wird im ersten Bild das Objekt durch Anklicken fest definiert
        'es ist in diesem Programm lediglich ein Datensatz selektierbar
100:    Try
            ' Both guards return quietly. The event also fires when the selection is cleared, for
            ' example while switching rows, and then there is no row to read.
            If ListViewObjNr.Items.Count = 0 Then Return
            If ListViewObjNr.SelectedItems.Count = 0 Then Return
            ' Each selected row gets the ► marker and every other row loses it, so no stale marker
            ' remains after the selection moves.
            For Each LVItemObjNr In ListViewObjNr.Items
                If Not LVItemObjNr.Selected Then
                    LVItemObjNr.SubItems(0).Text = vbNullString
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

110:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The building number comes from the text of column 1. Text that is not a number
                ' raises an exception here or in the range test, and the Catch then ends the
                ' program.
                H6ObjNr = LVItemObjNr.SubItems(1).Text

130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ' An out-of-range number leaves the dates and the unit list unchanged.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                'Objektdatei öffnen und lesen (Abschnitt Abrechnung)
                SubObjOpen()
                SubObjGetH()
                ' The object file is closed before SubListViewEhtNrFuellen runs, so the dates
                ' below are taken from values already read.
                FileClose(DNr6Obj)


                'übergebene Daten aus Objekt-Stammdaten Abrechnung (Klasse Objekt)
                'aufbereiten = in Klassen-Variablen kopieren
                '1 Tag zum letzten Abrechnungstag addieren = ist der von-Monat
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' Worked example: a last settlement of 31.12.2008 gives von 01.01.2009 and bis
                ' 31.12.2009, and 30.11.2008 gives von 01.12.2008 and bis 30.11.2009. DateAdd by
                ' months keeps the day where it can and otherwise uses the month's last day, so
                ' 29.02.2008 plus 12 months is 28.02.2009.
                DTPManAVon.Value = HDateHilfTTMMJJJJ
                ' The von date is fixed by the last settlement and locked. Only bis can be
                ' changed, and each change rebuilds the unit list through DTPManABis_TextChanged.
                DTPManAVon.Enabled = False
                '12 Monate zum letzten Abrechnungstag addieren = ist der bis-Monat (von 1 Jahr)
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 12, CDate(HObjlNKAbr))
                ' Setting Value to a different date raises DTPManABis_TextChanged, which clears
                ' ListViewEhtNr and calls SubManAGrundst. This assignment therefore has to stay
                ' ahead of SubListViewEhtNrFuellen below, or the freshly filled list would be
                ' emptied again.
                DTPManABis.Value = HDateHilfTTMMJJJJ
                'wenn bereits abgerechnet, dann muss nach jeder Abrechnung dieses Programm
                'neu gestartet werden
                'als Sicherheit, falls das Programm nicht unmittelbar in der Folge im
                'Programm HausMStart neu gestartet wird (erst später oder gar nicht),
                'erfolgt jedoch hier eine Plausibilitätskontrolle, ob der letzte Abrechnungsmonat
                'größer oder gleich dem letzten Bis wird (wenn also z.B. 2008 bis zum 12, Monat
                'abgerechnet worden ist, wird als von und als bis der 12.2008 angezeigt
                HEingabeAbMoVonDate = CDate(Mid(DTPManAVon.Value, 4, 7))
                ' This line and the one above take characters 4 to 10 of each date's text. With a
                ' dd.MM.yyyy display that is month and year only, so 01.01.2009 becomes "01.2009"
                ' and 31.12.2009 becomes "12.2009". CDate reads each as the first of that month,
                ' so the check below compares whole months and ignores the day. A different date
                ' format on the machine would cut the text at a different place.
                HEingabeAbMoBisDate = CDate(Mid(DTPManABis.Value, 4, 7))
                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                    MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information,
                           HProgBez)
                    Exit Sub
                End If

                'Ersteigentümer-Stammdaten-Datei öffnen und die selektierten Datensätze anzeigen
                'die Vertragsnr. muss gleich sein der Hausnr.
                SubListViewEhtNrFuellen()
                'wenn mehrere Objekte selektierbar wären, dann könnte man hier die Files schließen
                'und wieder neu öffnen und einlesen
            Next

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed, such as 100, 110 or 130 here, so
            ' the message points to a region rather than an exact line. Keep the labels when
            ' editing. FileClose without arguments closes every file opened with FileOpen, and End
            ' then stops the whole program at once.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Selected" &
                              vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Clicking one of the headers of columns 1 to 5 sorts the unit list and shows the direction as
    ''' the last character of the header text. The arrow lives in Text itself, so a header must not
    ''' end in ▲ or ▼ of its own. An empty header makes Left fail with a negative length, which ends
    ''' in the Catch. Column 0 holds the ► marker, and columns above 5 leave both the order and the
    ''' arrows as they are.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        'Feld="Columns[].Text" sortieren  
        'wenn das ListView Sort-Pfeil "▲" oder "▼" enthält, dann wird er als erstes aus der Spalte gelöscht
        'dann wird die Spalte sortiert und ein Pfeil "▲":nach Maier wird hinzugefügt, bei nochmaligem Anklicken
        'der Spalte wird sortiert und es wird ein Pfeil "▼":Maier hinzugefügt
        Try
            'wenn 1. Spalte geklickt wurde = ►Zeilen-Selektier-Spalte, dann mache nichts
            '-------------------------------------------------------------------------------------------------
            If e.Column = 0 Then Exit Sub

            'der String setzt sich zusammen aus dem reinen Text und einem Pfeil-Symbol
6:          HColTextGes = ListViewEhtNr.Columns(e.Column).Text

            'String ohne Symbole um sich auf den reinen, zu sortierenden Text umzustellen
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)

            'letztes Zeichen des Feldinhaltes merken
            '-------------------------------------------------------------------------------------------------
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
            ' Assigning ListViewItemSorter sorts the items at once, so HSortSpalte is set before
            ' each assignment. The codes for this list are 10, 6, 7, 8 and 9 ascending for columns
            ' 1 to 5, and 11 to 15 descending. A header without an arrow always starts ascending,
            ' ▲ turns to ▼, and ▼ turns back to ▲.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 11
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1220:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 12
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1230:
                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 13
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1240:
                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 14
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1250:
                Case 5
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 15
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 9
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 9
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    Exit Sub
            End Select
1600:       For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                ' Arrows are removed from every header, the clicked one included, and only
                ' afterwards is the new text written. Writing it first would let this loop strip
                ' the fresh arrow again.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

1620:       ListViewEhtNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.ColumnClick !" &
                              vbCrLf & " Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The coordinates are relative to the client area of ListViewEhtNr, not to the form or the
    ''' screen.
    ''' </summary>
    Private Sub ListViewEhtNr_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEhtNr.MouseMove
        MouseBreiteX = e.X
        MouseHoeheY = e.Y
    End Sub

    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        For Each LVItemEhtNr In ListViewEhtNr.Items
            If Not LVItemEhtNr.Selected Then
                LVItemEhtNr.SubItems(0).Text = vbNullString
            Else
                LVItemEhtNr.SubItems(0).Text = "►"
            End If
        Next

        ' SelectedIndexChanged also fires when a row is deselected, so moving the selection runs
        ' this handler twice. On the first run SubManAEingabeFelderFuellen is called with no row
        ' selected.
        SubManAEingabeFelderFuellen()
    End Sub

    ''' <summary>
    ''' Every FileOpen file is closed before this form closes and the settlement screen is shown.
    ''' </summary>
    Private Sub MnuAbrAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrAbr.Click
        'das Programm HAbr1 wird aufgerufen,
        'es wird über den Anwender die Abrechnung eines bestimmten Abrechnungszeitraumes der
        'bestimmten Häuser angestossen.
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

    ''' <summary>
    ''' This menu entry leads to the screen already open, so it only shows a message.
    ''' </summary>
    Private Sub MnuAbrManA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrManA.Click
        'falscher Aufruf
        MsgBox("Falscher Aufruf !" & vbCrLf &
               "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    ''' <summary>
    ''' Any change of the bis date, including the one made when a building is picked, empties the
    ''' unit list and calls SubManAGrundst.
    ''' </summary>
    Private Sub DTPManABis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPManABis.TextChanged
        ListViewEhtNr.Items.Clear()
        SubManAGrundst()
    End Sub

    ''' <summary>
    ''' Hover colours are taken from two labels on HausMStart, so every screen using them shows the
    ''' same pair. Changing those labels changes this screen too.
    ''' </summary>
    Private Sub ButtonManASp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManASp.MouseEnter
        ButtonManASp.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonManASp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManASp.MouseLeave
        ButtonManASp.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManAVonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManAVonHilfe.Click
        Hilfe = "Der von-Monat wird fest vorgegeben und errechnet sich aus dem Datum"
        Hilfe = Hilfe & vbCrLf & "der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        Hilfe = Hilfe & vbCrLf & "Der von-Monat ist hier nicht änderbar."
        ' Point(100, 20) is an offset inside DTPManAVon, converted to screen coordinates, so the
        ' popup appears beside the control wherever the form is placed.
        Help.ShowPopup(Me, Hilfe, DTPManAVon.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ButtonManAAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManAAnzNeu.MouseEnter
        ButtonManAAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonManAAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManAAnzNeu.MouseLeave
        ButtonManAAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManABisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABisHilfe.MouseEnter
        LblManABisHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManASpHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASpHilfe.MouseEnter
        LblManASpHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManASuHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASuHilfe.MouseEnter
        LblManASuHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManAVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManAVonHilfe.MouseEnter
        LblManAVonHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManABereitsHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABereitsHilfe.MouseLeave
        LblManABereitsHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManABisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABisHilfe.MouseLeave
        LblManABisHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManASpHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASpHilfe.MouseLeave
        LblManASpHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManASuHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASuHilfe.MouseLeave
        LblManASuHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManAVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManAVonHilfe.MouseLeave
        LblManAVonHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtManAEhtAnteil_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtAnteil.MouseEnter
        TxtManAEhtAnteil.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtManAEhtAnteil_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtAnteil.MouseLeave
        TxtManAEhtAnteil.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtManAEhtVStBetr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtVStBetr.MouseEnter
        TxtManAEhtVStBetr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtManAEhtVStBetr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtVStBetr.MouseLeave
        TxtManAEhtVStBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
30:     Try
            FileClose()
            Me.Close()
            H5PJourHaus.Show()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuJourHaus" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub

    ''' <summary>
    ''' Uses the same arrow scheme as ListViewEhtNr_ColumnClick, with codes 1 to 5 ascending and 6
    ''' to 10 descending for columns 1 to 5.
    ''' </summary>
    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick
        'Feld="Columns[].Text" sortieren  
        'wenn das ListView Sort-Pfeil "▲" oder "▼" enthält, dann wird er als erstes aus der Spalte gelöscht
        'dann wird die Spalte sortiert und ein Pfeil "▲":nach Maier wird hinzugefügt, bei nochmaligem Anklicken
        'der Spalte wird sortiert und es wird ein Pfeil "▼":Maier hinzugefügt
        Try
            'wenn 1. Spalte geklickt wurde = ►Zeilen-Selektier-Spalte, dann mache nichts
            '-------------------------------------------------------------------------------------------------
4:          If e.Column = 0 Then Exit Sub
            'wenn ListView mehr als HListViewVKtoNrMaxAnz Items enthält, dann muss die Höhe des ListView auf Voll-Höhe
            'gesetzt werden, damit die weiteren Items auch sichtbar sind
            If ListViewVKtoNr.Items.Count > HListViewVKtoNrMaxAnz Then
                ' The list grows to full height and moves in front of overlapping controls on any
                ' header click except column 0, including columns above 5. Nothing here sets the
                ' height back.
                ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
                ListViewVKtoNr.BringToFront()
            End If
            '-------------------------------------------------------------------------------------------------
            'sortiert wird nach der jeweiligen Spalte, Sort-Pfeil wird dahinter gemalt

            'der String setzt sich zusammen aus dem reinen Text und einem Pfeil-Symbol
            HColTextGes = ListViewVKtoNr.Columns(e.Column).Text
            'String ohne Symbole um sich auf den reinen, zu sortierenden Text umzustellen
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)

            'letztes Zeichen des Feldinhaltes merken
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
            '-------------------------------------------------------------------------------------------------
10:         Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 6
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 7
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 8
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 9
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 5
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

110:        ListViewVKtoNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewVKtoNrColumnClick !" &
                              vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' HComDia1 is assigned before H5PComDia1 is shown. The font entry below uses "FE" instead of
    ''' "HF".
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub
End Class
