' Prints the manual-allocation list of this form page by page and handles the print menu, page
' setup, printer-font and help clicks, plus two list-view events. Drucken and Druckvorschau hand
' PrintDocument1 to a dialog. BeginPrint zeros the page counter SZ and the start row HDruZ2. Each
' PrintPage call then draws the address block, heading, account line and column headings, followed
' by rows from HDruZ2 until the page height is reached; it stores the next row in HDruZ2 and asks
' for another page. Layout state lives in shared H5PKonst fields (positions, widths, margins),
' which page setup converts between millimetres and hundredths of an inch. Errors are reported
' with the last numeric label passed, after which files are closed and the program ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Called once for each printed or previewed page. A page resumes at row HDruZ2 and ends either
    ''' after the last row, or as soon as the next row would pass HDruBlattHoeheGes.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        '-------------------------------------------------------------------------------
        'Ausdruck
        '-------------------------------------------------------------------------------
        Dim Fontb As Font
        Dim Fontd As Font
        Dim Stift03 As Pen = Nothing
        Dim Stift04 As Pen = Nothing

100:
        Try

            ' With no rows the handler returns without setting HasMorePages, so the job ends after
            ' this one page, which stays blank apart from the message box.
            If ListViewEhtNr.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If

            ' Portrait orientation and the shared landscape flag are set before
            ' H5PALLG2.SubDruVorbereitung runs. This handler never resets XPos or YPos itself, so
            ' each page starts from whatever positions that call leaves.
            PrintDocument1.DefaultPageSettings.Landscape = False 'immer Hochformat
            H5PKonst.HDruckenLandscape = False
            H5PALLG2.SubDruVorbereitung()

            ' From here on all coordinates, the line height HDruZeilenhoehe and the pen widths are
            ' in millimetres.
            e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter

            'Gesamtdruckweite des Listview berechnen
            H5PKonst.HDruLVWeite = 0
            H5PKonst.HDruFeldWeite = 0
            ' The total includes column 0 even though column 0 is never printed, so each printed
            ' column's share is taken from the whole list-view width.
            For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                H5PKonst.HDruLVWeite = H5PKonst.HDruLVWeite + ListViewEhtNr.Columns(Z1).Width
            Next Z1

            'Font für den Ausdruck festlegen
            Fontb = New Drawing.Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size, HausMStart.LblDruSchriftFontBold.Font.Style)

            Fontd = New Drawing.Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size, HausMStart.LblDruSchriftFontStandard.Font.Style)
            ' The pens are 0.3 mm and 0.4 mm wide. The thicker one draws the heading underline and
            ' the closing line; the thinner one draws the separators.
            Stift03 = New Pen(System.Drawing.Color.Black, 0.3)
            Stift04 = New Pen(System.Drawing.Color.Black, 0.4)

            e.Graphics.DrawString(H5PKonst.HAnwName1, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos) 'Anwender-Name1
            ' The second part of the address block sits at a fixed 110 mm from the left, beside
            ' the name lines at XPos.
            e.Graphics.DrawString(H5PKonst.HAnwPLZ + " " + H5PKonst.HAnwOrt, Fontd, System.Drawing.Brushes.Black, 110, H5PKonst.YPos) 'PLZ+Ort
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName2, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos) 'Anwender-Name2
            e.Graphics.DrawString(H5PKonst.HAnwStr, Fontd, System.Drawing.Brushes.Black, 110, H5PKonst.YPos) 'Strasse

            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwTel, Fontd, System.Drawing.Brushes.Black, 110, H5PKonst.YPos) '1. Telefon
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwEMail, Fontd, System.Drawing.Brushes.Black, 110, H5PKonst.YPos) 'e-Mail

            'Überschrift
            H5PKonst.HTextUeb1 = "Manuelle Aufteilung, Abrechnungzeitraum " & Microsoft.VisualBasic.Left(CStr(DTPManAVon.Value), 10) & " bis " & Microsoft.VisualBasic.Left(CStr(DTPManABis.Value), 10)

            ' The heading above takes the first ten characters of each date's string form, which
            ' for a dd.MM.yyyy culture format is the date without its time. The heading is placed
            ' three line heights below the address block.
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe * 3 '30.09.2008 kleiner, group.MIT sp2
            ' The heading is centred between the left margin and the date position. Example:
            ' XPosDatumSeite 170, margin 20, text width 90 gives CLng(100) \ 2 = 50 mm. The
            ' integer division drops any fraction.
            H5PKonst.XPos = CLng(H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - e.Graphics.MeasureString(H5PKonst.HTextUeb1, Fontb, 0, Drawing.StringFormat.GenericTypographic).Width) \ 2 'Mitte
            H5PKonst.XPos1 = H5PKonst.XPos
            e.Graphics.DrawString(H5PKonst.HTextUeb1, Fontb, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos) 'Überschrift
            H5PKonst.XPos = H5PKonst.XPosDatumSeite 'rechter Druckrand
            e.Graphics.DrawString(H5PKonst.HTagesDatumTTMMJJJJ, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos) 'Tagesdatum

            ' The width is measured with the same font and GenericTypographic format, so the
            ' underline starting at XPos1 is as long as the heading drawn there.
            H5PKonst.HDruStriWeite = e.Graphics.MeasureString(H5PKonst.HTextUeb1, Fontb, 0, System.Drawing.StringFormat.GenericTypographic).Width
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe

            e.Graphics.DrawLine(Stift04, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.XPos1 + H5PKonst.HDruStriWeite, H5PKonst.YPos)


            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            ' SZ is raised before it is printed, so after BeginPrint sets it to 0 the first page
            ' shows "Seite 1".
            H5PKonst.SZ += 1
            e.Graphics.DrawString("Seite " & H5PKonst.SZ, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos) 'Seite
            H5PKonst.YPos += 0.4

            'HM-Nr. ohne Seite-Nr.
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' The house line goes two line heights below the page number, at the left margin.
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe * 2 '30.09.2008 größer group.MIT pb3
            e.Graphics.DrawString("Haus Nr. " & H5PKonst.H6ObjNr & Microsoft.VisualBasic.Space(1) & H5PKonst.HObjPLZ & Microsoft.VisualBasic.Space(1) & Microsoft.VisualBasic.Trim(H5PKonst.HObjOrt) & Microsoft.VisualBasic.Space(1) & Microsoft.VisualBasic.Trim(H5PKonst.HObjStr), Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos) 'Hausbez.

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(Stift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)


            H5PKonst.YPos = H5PKonst.YPos + 1
            H5PKonst.HText1 = Nothing
            ' Sub-items 1 to 4 of each selected account row are joined with single spaces, and "%
            ' MwSt." is appended once at the end. With nothing selected, only that suffix is
            ' printed.
            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                For Z1 = 1 To 4 'HM-Konto darstellen
                    H5PKonst.HText1 = H5PKonst.HText1 & LVItemVKtoNr.SubItems(Z1).Text & Space(1)
                Next Z1
            Next LVItemVKtoNr
            H5PKonst.HText1 = H5PKonst.HText1 & "% MwSt."

            e.Graphics.DrawString(H5PKonst.HText1, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos) 'HM-Konto

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(Stift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)


            H5PKonst.YPos = H5PKonst.YPos + 1
            ' The three label texts for sum, already allocated and remainder are joined without
            ' separators, so any spacing must already be in the labels.
            H5PKonst.HText1 = LblManASu.Text & LblManABereits.Text & LblManARest.Text

            e.Graphics.DrawString(H5PKonst.HText1, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(Stift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)


            H5PKonst.YPos = H5PKonst.YPos + 1
150:
            'Spaltenüberschrift
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' Headings start at column 1. Column 0 is skipped here and in the rows, though its
            ' width still counts in HDruLVWeite.
            For Z1 = 1 To ListViewEhtNr.Columns.Count - 1
                H5PKonst.HText1 = ListViewEhtNr.Columns(Z1).Text
                '
                H5PKonst.HDruFeldWeite = (ListViewEhtNr.Columns(Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100) 'als Prozentangabe der Listview-Druckbreite
                H5PKonst.HDruFeldWeite = H5PKonst.HDruFeldWeite * 0.7 '30.09.2008 kleiner ! neu !
                '
                If ListViewEhtNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                    ' For right-aligned columns the anchor is the cell's right edge, and
                    ' StringAlignment.Far makes the text end there.
                    H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Far} 'Rechtsbündig
                    H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                    e.Graphics.DrawString(H5PKonst.HText1, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF) 'Spalte1
                Else
                    H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Near} 'Linksbündig
                    e.Graphics.DrawString(H5PKonst.HText1, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF) 'Spalte1
                End If
                'next feld
                H5PKonst.XPos = H5PKonst.XPos + H5PKonst.HDruFeldWeite
            Next Z1

            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(Stift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

            ' YPos is moved back one line height because the row loop adds a line height before
            ' each row. The first row therefore lands 0.5 mm below the heading underline.
            H5PKonst.YPos -= H5PKonst.HDruZeilenhoehe
            H5PKonst.YPos = H5PKonst.YPos + 0.5

160:
            ' The loop starts at HDruZ2: 0 on the first page, or the row that did not fit on the
            ' previous page.
            For HDruZ1 = HDruZ2 To ListViewEhtNr.Items.Count - 1
                H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
                ' Example: YPos 60 after the header, line height 5, page height 270. Rows land at
                ' 65 up to 270, so 42 rows fit; the 43rd pushes YPos to 275 and starts a new page.
                If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes Then 'neue Seite, wenn voll
                    e.HasMorePages = True
                    ' The row that did not fit becomes the start row of the next call, which
                    ' redraws the full header before it. Leaving the Try here still runs Finally,
                    ' so fonts and pens are disposed.
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If

220:
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                LVItemEhtNr = ListViewEhtNr.Items(HDruZ1)
                '
                'Hgrundfarbe
                If LVItemEhtNr.BackColor = System.Drawing.Color.Gainsboro Then
                    ' Rows with a Gainsboro background get a thin line above them and move down
                    ' 0.5 mm. This shift comes after the page-full check, so it is not counted
                    ' there.
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    e.Graphics.DrawLine(Stift03, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                    H5PKonst.YPos = H5PKonst.YPos + 0.5
                End If

230:
                ' Cells use the same width formula as the headings, so each value lines up under
                ' its heading.
                For Z1 = 1 To ListViewEhtNr.Columns.Count - 1
                    H5PKonst.HText1 = LVItemEhtNr.SubItems(Z1).Text
                    '
                    H5PKonst.HDruFeldWeite = (ListViewEhtNr.Columns(Z1).Width * 100) / H5PKonst.HDruLVWeite * (H5PKonst.HDruBlattWeiteGes / 100) 'als Prozentangabe der Listview-Druckbreite / jetzt ausrechnen
                    H5PKonst.HDruFeldWeite = H5PKonst.HDruFeldWeite * 0.7 '30.09.2008 kleiner ! neu !
                    '
240:
                    ' A column with width 0 prints nothing. Skipping the XPos advance changes
                    ' nothing, because that advance would be 0.
                    If H5PKonst.HDruFeldWeite = 0 Then Continue For 'falls Spaltenbreite auf 0 gesetzt !

250:
                    If ListViewEhtNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Far} 'Rechtsbündig
                        H5PKonst.XPos1 = H5PKonst.XPos + H5PKonst.HDruFeldWeite
                        e.Graphics.DrawString(H5PKonst.HText1, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF) 'Spalte1
252:
                    Else
                        H5PKonst.SF = New System.Drawing.StringFormat With {.Alignment = StringAlignment.Near} 'Linksbündig
                        e.Graphics.DrawString(H5PKonst.HText1, Fontd, System.Drawing.Brushes.Black, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.SF) 'Spalte1
                    End If
                    '
255:
                    'next feld
                    H5PKonst.XPos = H5PKonst.XPos + H5PKonst.HDruFeldWeite
257:
                Next Z1
258:

            Next HDruZ1

260:
            ' The 0.4 mm closing line is drawn only on the page where the last row was printed.
            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            H5PKonst.YPos += H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(Stift04, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)


            'neu
            H5PKonst.HDruZ2 = 0     '30.09.2008 Restzwischenspeicher Startzeile löschen ! pb3

        Catch ex As Exception
            ' Err.Erl returns the number of the last numeric label passed (100, 150, 160, 220 and
            ' so on), which tells which section failed. FileClose without arguments closes every
            ' open file, and End stops the program.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                ".PrintDocument1.PrintPage !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl()
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        Finally
            ' Disposal runs on every exit path, including the empty-list return, where fonts and
            ' pens are still Nothing, and the page-break return.
            If Fontb IsNot Nothing Then Fontb.Dispose()
            If Fontd IsNot Nothing Then Fontd.Dispose()
            If Stift03 IsNot Nothing Then Stift03.Dispose()
            If Stift04 IsNot Nothing Then Stift04.Dispose()
        End Try


    End Sub 'PrintDocument1.PrintPage
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    'Drucken Startmenü
    '-------------------------------------------------------------------------------
    Private Sub Drucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drucken.Click

        ' Selection and page-range printing are disabled, so each print job always covers every
        ' row of ListViewEhtNr.
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.DefaultPageSettings.Landscape = False
            ' Print raises BeginPrint, which resets SZ and HDruZ2, and then PrintPage once per
            ' page until HasMorePages stays False.
            PrintDocument1.Print()
        End If

    End Sub


    '-------------------------------------------------------------------------------
    'Drucken
    '-------------------------------------------------------------------------------
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Versand-Randleisten eingeben, Angaben in der Systemdatei 6 speichern
70:     On Error GoTo Fehler
        ' SubSys6Open runs before SubSys6GetH. The file DNr6Sys is closed at the end on both the
        ' OK and the cancel path.
        SubSys6Open()
        SubSys6GetH()
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True        ' in cm

        ' Dateninhalt in Inch umrechnen (1 Inch / 25.4 mm * 100)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        ' Same conversion as the left margin. Example: 20 mm times 3.937 is 78.74; Margins holds
        ' whole hundredths of an inch, so 79 is kept.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

80:     If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            ' in mm umrechnen
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            ' Back to millimetres: 79 times 0.254 is 20.066, which is stored as 20 in the page
            ' settings margin, and HSysDruRandLinks takes that whole value.
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' The converted margins are written only when the dialog returns OK. Cancel leaves the
            ' H* margin fields as they were.
            SubSys6PutH()
        End If

        FileClose(DNr6Sys)
        Exit Sub

Fehler:
        ' Err.Erl reports label 70 or 80, depending on whether the failure came before or after
        ' the dialog was shown.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' The shared marker HComDia1 is set to "DS" before H5PComDia1 is shown non-modally.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
20:     On Error GoTo Fehler
        ' The preview renders through PrintDocument1, so BeginPrint resets the page counter and
        ' start row for every rendering. The window is placed at 10,10 with size HW900 by HH540.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
            ' HDruZ2 is zeroed here and again by BeginPrint when Print starts.
            HDruZ2 = 0
            PrintDocument1.Print()
        End If
        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Every print job (preview or print) starts at page 1 and the first row.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0                  ' Seitenzähler
        HDruZ2 = 0              ' Index Ausgabebereich ListView
    End Sub


    Private Sub LblManABisHilfe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblManABisHilfe.Click
        ' Each help text is built line by line with vbCrLf. The popup opens at a point 100,20
        ' pixels inside the related control, converted to screen coordinates.
        H5PKonst.Hilfe = "Der bis-Monat kann von Ihnen verändert werden."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Sie können jeden beliebigen Zeitraum abrechnen."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Zum Start noch 'Anzeige neu' anklicken."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPManABis.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblManASuHilfe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblManASuHilfe.Click
        H5PKonst.Hilfe = "Das sind die Ausgaben für das gewählte HausM-Konto im Abrechnungszeitraum."
        ' The menu captions are read from HausMStart at click time, so the help names the menu as
        ' it is currently labelled.
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Den Einzelnachweis finden Sie im Programm >" & My.Forms.HausMStart.MnuAus.Text & "/" & My.Forms.HausMStart.MnuAusObjAu.Text & "<"
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Ist der Ausgaben-Summe = 0, können Sie eine manuelle Aufteilung vornehmen und die Ausgaben noch nachbuchen."
        Help.ShowPopup(Me, H5PKonst.Hilfe, LblManASu.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblManABereitsHilfe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblManABereitsHilfe.Click
        H5PKonst.Hilfe = "Dieser Betrag wurde bereits manuell aufgeteilt."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Der Restbetrag sollte am Ende der manuellen Aufteilung auf Null stehen."
        Help.ShowPopup(Me, H5PKonst.Hilfe, LblManABereits.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblManASpHilfe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LblManASpHilfe.Click
        H5PKonst.Hilfe = "Der gespeicherte Betrag erscheint in der Abrechnung."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Für alte Mieter wird der Betrag auf Null gesetzt."
        Help.ShowPopup(Me, H5PKonst.Hilfe, ButtonManASp.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub


    Private Sub ButtonManAAnzNeu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonManAAnzNeu.Click
        ' Rebuilds ListViewEhtNr for the current account and period, for example after the to-date
        ' has been changed.
        SubListViewEhtNrFuellen()
    End Sub

    Private Sub ListViewVKtoNr_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
20:
        Try

            ' Nothing happens without a selected house. An empty account list disables the input
            ' fields instead.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            If ListViewVKtoNr.Items.Count = 0 Then
                SubManAEingabefelderFalse()
                Exit Sub

            Else
                ' The event also fires when a selection is cleared, so a change that leaves
                ' nothing selected is ignored.
                If ListViewVKtoNr.SelectedItems.Count = 0 Then Exit Sub


                'Alle Pfeile löschen
                For Each LVItemVKtoNr In ListViewVKtoNr.Items
                    ' Column 0 of the account list serves as a marker: only selected rows show
                    ' "►", and all other rows are cleared.
                    If LVItemVKtoNr.Selected = False Then
                        LVItemVKtoNr.SubItems(0).Text = Nothing
                    Else
                        LVItemVKtoNr.SubItems(0).Text = "►"
                    End If
                Next

                'vkto-Daten
                For Each LVItemVKtoNr In Me.ListViewVKtoNr.SelectedItems

                    '1.Spalte
                    H5PKonst.HText1 = LVItemVKtoNr.SubItems(1).Text
                    '
                    If Not IsNumeric(H5PKonst.HText1) Then
                        MsgBox("VKtoNr falsch, interner Fehler !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                        Exit Sub
                    Else
                        ' IsNumeric rejects text, but a numeric value outside the Short range
                        ' makes CShort throw, which goes to the Catch and ends the program. If
                        ' several rows are selected, each one is validated and refilled in turn,
                        ' and the last one's values stay in HVKtoNr.
                        H5PKonst.HVKtoNr = CShort(H5PKonst.HText1)
                    End If
                    '
                    If (H5PKonst.HVKtoNr < 1) Or (H5PKonst.HVKtoNr > 99) Then
                        ' 16 is the critical-icon style. Only account numbers 1 to 99 go on to be
                        ' used as an index into TVKtoMwStProz.
                        MsgBox("HausM-Konto-Nr. von 1 - 99 !", 0 + 16, H5PKonst.HProgBez)
                        Exit Sub
                    End If

                    'MenüText ändern
                    MnuAnzObjAu.Text = "Zahlungen für das Konto Nr. " & H5PKonst.HVKtoNr & " anzeigen"

                    'den MwSt.-Eckstein ermitteln
                    H5PKonst.HTVKtoMwStProz = H5PKonst.TVKtoMwStProz(H5PKonst.HVKtoNr)

                    'ListView für Zahlungen füllen
                    SubListViewEhtNrFuellen()
                Next

                '
                'Mauszeigerform normal
                '---------------------
                Me.Cursor = Cursors.Default

            End If


        Catch ex As Exception
            ' The same error path as printing: the message, all files closed, program ended.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                ".ListViewVKtoNr.Selected, Fehlerzeile = " & VB.Information.Err.Erl()
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub


    ''' <summary>
    ''' Clicking a supported column header cycles an arrow at the end of its caption and re-sorts
    ''' ListViewObjNr with a new CompareByColumnA, after HSortSpalte has been set.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        '-----------------------------------------------------------------------
        '    Spalten per Klick zum Sortieren (wie im Explorer) ihrer Inhalte ob
        ' als Text oder Zahl sortieren.
        '-----------------------------------------------------------------------

        Try

            ' Column 0 never sorts and its caption is left unchanged.
            If eventArgs.Column = 0 Then Exit Sub

            'TRIAL VERSION
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ' Once there are more than HListViewObjNrMaxAnz items, the list grows to
                ' HListViewObjNrHoeheVoll and is brought in front of overlapping controls.
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
            'TRIAL VERSION

            '
            'Spaltentext mit den Pfeilen holen
6:
            H5PKonst.HColTextGes = ListViewObjNr.Columns(eventArgs.Column).Text

            'Spaltentext mit den Pfeilen intern löschen
7:
            ' Example: "Name▲" gives "Name" here and "▲" on the next line. For a caption without
            ' an arrow, the last real character is dropped, but this value is used only in the
            ' arrow branches.
            H5PKonst.HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)

            'letztes Zeichen als Pfeil feststellen
8:
            H5PKonst.HColZeichenRechts = Microsoft.VisualBasic.Right(H5PKonst.HColTextGes, 1)

            'Sortierspalte feststellen u. in ein Feld schreiben.Mit verschiedenen Formen arbeiten
            ' Abhängig von dem gewählten Spaltenkopf wird nach Comparer (vergleichend)...aufgerufen,
            ' HSortFeld(x) muss bei 0 beginnen !
            'HSortFeldart(x) kann bei 1 beginnen !
            '------------------------------------------------------------------------------------
10:
            ' Per column there are three states: no arrow or ▼ leads to ▲ with the primary sort
            ' column; ▲ leads to ▼ with an alternative sort column.
            Select Case eventArgs.Column
                '---------------------------------------------------
                'Spalte Name, Wohnungs-Nr.
                Case 1
                    ' Column 1 sorts by HSortSpalte 1 on the first click and after ▼, and by
                    ' HSortSpalte 3 after ▲.
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            'Rückwärtssortierung nach Name
                            H5PKonst.HSortSpalte = 3 'Name
                            ' Assigning ListViewItemSorter makes the ListView sort at once, so
                            ' HSortSpalte is always set before the assignment.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 1 'Wohnungs-Nr.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 1 'Wohnungs-Nr.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
12:

                    '------------------------------------------------------------------------------------------
                    'Spalte StrNam, Hausbezeichnung
                Case 2
                    ' Column 2 sorts by HSortSpalte 2 on the first click and after ▼, and by
                    ' HSortSpalte 5 after ▲.
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            'Rückwärtssortierung nach Hausnummer
                            H5PKonst.HSortSpalte = 5 'Konto-Nr.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 2 'Hausbezeichnung
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 2 'Hausbezeichnung
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select

                    '!--------------------------------------------------------------------------------------------
                    'Spalte MWSt.
                Case 7
                    ' Column 7 sorts by HSortSpalte 10 on the first click and after ▼, and by
                    ' HSortSpalte 13 after ▲.
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            'Rückwärtssortierung nach HM-Konto
                            H5PKonst.HSortSpalte = 13
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 10
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select

                ' Other columns neither sort nor change any caption.
                Case Else
                    Exit Sub
            End Select

            '       sortiert nach Spalte HSortSpalte als Text oder Zahl

            'Alle Pfeile stoppen
20:
            ' Every trailing ▲ or ▼ is removed from every header, so at most one column shows an
            ' arrow afterwards.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                H5PKonst.HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                H5PKonst.HSortSpalte2 = Microsoft.VisualBasic.Right(H5PKonst.HSortSpalte1, 1) 'Pfeil holen
                If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then
                    H5PKonst.HSortSpalte1 = Microsoft.VisualBasic.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = H5PKonst.HSortSpalte1 'A.._Feldname u. Pfeil zurückschreiben
                End If
            Next

110:
            ' The new caption replaces the one just stripped. Example: clicking "Name▲" ends with
            ' "Name▼", and every other header is left without an arrow.
            ListViewObjNr.Columns(eventArgs.Column).Text = H5PKonst.HColTextGes

        Catch ex As Exception
            ' Err.Erl gives the last numbered label (6, 7, 8, 10, 12, 20 or 110) reached before
            ' the failure.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                ".ListViewObjNrColumnClick !" & vbCrLf & "Fehlerzeile = " & VB.Information.Err.Erl()
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
