' Prints the tenant payment list page by page and drives the house list that fills it. The print
' handler is called once per page and keeps its position in shared H5PKonst fields. It builds a
' heading from the checked radio buttons and draws a sender block, the house line and column
' headings. It then draws rows until YPos passes HDruBlattHoeheGes, stores the row index in HDruZ2
' and asks for another page. The column-click handler toggles ▲/▼ arrows on columns 1 and 2 and
' sets HSortSpalte before assigning a new CompareByColumnA; selecting a house loads its record,
' collects matching payment record numbers into TWohZalSatzNr and calls
' SubListViewAnzeigeAufbauStart.
Partial Friend Class H5PEinz
    Inherits System.Windows.Forms.Form

    '

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' XPos and YPos are drawn with at the sender block without being set in this method, so
        ' their starting values for each page must already be in the shared fields when the event
        ' fires.
        Try
10:         If ListViewAnzeige.Items.Count = 0 Then
                ' With an empty list nothing is drawn and HasMorePages keeps its default of False,
                ' so the print job ends after this page.
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            ' The heading is rebuilt on every page; each radio check is a separate If, so the text
            ' of every checked option is appended in this order.
            H5PKonst.HTextUeb1 = "Einzahlungen der Mieter, "
            If RadioEinzVorj.Checked = True Then
                H5PKonst.HTextUeb1 = H5PKonst.HTextUeb1 & "Vorjahr, "
            End If
            If RadioEinzAbrj.Checked = True Then
                H5PKonst.HTextUeb1 = H5PKonst.HTextUeb1 & "Abr-Jahr, "
            End If
            If RadioEinzAbrjVorj.Checked = True Then
                H5PKonst.HTextUeb1 = H5PKonst.HTextUeb1 & "alle Zahlungen, "
            End If
            If RadioEinzDatum.Checked = True Then
                ' Strings.Left turns each Date into text and keeps its first 10 characters, so the
                ' period text follows the current culture's date format.
                H5PKonst.HTextUeb1 = H5PKonst.HTextUeb1 & RadioEinzDatum.Text & Strings.Left(DTPEinzDatumVon.Value, 10) & " bis " & Strings.Left(DTPEinzDatumBis.Value, 10)
            End If
            If RadioEinzAbMo.Checked = True Then
                ' Mid keeps 7 characters starting at position 4 of each Date's text, so only the
                ' part of the text from that position on appears in the heading.
                H5PKonst.HTextUeb1 = H5PKonst.HTextUeb1 & RadioEinzAbMo.Text & Mid(DTPEinzAbMoVon.Value, 4, 7) & " bis " & Mid(DTPEinzAbMoBis.Value, 4, 7)
            End If
            H5PKonst.HDruckenLandscape = False
            ' HDruckenLandscape is set to False before SubDruVorbereitung runs, on every page.
            SubDruVorbereitung()
            ' From here on all coordinates, the fixed 110 column and the pen widths 0.3, 0.4 and
            ' 0.5 are in millimetres.
            e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter
            H5PKonst.HDruLVWeite = 0 'gesamte LV-Weite für Faktorermittlung, da Breite der drucker in den Randeinrichtungen angegeben wird
            H5PKonst.HDruFeldWeite = 0
            ' The total covers every column, including column 0, which the heading and row loops
            ' skip.
            For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                H5PKonst.HDruLVWeite += ListViewAnzeige.Columns(H5PKonst.Z1).Width
            Next
            '---Text Oben aufbauen------------------------
            Dim DruFontUeberschrift As System.Drawing.Font
            ' Fonts are copied from labels on HausMStart, so the printout follows whatever font
            ' those labels carry; they are disposed at a page break and at the normal end.
            DruFontUeberschrift = New Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size, HausMStart.LblDruSchriftFontBold.Font.Style)
            Dim DruFontText As System.Drawing.Font
            DruFontText = New Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size, HausMStart.LblDruSchriftFontStandard.Font.Style)
            Dim DruStift03 As New Pen(Color.Black, 0.3)
            Dim DruStift04 As New Pen(Color.Black, 0.4)
            Dim DruStift05 As New Pen(Color.Black, 0.5)
            ' Sender block: the left column starts at XPos, the right column at a fixed 110 mm,
            ' and YPos moves one line height after each pair.
            e.Graphics.DrawString(H5PKonst.HAnwName1, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwPLZ & " " & H5PKonst.HAnwOrt, DruFontText, System.Drawing.Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName2, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwStr, DruFontText, System.Drawing.Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwTel, DruFontText, System.Drawing.Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwEMail, DruFontText, System.Drawing.Brushes.Black, 110, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe * 3
            ' Centres the heading between the left margin and the date column: with XPosDatumSeite
            ' 170, HSysDruRandLinks 20 and a text width of 80 this gives (170 + 20 − 80) \ 2 = 55.
            ' The integer division drops the fraction.
            H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - (e.Graphics.MeasureString(H5PKonst.HTextUeb1, DruFontUeberschrift, 0, StringFormat.GenericTypographic).Width)) \ 2
            H5PKonst.XPos1 = H5PKonst.XPos        'für die Unterstreichung
            e.Graphics.DrawString(H5PKonst.HTextUeb1, DruFontUeberschrift, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            e.Graphics.DrawString(H5PKonst.HTagesDatumTTMMJJJJ, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' The same measurement is taken again to length the underline, which starts at XPos1,
            ' the heading's left edge.
            H5PKonst.HDruStriWeite = e.Graphics.MeasureString(H5PKonst.HTextUeb1, DruFontUeberschrift, 0, StringFormat.GenericTypographic).Width
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' The underline sits one line height below the heading, on the same YPos as the page
            ' number drawn next.
            e.Graphics.DrawLine(DruStift04, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.XPos1 + H5PKonst.HDruStriWeite, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            H5PKonst.SZ = H5PKonst.SZ + 1
            e.Graphics.DrawString("Seite " & H5PKonst.SZ, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            'Spaltenüberschriften aufbauen-------------------------------------
40:         H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' Column heading block: a rule, the house line, a second rule and then the headings,
            ' each separated by small fixed millimetre gaps.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe + 2
            e.Graphics.DrawLine(DruStift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + 2
            ' H6ObjNr and the house address fields are the values left in H5PKonst by the last
            ' house selection.
            e.Graphics.DrawString("Haus Nr. " & H5PKonst.H6ObjNr & Space(1) & H5PKonst.HObjPLZ & Space(1) & Trim(H5PKonst.HObjOrt) & Space(1) & Trim(H5PKonst.HObjStr), DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(DruStift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            H5PKonst.YPos = H5PKonst.YPos + 1
            '------------- die Anzeige enthält die HausNr. deshalb muss auch die Überschrift 1 raus
45:         H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            For H5PKonst.Z1 = 1 To ListViewAnzeige.Columns.Count - 1                ' ohne Spalte Überschrift 
                '--das sind die werte vom LV Eintrag
                H5PKonst.HText1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
                ' Scales a list column to paper: width × 100 / total × (sheet / 100), that is
                ' width × sheet / total. A 120 px column of 600 px in all on a 180 mm sheet gives
                ' 120 × 100 / 600 × 1.8 = 36 mm.
                H5PKonst.HDruFeldWeite = ListViewAnzeige.Columns(H5PKonst.Z1).Width * 100 / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                ' Right-aligned columns are drawn at the column's right edge with Far alignment,
                ' so the text ends flush with that edge.
                If ListViewAnzeige.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                    H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Far}
                    H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                    e.Graphics.DrawString(H5PKonst.HText1, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                Else
                    H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Near}
                    e.Graphics.DrawString(H5PKonst.HText1, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                End If
                ' XPos always advances by the scaled width, whatever the alignment, so the next
                ' column starts where this one ends.
                H5PKonst.XPos = H5PKonst.XPos + H5PKonst.HDruFeldWeite
            Next H5PKonst.Z1
            '--------------------------------------------------------------
30:         H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(DruStift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            '-Die Unterstreichung der Spalten um eine Zeile höher legen
            H5PKonst.YPos = H5PKonst.YPos - H5PKonst.HDruZeilenhoehe
            ' YPos is moved back one line height plus 0.5 mm because the row loop adds a line
            ' height before drawing each row, so the first row lands just under the rule.
            H5PKonst.YPos = H5PKonst.YPos + 0.5
            '========================================================
50:         For H5PKonst.HDruZ1 = H5PKonst.HDruZ2 To ListViewAnzeige.Items.Count - 1
                ' The position is advanced before the height check, so a row that would cross the
                ' bottom is not drawn on this page.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                ' HDruZ2 is only set on a page break, and the loop starts from it, so it must be
                ' reset before a new print job starts.
                If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    ' The row that did not fit is saved, so the next PrintPage call starts with it
                    ' and no row is lost or printed twice.
                    H5PKonst.HDruZ2 = H5PKonst.HDruZ1
                    DruStift03.Dispose()
                    DruStift04.Dispose()
                    DruStift05.Dispose()
                    DruFontUeberschrift.Dispose()
                    DruFontText.Dispose()
                    Exit Sub
                End If
60:             LVItemAnzeige = ListViewAnzeige.Items(H5PKonst.HDruZ1)      'diese Schleife größer als ein Bildschirm
                ' A Gainsboro row first gets a thin rule above it and an extra 0.5 mm of space.
                If LVItemAnzeige.BackColor = Color.Gainsboro Then
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    e.Graphics.DrawLine(DruStift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                    H5PKonst.YPos = H5PKonst.YPos + 0.5
                End If
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                'die Texte
120:
130:            For H5PKonst.Z1 = 1 To ListViewAnzeige.Columns.Count - 1
135:                H5PKonst.HText1 = LVItemAnzeige.SubItems(H5PKonst.Z1).Text
142:                H5PKonst.HDruFeldWeite = ListViewAnzeige.Columns(H5PKonst.Z1).Width * 100 / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100)
                    If H5PKonst.HDruFeldWeite = 0 Then Continue For     'Spalte ohne Inhalt, es wird nicht gedruckt und die XPos bleibt gleich
152:                If ListViewAnzeige.Columns(H5PKonst.Z1).TextAlign = HorizontalAlignment.Right Then
                        ' Cells use the same scale and alignment rules as the headings, so values
                        ' line up under their column titles.
                        H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Far}
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite  '-- dann muss der Anfang um die Spaltenbreite weg
                        e.Graphics.DrawString(H5PKonst.HText1, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
160:
                    Else
                        H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Near}
                        e.Graphics.DrawString(H5PKonst.HText1, DruFontText, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF)
                    End If
                    H5PKonst.XPos = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                Next H5PKonst.Z1
                If LVItemAnzeige.BackColor = Color.Gainsboro Then   'Zeile als Summenzeile gekennzeichnet
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                    ' Below a Gainsboro row a thicker 0.5 pen rule is drawn one line height lower,
                    ' followed by a 1 mm gap before the next row.
                    e.Graphics.DrawLine(DruStift05, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                    H5PKonst.YPos = H5PKonst.YPos + 1
                End If
            Next H5PKonst.HDruZ1
            ' On the normal end HasMorePages stays False, so this is the last page.
            DruStift03.Dispose()
            DruStift04.Dispose()
            DruStift05.Dispose()
            DruFontUeberschrift.Dispose()
            DruFontText.Dispose()
        Catch MyEx As Exception
            ' Any error builds a message with Err.Erl, shows it through SubFehlerMeldung, closes
            ' all files opened with FileOpen and ends the program with End.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbNewLine & _
            "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The help text is shown as a popup at 100, 20 pixels from the radio button's top-left corner,
    ''' converted to screen coordinates.
    ''' </summary>
    Private Sub LblEinzAbrJHilfe_Click(sender As Object, e As EventArgs) Handles LblEinzAbrJHilfe.Click
        H5PKonst.Hilfe = "Alle Einzahlungen, die mit dem HausM-Konto der Verarbeitungsart 'Zahlungen Abr-Jahr' verbucht wurden."
        Help.ShowPopup(Me, H5PKonst.Hilfe, RadioEinzAbrj.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Same popup as the Abr-Jahr help, placed at the Vorjahr radio button.
    ''' </summary>
    Private Sub LblEinzVorjHilfe_Click(sender As Object, e As EventArgs) Handles LblEinzVorjHilfe.Click
        H5PKonst.Hilfe = "Alle Einzahlungen, die mit dem HausM-Konto der Verarbeitungsart 'Zahlungen Vorjahr' verbucht wurden."
        Help.ShowPopup(Me, H5PKonst.Hilfe, RadioEinzVorj.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            If e.Column = 0 Then Exit Sub                   'Select ist immer enthalten
            ' If the list holds more than HListViewObjNrMaxAnz items, it grows to full height and
            ' is brought to the front before sorting.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:          H5PKonst.HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          H5PKonst.HColTextOhneSortPfeil = Strings.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)       'Sortierpfeile abschneiden
8:          H5PKonst.HColZeichenRechts = Strings.Right(H5PKonst.HColTextGes, 1)
10:         Select Case e.Column         '---------- die Art der Sortierung bestimmen
                'Pfeil nach oben für normal 
                'Pfeil nach unten, Sortierung ist umgekehrt, dann wieder nach oben umstellen 
                'bei erneutem Anklicken dann Pfeil nach unten 
                Case 1
                    ' The last header character decides the direction: ▲ becomes ▼ with
                    ' HSortSpalte 3, ▼ becomes ▲ with 1, and a header with no arrow gets ▲ with 1.
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 3                   'Pfeil umkehren
                            ' HSortSpalte is set before the sorter is assigned, because assigning
                            ' ListViewItemSorter sorts the list at once with the new comparer.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
12:
                ' Column 2 follows the same toggle with HSortSpalte 5 for ▼ and 2 for ▲.
                Case 2
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 5                   'Pfeil umkehren, 3 und 5 ist jeweils die Interne Anzeigenummer der Spalte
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
                ' Clicks on any column other than 1 or 2 leave the sort and the header texts
                ' unchanged.
                Case Else
                    Exit Sub
            End Select
            '-----------------alle anderen Texte von Sortierpfeilen bereinigen
20:         For H5PKonst.Z1 = 0 To ListViewObjNr.Columns.Count - 1         'alle (Sortier)Pfeile rausnehmen
                ' Arrows are stripped from every header, the clicked one included, before its new
                ' text with a single arrow is written back.
                H5PKonst.HSortSpalte1 = ListViewObjNr.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
                If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then
                    ' Only the last character is removed, so a header ending in an arrow loses
                    ' exactly that arrow.
                    H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1) 'letzte Stelle wegnehmen
                    ListViewObjNr.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next
            '-----------------neuen Text eintragen  ---------------------------------
110:        ListViewObjNr.Columns(e.Column).Text = H5PKonst.HColTextGes
            '--zweimaliges Anklicken mit keine weitere Anpassung, die Seite ist ja schon sortiert worden
        Catch MyEx As Exception
            ' Errors here also end the program after the message and after closing all files.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine & _
                "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Selecting a house marks the row, loads the house record, resets the period pickers and
    ''' rebuilds the payment index used for the display.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        '==================================================================================
        Try
100:        If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' The event also fires when a selection is cleared; with nothing selected the handler
            ' stops here.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' Column 0 works as the marker column: selected rows get ►, all others are cleared.
            For Each LVItemObjNr In Me.ListViewObjNr.Items                  'Spalte 0 als ► makieren
                If Not LVItemObjNr.Selected Then
                    LVItemObjNr.SubItems(0).Text = Nothing          'alle anderen Zeilen, die nicht selektiert sind, löschen
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            ' Each selected item repeats the whole load, and the index table and lists are rebuilt
            ' each time, so the last selected item's data is what remains.
            For Each LVItemObjNr In Me.ListViewObjNr.SelectedItems
120:            H5PKonst.H6ObjNr = LVItemObjNr.SubItems(1).Text
130:            If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then            'komplette ausgefüllte Menge
                    ' The house number from column 1 must lie in 1 to 999; otherwise the handler
                    ' stops before the wait cursor is set.
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' The house file is opened, read and closed again for this one record, and file
                ' number DNr6Obj is then free.
                SubObjOpen()
                SubObjGetH()
                FileClose(H5PKonst.DNr6Obj)
                MnuAnzStObj.Text = "Stammdaten anzeigen für das Haus Nr. " & H5PKonst.H6ObjNr.ToString
                'die Max-Datum & -Monat ist Abrechnungsdatum+1
                H5PKonst.HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(H5PKonst.HObjlNKAbr))
                ' The date range runs from the day after HObjlNKAbr up to today's date.
                DTPEinzDatumVon.Value = H5PKonst.HDateHilfTTMMJJJJ
                DTPEinzDatumBis.Value = CDate(H5PKonst.HTagesDatumTTMMJJJJ)            'Max. DatumMonat ist Aktueller Monat
                DTPEinzAbMoVon.Value = H5PKonst.HDateHilfTTMMJJJJ
                ' The month range end is made from the last 7 characters of today's date text.
                DTPEinzAbMoBis.Value = CDate(Strings.Right(H5PKonst.HTagesDatumTTMMJJJJ, 7))
                ' From here on every exit path resets the cursor to Default.
                Me.Cursor = Cursors.WaitCursor
                '                         ******************************************
                ListViewAnzeige.Items.Clear()
                ListViewEhtNr.Items.Clear()                         'Wichtig für die Sortierordnung
                SubListViewEhtNrFuellen()         'die EhtDatei wird geöffnet
                ' Without tenant entries nothing else can be built, so the handler stops with a
                ' message.
                If ListViewEhtNr.Items.Count > 0 Then
                    ListViewEhtNr.Items(0).Selected = True        'Spalte markieren
                Else
                    MsgBox("Die Stammdaten für die Mieter fehlen in diesem Haus !" & vbNewLine & _
                        "Keine weitere Verarbeitung möglich !" & vbNewLine & _
                        "keine Anzeige möglich !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                '-  ****************************************************
                '-    nach ListViewEhtNr sortieren in der ListView (EHtTab wurde schon X sortiert)
                ReDim TWohZalSatzNr(500, 1002)              'Zeiger = Wohnung maximal 500, lfd. Nr. der Einzahlungen/Wohnung, Satznr der Zaldatei
                ' Each tenant entry takes the first free row of TWohZalSatzNr, a row with 0 in
                ' column 1001, and its two key parts go into columns 1001 and 1002. Rows follow
                ' ListViewEhtNr order, and any entries beyond 500 find no free row.
                For H5PKonst.Z1 = 0 To ListViewEhtNr.Items.Count - 1
170:                LVItemEhtNr = ListViewEhtNr.Items(H5PKonst.Z1)
180:                H5PKonst.HText1 = LVItemEhtNr.SubItems(9).Text
                    If IsNumeric(H5PKonst.HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr1 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    ' Subitems 9 and 10 must be numeric; otherwise the handler stops with an
                    ' internal error message.
                    H5PKonst.ZEhtNr1 = H5PKonst.HText1
190:                H5PKonst.HText1 = LVItemEhtNr.SubItems(10).Text
                    If IsNumeric(H5PKonst.HText1) = False Then
                        MsgBox("interner Fehler in Routine SubListViewObjNr.SelecetedIndex für HEhtNr2!", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    H5PKonst.ZEhtNr2 = H5PKonst.HText1
                    For H5PKonst.Z2 = 1 To 500
                        If TWohZalSatzNr(H5PKonst.Z2, 1001) = 0 Then
                            TWohZalSatzNr(H5PKonst.Z2, 1001) = H5PKonst.ZEhtNr1
                            TWohZalSatzNr(H5PKonst.Z2, 1002) = H5PKonst.ZEhtNr2
                            Exit For
                        End If
                    Next
                Next H5PKonst.Z1
                '--die gesamte ZAL Tabelle einlesen und den Zeiger aufbauen
                H5PKonst.IndZalEnd = Int(FileLen(H5PKonst.HausMDatenLw & "H6DZALM") / 500)            'eine Zal-Satzlänge = 500 Bytes
                ' The record count is the file length divided by the 500-byte record length and
                ' truncated, so 250,000 bytes give 500 records. Each record is read by number,
                ' opening and closing the file every time.
                For H5PKonst.IndZalAnf = 1 To H5PKonst.IndZalEnd
                    H5PKonst.HZalSatzNr = H5PKonst.IndZalAnf
                    SubZalOpen()
                    SubZalGetH()
                    FileClose(H5PKonst.DNr6Zal)
                    ' A record counts only if its kind is ZAL62, it belongs to this house, TVKto51
                    ' is True for its account and TVKtoVer for that account is 31 or 32.
                    If H5PKonst.HZalSKZ = "ZAL62" Then
                        If H5PKonst.HZalObjNr = H5PKonst.H6ObjNr Then
                            If H5PKonst.TVKto51(H5PKonst.HZalVKtoNr) = True Then         'gültige MieterEin/Aus Zahlung 
                                H5PKonst.HVKtoVer = H5PKonst.TVKtoVer(H5PKonst.HZalVKtoNr)
                                If H5PKonst.HVKtoVer = 32 Or H5PKonst.HVKtoVer = 31 Then
                                    ' The first row whose two key parts match gets the record
                                    ' number; records with no matching row are left out.
                                    For H5PKonst.IndWoh1 = 1 To 500
                                        If TWohZalSatzNr(H5PKonst.IndWoh1, 1001) = H5PKonst.HZalEhtNr1 And TWohZalSatzNr(H5PKonst.IndWoh1, 1002) = H5PKonst.HZalEhtNr2 Then
                                            'die lfd. Satznr eintragen
                                            For H5PKonst.IndZal = 1 To 1000
                                                ' Columns 1 to 1000 hold record numbers in file
                                                ' order, and 0 marks the first free slot; once all
                                                ' 1000 are used, further records for that row are
                                                ' dropped.
                                                If TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal) = 0 Then      'freie Fläche
                                                    TWohZalSatzNr(H5PKonst.IndWoh1, H5PKonst.IndZal) = H5PKonst.HZalSatzNr
                                                    Exit For
                                                End If
                                            Next H5PKonst.IndZal
                                            ' This leaves the row search after the first match, so
                                            ' one record is entered in only one row.
                                            Exit For
                                        End If
                                    Next H5PKonst.IndWoh1
                                End If
                            End If
                        End If
                    End If
                Next
            Next LVItemObjNr
            ' SubListViewAnzeigeAufbauStart runs once, after all selected items have been
            ' processed, and works from the table and house fields left by the last one.
            Me.Cursor = Cursors.Default
            SubListViewAnzeigeAufbauStart()    'die Ehttabelle in der Reihenfolge ObjNr. & Ehtnr
        Catch MyEx As Exception
            ' Errors end the program after the message is shown and all open files are closed.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged, Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
