' Drives a form that shows rows in ListViewAnzeige and prints them. Selecting an entry in
' ListViewEhtNr reads that unit's master record to label a menu item, then rebuilds the display.
' The print and preview handlers share PrintDocument1: BeginPrint resets the page counter SZ and
' the resume index HDruZ2, and PrintPage then draws a letterhead, a centred title, the column
' headers and as many rows as fit, resuming from HDruZ2 on each further page. Page margins are
' kept in millimetres in system file 6 and converted to and from the dialog's hundredths of an
' inch. Each error handler shows a message, closes all open files and ends the program.
Imports System.Drawing.Printing
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the selection changes, including when it is cleared, so both guards below
    ''' return early for an empty list or an empty selection.
    ''' </summary>
    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        '   Anzeige der Einheiten eines Hauses
122:    On Error GoTo Fehler

        If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub


144:    For Each LVItemEhtNr In ListViewEhtNr.Items
            ' Marks only the selected row with an arrow in the first column and blanks every other
            ' row, so the marker follows the selection.
            If Not LVItemEhtNr.Selected Then
                LVItemEhtNr.SubItems(0).Text = Nothing
            Else
                LVItemEhtNr.SubItems(0).Text = "►"
            End If
        Next

166:    For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            ' The last column holds the record number of the unit; a non-numeric key skips the
            ' lookup and leaves the menu entry as it was.
            HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text        ' Key
            If IsNumeric(HText1) Then                                           ' Satz-Nr
                HEhtSatzNr = CInt(HText1)
                ' The file is opened, read and closed within each pass, so no handle on DNr6Eht
                ' stays open after this handler.
                SubEhtOpen()                                                    '   Einheiten Stammdaten eröffnen
                SubEhtGetH()                                                    '   Einheiten Stammdaten lesen

                FileClose(DNr6Eht)                                              '   Einheiten Stammdaten schließen
                ' Builds the menu caption from the two unit numbers and the trimmed code, for
                ' example 12, 3 and "ABC" give "12 / 3  ABC".
                HText2 = CStr(HEhtNr1) & " / " & CStr(HEhtNr2) & Space(2) & Trim(HEhtAlphaCode)
                MnuAnzEhtStamm.Enabled = True
                MnuAnzEhtStamm.Text = "Stammdaten für den Mieter Nr. " & HText2 & " anzeigen"
            End If
        Next

        ' If per-tenant mode is not active, this only switches the radio option and returns
        ' without building the display. The list is rebuilt directly only when that option was
        ' already selected.
        If RadioBuLoeMieter.Checked = False Then
            RadioBuLoeMieter.Checked = True         ' verschiedene Index-Nr. ListViewAnzeige
            Exit Sub
        End If

        SubBuLoeListViewAufbauStart()               '   BuLoe-Anzeige aufbauen

        Exit Sub
' Err.Erl reports the last numeric label passed before the error. FileClose with no argument
' closes every open file, and End then stops the whole program.
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.SelectedIndexChanged !" & vbNewLine _
        & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' The hover colours for all three radio options come from labels on HausMStart. Enter, Leave
    ''' and MouseLeave below follow the same pattern for each option.
    ''' </summary>
    Private Sub RadioBuLoeAlle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeAlle.Leave
        RadioBuLoeAlle.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioBuLoeAlle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeAlle.MouseEnter
        RadioBuLoeAlle.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioBuLoeMieter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeMieter.Leave
        RadioBuLoeMieter.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioBuLoeMieter_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeMieter.MouseEnter
        RadioBuLoeMieter.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioBuLoeHaus_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeHaus.Leave
        RadioBuLoeHaus.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioBuLoeHaus_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeHaus.MouseEnter
        RadioBuLoeHaus.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioBuLoeAlle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeAlle.MouseLeave
        RadioBuLoeAlle.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioBuLoeMieter_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeMieter.MouseLeave
        RadioBuLoeMieter.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub RadioBuLoeHaus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBuLoeHaus.MouseLeave
        RadioBuLoeHaus.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click

111:    On Error GoTo Fehler
        ' The dialog is bound to the same PrintDocument1 used by preview and page setup, so
        ' margins set there apply here. Selection and page-range printing are turned off, so the
        ' whole list is printed.
        PrintDialog1.Document = PrintDocument1
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = False

        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            ' Sets the resume index to 0 so printing starts at the first row. BeginPrint also
            ' resets it before the first page.
            HDruZ2 = 0              ' Index Ausgabebereich ListView
            PrintDocument1.Print()
        End If

        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' Opens and reads system file 6 so the stored margins are loaded into the HSysDruRand fields
    ''' before the dialog shows them. The file is closed at the end whether or not the user
    ''' confirms.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Versand-Randleisten eingeben, Angaben in der Systemdatei 6 speichern
70:     On Error GoTo Fehler
        SubSys6Open()                                           '   SysDat6 eröffnen
        SubSys6GetH()                                           '   SysDat6 lesen
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True        ' in cm

        ' Dateninhalt in Inch umrechnen !
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748     '  in Inch 1 Inch / 25.4 mm * 100 = 3.937007874015748 ')
        ' PageSettings margins are in hundredths of an inch. Multiplying millimetres by 100/25.4
        ' converts them, so 20 mm becomes 78.74, stored as the integer 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

80:     On Error GoTo Fehler
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            ' Converts back to millimetres by multiplying by 0.254 and writes that value into the
            ' dialog's own margins before copying it to the field. For example, 79 becomes 20.066,
            ' stored as 20.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254   '  in mm umrechnen
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' The margins are written back to system file 6 only when the dialog is confirmed with
            ' OK. On Cancel, the stored values stay unchanged.
            SubSys6PutH()                                       '   SysDat6 rückschreiben
        End If

        FileClose(DNr6Sys)
        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' Sets the shared value HComDia1 to "DS" before opening H5PComDia1.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

20:     On Error GoTo Fehler
        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window is placed at 10,10 and sized by the shared width and height values
        ' HW900 and HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        ' Printing happens only if the preview dialog returns OK. The preview itself already runs
        ' BeginPrint and PrintPage to render the pages.
        If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
            HDruZ2 = 0              ' Index Ausgabebereich ListView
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
    ''' Runs once per print or preview job before the first page. Resetting SZ and HDruZ2 here makes
    ''' every job start at page 1 and row 0, even after an earlier job ended partway through.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        SZ = 0                          '   Seitenzähler
        HDruZ2 = 0              ' Index Ausgabebereich ListView

    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        On Error GoTo Fehler
        ' With no rows, each call shows the message and returns without drawing or setting
        ' HasMorePages, so the job ends after this page. The fonts are not created yet, so there
        ' is nothing to dispose.
        If ListViewAnzeige.Items.Count = 0 Then
            MsgBox("Keine Zeilen zum Druck vorhanden !", 64 + 0, HProgBez)
            Exit Sub
        End If


20:     On Error GoTo Fehler
        PrintDocument1.DefaultPageSettings.Landscape = False                    '   Hochformat = False
        HDruckenLandscape = False

        ' Called before the page unit is set to millimetres. After that, all positions, the line
        ' height and the margin values below are treated as millimetres.
        SubDruVorbereitung()                    '   Druck-Vorbereitung

        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        HDruLVWeite = 0
        HDruFeldWeite = 0
        Dim DruckFontfett, DruckFontmager As Font
        ' Sums the screen widths of all columns, including hidden ones of width 0. Each printed
        ' column gets its share of this total.
        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns.Item(Z1).Width
        Next

        ' Builds new Font objects from the fonts on HausMStart's labels. They are disposed on both
        ' exits, at a page break and at the end of the list.
        DruckFontfett = New Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size, _
                                 HausMStart.LblDruSchriftFontBold.Font.Style)
        DruckFontmager = New Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size, _
                                  HausMStart.LblDruSchriftFontStandard.Font.Style)

30:     On Error GoTo Fehler                '   Briefkopf Absender
        ' The letterhead starts at the current XPos and YPos. The second column of the letterhead
        ' is fixed at 110 mm.
        e.Graphics.DrawString(HAnwName1, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwName2, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HAnwStr, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)

        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwTel, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)

        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawString(HAnwEMail, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)

        ' The title combines the HausMStart menu caption with the text of whichever radio option
        ' is checked.
        HTextUeb1 = HausMStart.MnuBuchLoe.Text & "," & Space(1)
        If RadioBuLoeAlle.Checked = True Then HTextUeb1 = HTextUeb1 & RadioBuLoeAlle.Text
        If RadioBuLoeMieter.Checked = True Then HTextUeb1 = HTextUeb1 & RadioBuLoeMieter.Text
        If RadioBuLoeHaus.Checked = True Then HTextUeb1 = HTextUeb1 & RadioBuLoeHaus.Text

        YPos = YPos + (HDruZeilenhoehe * 3)                 ' 3 Zeilen nach unten gehen

        ' Centres the bold title between the left margin and the date column. For example, with
        ' XPosDatumSeite 170, a margin of 20 and a text width of 60, the start is (190 - 60) \ 2 =
        ' 65; the integer division drops fractions.
        XPos = CLng(((XPosDatumSeite + HSysDruRandLinks) - e.Graphics.MeasureString(HTextUeb1, DruckFontfett, 0, StringFormat.GenericTypographic).Width)) \ 2     '   zentrieren
        ' Keeps the title start so the underline below can begin at the same X position.
        XPos1 = XPos            ' für Unterstreichung übernehmen

        e.Graphics.DrawString(HTextUeb1, DruckFontfett, System.Drawing.Brushes.Black, XPos, YPos)

        XPos = XPosDatumSeite                   '   Lage rechts in der Überschrift
        e.Graphics.DrawString(HTagesDatumTTMMJJJJ, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)   '   Ausdruck Tagesdatum

        HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, DruckFontfett, 0, StringFormat.GenericTypographic).Width

        YPos = YPos + HDruZeilenhoehe
        DruckLinie(e.Graphics, 0.4F, XPos1, YPos, XPos1 + HDruStriWeite, YPos)

        XPos = XPosDatumSeite
        ' SZ is incremented once per call, so each further page, entered through HasMorePages,
        ' prints the next number.
        SZ = SZ + 1
        e.Graphics.DrawString("Seite " & CStr(SZ), DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)

40:     On Error GoTo Fehler
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe + 2
        ' Draws a rule across the full printable width from the left margin, then moves half a
        ' millimetre down so the header text does not touch it.
        DruckLinie(e.Graphics, 0.3F, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos + 0.5

        XPos = HSysDruRandLinks

        ' neue Überschrift wegen Datum
        XPos = HSysDruRandLinks                                     '   Kopfleisten ausdrucken  
        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
            ' Columns hidden with width 0 are skipped and take no space on paper.
            If ListViewAnzeige.Columns.Item(Z1).Width = 0 Then Continue For
            HText1 = ListViewAnzeige.Columns.Item(Z1).Text
            ' Scales a column to paper as its percentage of the total width times the printable
            ' width. For example, 150 of 600 is 25%, and with a 180 mm page width that gives 45
            ' mm.
            HDruFeldWeite = (((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100))

            ' Right-aligned columns are drawn with far alignment at the column's right edge, so
            ' numbers line up on paper as they do on screen.
            If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New StringFormat
                SF.Alignment = StringAlignment.Far
                XPos1 = XPos + HDruFeldWeite
                e.Graphics.DrawString(HText1, DruckFontmager, System.Drawing.Brushes.Black, XPos1, YPos, SF)
            Else
                SF = New StringFormat
                SF.Alignment = StringAlignment.Near
                e.Graphics.DrawString(HText1, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos, SF)
            End If
            SF.Dispose()
            XPos = XPos + HDruFeldWeite
        Next

        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe

        DruckLinie(e.Graphics, 0.3F, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        ' Moves back up one line so that the increment at the top of the row loop places the first
        ' row directly under the header rule.
        YPos = YPos - HDruZeilenhoehe
        YPos = YPos + 0.5

        ' Starts at HDruZ2, which is 0 on the first page and, on later pages, the first row that
        ' did not fit before.
        For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
            YPos = YPos + HDruZeilenhoehe
            ' When the next row would pass the page height plus 8 mm, this stores the current row
            ' as the resume point and requests another page. That row was not drawn, so it is
            ' printed first on the next page, after the letterhead and headers are drawn again.
            If YPos > HDruBlattHoeheGes + 8 Then
                DruckFontfett.Dispose() : DruckFontmager.Dispose()
                e.HasMorePages = True
                HDruZ2 = HDruZ1         '   Blockende 
                Exit Sub
            End If

120:        On Error GoTo Fehler

            XPos = HSysDruRandLinks
            LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)
            ' Rows coloured WhiteSmoke or Gainsboro get a rule above them. Gainsboro rows also get
            ' a heavier rule below, drawn after their cells.
            If LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke Or LVItemAnzeige.BackColor = System.Drawing.Color.Gainsboro Then
                XPos = HSysDruRandLinks
                DruckLinie(e.Graphics, 0.3F, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                YPos = YPos + 0.5
            End If

130:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                If ListViewAnzeige.Columns.Item(Z1).Width = 0 Then Continue For
                ' Reads the sub-item at the same index as the column, so every row needs as many
                ' sub-items as there are columns.
                HText1 = LVItemAnzeige.SubItems(Z1).Text
                HDruFeldWeite = (((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100))

                If ListViewAnzeige.Columns.Item(Z1).TextAlign = HorizontalAlignment.Right Then
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Far
                    XPos1 = XPos + HDruFeldWeite
                    e.Graphics.DrawString(HText1, DruckFontmager, System.Drawing.Brushes.Black, XPos1, YPos, SF)
                Else
                    SF = New StringFormat
                    SF.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(HText1, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos, SF)
                End If
                SF.Dispose()
                XPos = XPos + HDruFeldWeite
            Next
            If LVItemAnzeige.BackColor = System.Drawing.Color.Gainsboro Then
                XPos = HSysDruRandLinks
                YPos = YPos + HDruZeilenhoehe
                DruckLinie(e.Graphics, 0.5F, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                YPos = YPos + 1
            End If
        Next

        ' After the last row, draws the closing rule one line below it, then restores YPos in the
        ' same way as after the headers.
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        DruckLinie(e.Graphics, 0.4F, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos - HDruZeilenhoehe
        YPos = YPos + 0.5

        ' LVItemAnzeige still holds the last row drawn, so a Gainsboro final row gets one more
        ' heavy rule here.
        If LVItemAnzeige.BackColor = System.Drawing.Color.Gainsboro Then
            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            DruckLinie(e.Graphics, 0.5F, XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 1
        End If

        DruckFontfett.Dispose() : DruckFontmager.Dispose()
        Exit Sub                    ' Ende der internen Druckroutine

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage, Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    ''' <summary>
    ''' Creates a black pen of the given width for a single line and disposes of it right away. The
    ''' width is measured in the graphics' current page unit, which is millimetres during PrintPage.
    ''' </summary>
    Private Sub DruckLinie(ByVal g As System.Drawing.Graphics, ByVal Breite As Single, ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single)
        Using P As New System.Drawing.Pen(System.Drawing.Color.Black, Breite)
            g.DrawLine(P, X1, Y1, X2, Y2)
        End Using
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
33:     On Error GoTo Fehler

        ' Closes every open file before closing this form and opening the per-house journal.
        FileClose()
        Close()                         ' Form H5PBuLoe schliessen
        H5PJourHaus.Show()             '   Mieter: Journal Objekt

        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
30:     On Error GoTo Fehler

        ' Closes all files and this form before showing the overall journal, so the journal form
        ' starts with no files left open by this one.
        FileClose()
        Me.Close()                        ' Form H5PBuLoe schliessen
        H5PJourAlle.Show()              '   Mieter: Journal gesamt

        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourAlle" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        On Error GoTo Fehler

        ' The house number is read from the second column of each selected row in ListViewObjNr.
        If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

20:     For Each LVItemObjNr In ListViewObjNr.SelectedItems
            If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' CShort raises an error for numeric text outside its range, such as 40000, which
            ' leads to the error handler rather than to the 1 to 999 check below.
            H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' The house number and the caller tag "BuLoe" are passed through shared values. This
            ' form is disabled while H5PObj1Anz is shown, and this code never re-enables it.
            HUebergabeObjNr = H6ObjNr                   ' von hier übergeben
133:        HAufrufObj1Anz = "BuLoe"
            Enabled = False
            H5PObj1Anz.Show()                           ' Objekt-Stammdaten anzeigen
        Next

        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzStObj" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End

    End Sub
End Class
