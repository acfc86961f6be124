' Prints the house expense list shown in ListViewAnzeige as portrait pages, and sorts
' ListViewObjNr when a column header is clicked. Each of the four print and preview buttons picks
' one-account or all-accounts mode through a radio button, rebuilds the list view with
' SubListViewAufbauStart, and then hands PrintDocument1 to a print or preview dialog.
' PrintDocument1_PrintPage then draws every page. The buttons and the page handler share HDruZ2,
' the index of the first item for the next page, which is 0 when a run starts and is set back to 0
' after the last page. Any exception shows an error text containing the last line label passed and
' then ends the program.
Imports System.Drawing.Printing

Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

#Region "Variablen"

#End Region ' Variablen

#Region "Drucken"

    ''' <summary>
    ''' PrintDocument1 calls this once per page. Each call repeats the address block, title, house
    ''' line and column headers. It then prints items starting at HDruZ2 until YPos passes
    ''' HDruBlattHoeheGes, and at that point it sets HasMorePages and stores the index to resume
    ''' from.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

30:
        ' Numeric labels such as 30: and 40: are what Err().Erl reports in the Catch, so the error
        ' text names the last label reached.
        Try

            ' With no items, only a message is shown and the page stays blank. HasMorePages
            ' remains False, so printing ends after this page.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            '==============================================================================================================================
            ' Starteinstellungen
            '==============================================================================================================================
            If RadioObjAuDatum.Checked Then
                ' For a date text in dd.MM.yyyy form, Left(...,10) keeps day, month and year and
                ' cuts off the time part.
                HTextUeb1 = "Ausgaben für das Haus, Buchungsdatum "
                HTextUeb1 = HTextUeb1 &
                    Microsoft.VisualBasic.Left(CStr(DTPObjAuDatumVon.Value), 10) & " - " &
                    Microsoft.VisualBasic.Left(CStr(DTPObjAuDatumBis.Value), 10)
            End If
            If RadioObjAuAbMo.Checked Then
                ' Mid from position 4 for 7 characters takes the MM.yyyy part of a dd.MM.yyyy
                ' text, so only month and year appear. If neither radio button is checked,
                ' HTextUeb1 keeps its earlier value.
                HTextUeb1 = "Ausgaben für das Haus, Abrechnungsmonate von "
                HTextUeb1 = HTextUeb1 &
                    Mid(CStr(DTPObjAuAbMoVon.Value), 4, 7) & " - " &
                    Mid(CStr(DTPObjAuAbMoBis.Value), 4, 7)
            End If
            HDruckenLandscape = False
            ' XPos and YPos are read for the address block before this handler assigns them, so
            ' their start values come from outside this handler.
            SubDruVorbereitung()
            ' From here on, all coordinates, line heights and pen widths are in millimetres.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            '=== Breite Listview ermitteln
            HDruLVWeite = 0
            HDruFeldWeite = 0

            ' HDruLVWeite is the summed pixel width of every column, the last one included, and is
            ' the divisor that scales each column to the paper width.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns(Z1).Width
            Next Z1

            ' The print fonts are copied from labels on HausMStart. Both exits of this handler
            ' dispose them together with the pens.
            Dim FontUeberschrift = New Font(HausMStart.LblDruSchriftFontBold.Font.Name,
                                            HausMStart.LblDruSchriftFontBold.Font.Size,
                                            HausMStart.LblDruSchriftFontBold.Font.Style)
            Dim FontNormal = New Font(HausMStart.LblDruSchriftFontStandard.Font.Name,
                                      HausMStart.LblDruSchriftFontStandard.Font.Size,
                                      HausMStart.LblDruSchriftFontStandard.Font.Style)
            Dim StiftDuenn = New Pen(Color.Black, 0.3)
            Dim StiftDick = New Pen(Color.Black, 0.4)

            '==============================================================================================================================
            ' Adresse
            '==============================================================================================================================
            e.Graphics.DrawString(HAnwName1, FontNormal, Brushes.Black, XPos, YPos)
            ' The right-hand address column starts at a fixed 110 mm.
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, FontNormal, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwTel, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwEMail, FontNormal, Brushes.Black, 110, YPos)

            '==============================================================================================================================
            ' Ausdruck - Titelangaben
            '==============================================================================================================================
            YPos = YPos + HDruZeilenhoehe * 3
            ' Centres the title between HSysDruRandLinks and XPosDatumSeite. For example, with a
            ' margin of 20, a date column at 170 and a title 90 wide, (170+20-90)\2 = 50, so the
            ' title spans 50 to 140 and its centre 95 is the midpoint of 20 and 170. The \
            ' operator yields whole millimetres.
            XPos = ((XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, FontUeberschrift, 0, StringFormat.GenericTypographic).Width)) \ 2
            ' XPos1 keeps the title's left edge so the underline below starts at the same place.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, FontUeberschrift, Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, FontNormal, Brushes.Black, XPos, YPos)
            ' --- Linie unter der Überschrift
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, FontUeberschrift, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftDick, XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            ' --- Seitenzähler
            XPos = XPosDatumSeite
            ' SZ is the page number printed on each page. This handler only increments it and
            ' never resets it.
            SZ = SZ + 1 : e.Graphics.DrawString("Seite " & CStr(SZ), FontNormal, Brushes.Black, XPos, YPos)
40:

            '==============================================================================================================================
            ' Haus Nr.
            '==============================================================================================================================
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe * 2
            ' Draws a thin rule across the printable width, then leaves a 1 mm gap before the
            ' text.
            e.Graphics.DrawLine(StiftDuenn, XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos += 1
            XPos = HSysDruRandLinks
            YPos = YPos
            e.Graphics.DrawString("Haus Nr. " & CStr(H6ObjNr) & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), FontNormal, Brushes.Black, XPos, YPos)
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftDuenn, XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos += 1


            '==============================================================================================================================
            ' Listview Spaltenüberschriften
            '==============================================================================================================================
            XPos = HSysDruRandLinks
            ' The loop stops at Count - 2, so the last column's header is not printed, but its
            ' width still counts in HDruLVWeite.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 2 ' Spalte - Änderungen löschen  nicht drucken
                HText1 = ListViewAnzeige.Columns(Z1).Text
                ' Column width as a share of the page width. For example, with columns of 100, 200
                ' and 100 px (total 400) and a page width of 180 mm, the first column gets
                ' 100*100/400 = 25, times 1.8 = 45 mm, and the second gets 90 mm.
                HDruFeldWeite = (ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                ' With Far alignment the given point is the right edge, so right-aligned text ends
                ' at the column's right border.
                If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat With {.Alignment = StringAlignment.Far}
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat With {.Alignment = StringAlignment.Near}
                    e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
                End If
                XPos = XPos + HDruFeldWeite
            Next Z1
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(StiftDuenn, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)


            '==============================================================================================================================
            ' Listview Items
            '==============================================================================================================================
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5
            For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                ' The height check comes before drawing, so the overflowing row is not drawn on
                ' this page. Setting HDruZ2 = HDruZ1 makes the next call start with that row, and
                ' the fonts and pens are disposed before the early exit.
                If YPos > HDruBlattHoeheGes Then        ' Abfrage, wann neue Seite !!!
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    FontUeberschrift.Dispose() : FontNormal.Dispose() : StiftDuenn.Dispose() : StiftDick.Dispose()
                    Exit Sub
                End If
120:
                XPos = HSysDruRandLinks
                ' --- Wenn Gesamtsumme, dann Anfang und Ende waagrecht einzeichnen
                LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)
                ' A Gainsboro background marks a total row, which gets a thin rule above it and a
                ' 0.4 mm shift down.
                If LVItemAnzeige.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(StiftDuenn, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.4
                End If
130:

                ' Unlike the headers, the rows include every column. A column whose scaled width
                ' is zero is skipped, so it takes no space.
                For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                    HText1 = LVItemAnzeige.SubItems(Z1).Text
                    HDruFeldWeite = (ListViewAnzeige.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    If HDruFeldWeite = 0 Then
                        Continue For
                    End If
                    If ListViewAnzeige.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat With {.Alignment = StringAlignment.Far}
                        XPos1 = (XPos + HDruFeldWeite)
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos1, YPos, SF)
                    Else
                        SF = New StringFormat With {.Alignment = StringAlignment.Near}
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
                    End If
                    XPos = XPos + HDruFeldWeite
                Next Z1
                ' --- Wenn Gesamtsumme, dann Anfang und Ende waagrecht einzeichnen
                If LVItemAnzeige.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    YPos = YPos + HDruZeilenhoehe
                    e.Graphics.DrawLine(StiftDick, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                End If
            Next HDruZ1
            ' Resets the start index so the next print or preview begins at the first item.
            HDruZ2 = 0
            FontUeberschrift.Dispose() : FontNormal.Dispose() : StiftDuenn.Dispose() : StiftDick.Dispose()
            Exit Sub

        Catch ex As Exception
            ' Err().Erl gives the last numeric label passed, for example 120 for an error inside
            ' the row loop. After the message, FileClose runs and End terminates the whole
            ' application.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".PrintDocument1PrintPage" &
                vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Forces one-account mode and rebuilds the list view before the dialog opens, so the printout
    ''' follows this mode and not the user's current radio selection.
    ''' </summary>
    Private Sub Drucken1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken1.Click
122:
        Try

            RadioObjAuEinKonto.Checked = True
            SubListViewAufbauStart()                                    ' Listview aufbauen

            ' Only whole-document printing is offered, with output to a file allowed.
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Sets HDruZ2 to 0 before Print so that an index left by an earlier run does not
                ' make the printout start in the middle of the list.
                HDruZ2 = 0
                PrintDialog1.Document = PrintDocument1
                PrintDocument1.DefaultPageSettings.Landscape = False
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Drucken1 !" &
                vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The preview dialog draws its pages by calling PrintDocument1_PrintPage. HDruZ2 is not set
    ''' here before showing, so the preview starts at whatever index the last run left, which is 0
    ''' after a completed run.
    ''' </summary>
    Private Sub Druckvorschau1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau1.Click
        RadioObjAuEinKonto.Checked = True
        SubListViewAufbauStart()                                    ' Listview aufbauen
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' Places the preview window at 10,10 with the size held in HW900 and HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        ' If the dialog returns OK, the document is sent to the printer again, with HDruZ2 set to
        ' 0 first.
        If PrintPreviewDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' All-accounts version of the preview: it works like Druckvorschau1_Click but checks
    ''' RadioObjAuAlleKonten before rebuilding the list view.
    ''' </summary>
    Private Sub DruckvorschauAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckvorschauAlle.Click
        RadioObjAuAlleKonten.Checked = True
        SubListViewAufbauStart()                                    ' Listview aufbauen
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDocument1.DefaultPageSettings.Landscape = False
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        If PrintPreviewDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' All-accounts version of Drucken1_Click, with the same dialog settings and reset of HDruZ2.
    ''' </summary>
    Private Sub DruckenAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckenAlle.Click
222:
        Try
            RadioObjAuAlleKonten.Checked = True
            SubListViewAufbauStart()                                    ' Listview aufbauen
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                HDruZ2 = 0
                PrintDialog1.Document = PrintDocument1
                PrintDocument1.DefaultPageSettings.Landscape = False
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Drucken !" &
                vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region

#Region "Listview sortieren"

    ''' <summary>
    ''' Sorts ListViewObjNr by the clicked column and marks the sort state with ▲ or ▼ as the last
    ''' character of the header text. Only columns 1 and 2 are sortable.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick

        Try
            If e.Column = 0 Then          ' Leerspalte ohne Sortierung
                Exit Sub
            End If

            ' When the list holds more items than HListViewObjNrMaxAnz, it is enlarged to full
            ' height and placed in front of the other controls.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

            '============================================================================================================================
            ' Sortierungsrichtung ▲ ▼ ermitteln, Text der anderen Überschriften bereinigen
            '============================================================================================================================
6:
            HColTextGes = ListViewObjNr.Columns(e.Column).Text                          ' Überschriftstext ohne Änderungen
7:
            ' Removes the header's last character on the assumption that it is an arrow. This
            ' trimmed value is used only in the ▲ and ▼ branches below.
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)   ' Alle Zeichen vorne bis auf das letzte
8:
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)  ' Letztes Zeichen (Sortierpfeil ▲ ▼)
            '============================================================================================================================
            ' Listview sortieren und Sortierpfeil ändern
            '============================================================================================================================
10:
            ' HSortSpalte is set before a new sorter is assigned, and assigning ListViewItemSorter
            ' makes the ListView sort at once. Column 1 uses 1 when it ends up with ▲ and 3 when
            ' it ends up with ▼; column 2 uses 2 and 5. For example, "Name" becomes "Name▲" with
            ' 1, a second click gives "Name▼" with 3, and a third gives "Name▲" with 1 again.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3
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
12:

                Case 2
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

                ' Any other column exits before the header cleanup, so the existing arrows stay as
                ' they were.
                Case Else
                    Exit Sub
            End Select
            '============================================================================================================================
            ' Sortierpfeil (Spaltenüberschriften) bei den anderen Spalten wieder zurücksetzen auf ohne Pfeil
            '============================================================================================================================
20:
            ' Removes the arrow from every header, including the clicked one. The clicked header
            ' gets its new text right afterwards, so only one header shows an arrow.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1                                           ' alle Spaltenüberschriften durchlaufen und bereinigen
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
            '============================================================================================================================
            ' Sortierpfeil (Spaltenüberschrift) bei der sortierten Spalte anzeigen
            '============================================================================================================================
110:
            ListViewObjNr.Columns(e.Column).Text = HColTextGes                                  ' Spaltenüberschrift mit Pfeil oben/unten

        Catch ex As Exception
            ' The same error path as printing: the message names this routine and the last label
            ' passed, and then the application ends.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNrColumnClick !" &
            vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region

End Class
