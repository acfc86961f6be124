Option Strict Off
Option Explicit On

Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Print raises BeginPrint once and then PrintPage once for each page, for as long as
    ''' HasMorePages is set.
    ''' </summary>
    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click
111:    Try
            ' The dialog is tied to PrintDocument1 on every click, so the printer chosen there is
            ' the one Print uses.
            PrintDialog1.Document = PrintDocument1
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False

            ' Cancel prints nothing. HDruZ2 is reset here and again in BeginPrint.
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                HDruZ2 = 0              ' Index Ausgabebereich ListView
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Versand-Randleisten eingeben, Angaben in der Systemdatei 6 speichern
70:     Try
            ' The margins are read in millimetres from system file 6, which stays open until
            ' FileClose(DNr6Sys) below.
            SubSys6Open()                                           '   SysDat6 eröffnen
            SubSys6GetH()                                           '   SysDat6 lesen
            PageSetupDialog1.Document = PrintDocument1
            PageSetupDialog1.AllowOrientation = False
            PageSetupDialog1.AllowMargins = True
            PageSetupDialog1.AllowPaper = True
            PageSetupDialog1.AllowPrinter = False
            ' The dialog shows centimetres but reads and returns hundredths of an inch.
            PageSetupDialog1.EnableMetric = True        ' in cm

            ' Dateninhalt in Inch umrechnen !
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748     '  in Inch 1 Inch / 25.4 mm * 100
            ' 3.937007874015748 is 100 / 25.4, turning millimetres into hundredths of an inch. For
            ' example, 20 mm × 3.937 = 78.74, which is stored as 79 in the integer margin.
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
            PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

80:         If PageSetupDialog1.ShowDialog = DialogResult.OK Then
                ' Hundredths of an inch times 0.254 give millimetres, rounded into the margins.
                PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254   '  in mm umrechnen
                ' After OK the margin goes back the other way: 79 × 0.254 = 20.066, stored as 20
                ' mm. PrintPage uses these millimetre values directly as positions, because it
                ' draws with PageUnit Millimeter.
                HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

                PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
                HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

                PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
                HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

                PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
                HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
                ' Written back only on OK, so Cancel leaves system file 6 unchanged.
                SubSys6PutH()                                       '   SysDat6 rückschreiben
            End If

            ' Closes file 6 on both paths; the Catch closes all files instead.
            FileClose(DNr6Sys)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sets HComDia1 to "DS", then shows H5PComDia1 without waiting for it (Show, not ShowDialog).
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
20:     Try
            PrintPreviewDialog1.Document = PrintDocument1
            ' The preview window opens at 10,10 with size HW900 by HH540.
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

            ' The preview itself renders through the same BeginPrint and PrintPage handlers. Print
            ' runs only if the dialog returns OK.
            If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                HDruZ2 = 0              ' Index Ausgabebereich ListView
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Page counter and first row are reset for every print job, so a print after the preview
        ' starts again at page 1 and row 0.
        SZ = 0                          '   Seitenzähler
        HDruZ2 = 0              ' Index Ausgabebereich ListView
    End Sub

    ''' <summary>
    ''' Prints the shown dates under the heading HTextUeb1 (checked option and its date): the
    ''' administrator's address, the heading with date and page, for the marked house the house,
    ''' then the visible columns in their share of the list width and the rows page by page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each call draws one page and keeps HDruZ2 and SZ between calls; BeginPrint resets both
        ' at the start of each job.
        Dim DruckFontfett, DruckFontmager As Font
        Try
10:         If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' The heading is the checked option with its date.
            HTextUeb1 = Nothing
            ' The two options share GroupBox1, so at most one is checked. With neither checked,
            ' HTextUeb1 stays Nothing.
            If RadioTermigO.Checked = True Then HTextUeb1 = RadioTermigO.Text & Format(DTPTermigOBis.Value, "dd.MM.yyyy")
            If RadioTermiaO.Checked = True Then HTextUeb1 = RadioTermiaO.Text & Format(DTPTermiaOBis.Value, "dd.MM.yyyy")

20:         PrintDocument1.DefaultPageSettings.Landscape = False                    '   Hochformat = False
            HDruckenLandscape = False
            SubDruVorbereitung()                    '   Druck-Vorbereitung
            ' From here on, every coordinate is in millimetres: the margins, the fixed address
            ' column at 110, and the 0.5, 1.5 and 2 steps.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            HDruLVWeite = 0
            HDruFeldWeite = 0
            ' Hidden columns add 0, so HDruLVWeite is the sum of the visible widths, which is the
            ' base for each column's share.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewAnzeige.Columns.Item(Z1).Width
            Next

            DruckFontfett = New Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size,
                                     HausMStart.LblDruSchriftFontBold.Font.Style)
            DruckFontmager = New Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size,
                                      HausMStart.LblDruSchriftFontStandard.Font.Style)

30:         e.Graphics.DrawString(HAnwName1, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)   '   Briefkopf Absender
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwTel, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwEMail, DruckFontmager, System.Drawing.Brushes.Black, 110, YPos)

            YPos = YPos + (HDruZeilenhoehe * 3)                 ' 3 Zeilen nach unten gehen

            ' The heading is centred between the left margin and the date position.
            XPos = CLng(((XPosDatumSeite + HSysDruRandLinks) - e.Graphics.MeasureString(HTextUeb1, DruckFontfett, 0, StringFormat.GenericTypographic).Width)) \ 2     '   zentrieren
            XPos1 = XPos            ' für Unterstreichung übernehmen
            e.Graphics.DrawString(HTextUeb1, DruckFontfett, System.Drawing.Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite                   '   Lage rechts in der Überschrift
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)   '   Ausdruck Tagesdatum
            ' GenericTypographic measures without padding, so the underline is exactly as long as
            ' the heading.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, DruckFontfett, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.4F), XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            XPos = XPosDatumSeite
            ' SZ keeps counting across PrintPage calls, so the second page prints "Seite 2".
            SZ = SZ + 1
            e.Graphics.DrawString("Seite " & CStr(SZ), DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)

40:         XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe + 2
            ' Full-width rule; HDruBlattWeiteGes is the printable width in millimetres.
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.3F), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            YPos = YPos + 0.5
            ' The dates of the marked house are headed by that house; the dates of all houses
            ' name the street in each row.
            If RadioTermigO.Checked = True Then
                YPos = YPos + 1.5
                e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), DruckFontmager, System.Drawing.Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe
                e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.3F), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                YPos = YPos + 0.5
            End If

            XPos = HSysDruRandLinks                                     '   Kopfleisten ausdrucken
50:         For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Hidden columns (width 0) are not printed, so HDruLVWeite is never 0 here.
                If ListViewAnzeige.Columns.Item(Z1).Width = 0 Then Continue For
                HText1 = ListViewAnzeige.Columns.Item(Z1).Text
                ' Column share in millimetres. With widths 100, 300, 0 and 100, HDruLVWeite is
                ' 500; on a 180 mm sheet, 100 × 100 / 500 = 20, × 1.8 = 36 mm, the 300 column gets
                ' 108 mm, and the total is 180.
                HDruFeldWeite = (((ListViewAnzeige.Columns.Item(Z1).Width * 100) / HDruLVWeite) * (HDruBlattWeiteGes / 100))
                ' Right-aligned columns are drawn from their field's right edge with
                ' StringAlignment.Far, so numbers line up on the right.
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
                XPos = XPos + HDruFeldWeite
            Next

            XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.3F), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            ' YPos steps back one row because the row loop adds a row height before drawing each
            ' row. The first row thus lands 0.5 mm below the rule.
            YPos = YPos - HDruZeilenhoehe
            YPos = YPos + 0.5

            ' HDruZ2 is the first row of this page; the row that no longer fits starts the next.
100:        For HDruZ1 = HDruZ2 To ListViewAnzeige.Items.Count - 1
                YPos = YPos + HDruZeilenhoehe
                ' The check comes after advancing. With a row height of 5 and a limit of 270 + 8 =
                ' 278, YPos 276 becomes 281, so that row is not drawn and the next page starts
                ' with it.
                If YPos > HDruBlattHoeheGes + 8 Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1         '   Blockende
                    Exit Sub
                End If

120:            XPos = HSysDruRandLinks
                LVItemAnzeige = ListViewAnzeige.Items(HDruZ1)

130:            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                    If ListViewAnzeige.Columns.Item(Z1).Width = 0 Then Continue For
                    ' SubItems(Z1) pairs with column Z1, so every row needs at least as many
                    ' subitems as there are columns.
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
                    XPos = XPos + HDruFeldWeite
                Next
            Next

200:        XPos = HSysDruRandLinks
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.4F), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

        Catch ex As Exception
            ' Err.Erl gives the last label passed (10 to 200), showing which stage of the page
            ' layout failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage, Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
