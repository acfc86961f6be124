Option Strict Off
Option Explicit On
Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

#Region "Drucken Kontenliste"
    ''' <summary>
    ''' Prints the account list (HDruKZ "KTO") as the siblings print their lists (H5PManA): letterhead,
    ''' heading with date and page, column heads, one line per account; a full page continues on the
    ''' next one from row HDruZ2. Columns of width 0 (sort keys) are not printed.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both fonts are built anew on every page from the main window's printer font labels.
        Dim Fontb As Font
        Dim Fontd As Font
100:
        Try
            ' With no rows the message shows and HasMorePages stays False, so no further page is
            ' requested.
            If ListViewVKtoNr.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' Portrait is forced on every page, and HDruckenLandscape is set to match before
            ' SubDruVorbereitung runs.
            PrintDocument1.DefaultPageSettings.Landscape = False 'immer Hochformat
            HDruckenLandscape = False
            SubDruVorbereitung()
            ' From here on every coordinate is in millimetres, such as the fixed second column at
            ' 110.
            e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter
            ' HDruLVWeite is the sum of columns 1 to 10; column 0 is left out and the five hidden
            ' sort columns add 0. Say the visible widths were 45, 165, 290, 90 and 250: the sum is
            ' 840.
            HDruLVWeite = 0
            For Z1 = 1 To ListViewVKtoNr.Columns.Count - 1
                HDruLVWeite = HDruLVWeite + ListViewVKtoNr.Columns(Z1).Width
            Next Z1
            Fontb = New Drawing.Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size, HausMStart.LblDruSchriftFontBold.Font.Style)
            Fontd = New Drawing.Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size, HausMStart.LblDruSchriftFontStandard.Font.Style)
120:
            'Briefkopf Hausverwaltung
            e.Graphics.DrawString(HAnwName1, Fontd, Brushes.Black, XPos, YPos)
            ' The second letterhead column starts at 110 mm.
            e.Graphics.DrawString(HAnwPLZ + " " + HAnwOrt, Fontd, Brushes.Black, 110, YPos)
            YPos += HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, Fontd, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, Fontd, Brushes.Black, 110, YPos)
            YPos += HDruZeilenhoehe
            e.Graphics.DrawString(HAnwTel, Fontd, Brushes.Black, 110, YPos)
            YPos += HDruZeilenhoehe
            e.Graphics.DrawString(HAnwEMail, Fontd, Brushes.Black, 110, YPos)
130:
            'Überschrift, Tagesdatum, Seite
            HTextUeb1 = "HausM-Konten für alle Häuser"
            YPos += HDruZeilenhoehe * 3
            ' The heading is centred on the midpoint between the left margin and XPosDatumSeite.
            ' Example: margin 20, XPosDatumSeite 160 and a heading 60 wide give (160 + 20 − 60) \
            ' 2 = 60, so it spans 60 to 120 around 90.
            XPos = CLng(XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, Fontb, 0, Drawing.StringFormat.GenericTypographic).Width) \ 2 'Mitte
            ' XPos1 keeps the heading's start for the underline drawn one line lower.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, Fontb, Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, Fontd, Brushes.Black, XPos, YPos)
            ' The measured width gives the underline the heading's length.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, Fontb, 0, Drawing.StringFormat.GenericTypographic).Width
            YPos += HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            ' SZ is raised on every page and printed under the date as "Seite n".
            SZ += 1
            e.Graphics.DrawString("Seite " & SZ, Fontd, Brushes.Black, XPos, YPos)
            YPos += HDruZeilenhoehe * 2
150:
            'Spaltenüberschrift
            SubVKto1DruZeile(e.Graphics, Fontb, Nothing)
            YPos += HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.3), HSysDruRandLinks, YPos, HSysDruRandLinks + HDruBlattWeiteGes, YPos)
            ' YPos goes back one line plus 0.5, so the loop's first step lands half a millimetre
            ' below the rule.
            YPos = YPos - HDruZeilenhoehe + 0.5
160:
            ' HDruZ2 is 0 on the first page and, on the following ones, the row where the last
            ' page stopped.
            For HDruZ1 = HDruZ2 To ListViewVKtoNr.Items.Count - 1
                YPos += HDruZeilenhoehe
                ' The check comes before printing, so the row that does not fit opens the next
                ' page; HasMorePages makes PrintDocument1 raise PrintPage again.
                If YPos > HDruBlattHoeheGes Then 'neue Seite, wenn voll
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If
                SubVKto1DruZeile(e.Graphics, Fontd, ListViewVKtoNr.Items(HDruZ1))
            Next HDruZ1
260:
            YPos += HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), HSysDruRandLinks, YPos, HSysDruRandLinks + HDruBlattWeiteGes, YPos)
            ' After the last row HDruZ2 goes back to 0, so the next print run starts with the
            ' first row.
            HDruZ2 = 0     'Restzwischenspeicher Startzeile löschen
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' One printed line at YPos: the column heads (item Nothing) or the subitems of an account,
    ''' each column as wide on paper as its share of the visible list width; right-aligned columns
    ''' stay right-aligned.
    ''' </summary>
    Private Sub SubVKto1DruZeile(ByVal HGraphics As Graphics, ByVal HFont As Font, ByVal HItem As ListViewItem)
        ' Each line starts at the left margin, and XPos moves right column by column.
        XPos = HSysDruRandLinks
        For Z1 = 1 To ListViewVKtoNr.Columns.Count - 1
            ' A column's paper width is its share of HDruLVWeite: with the sum 840 and a line of
            ' 180 mm, a column 165 wide gets 165 × 180 / 840 ≈ 35.4 mm.
            HDruFeldWeite = ListViewVKtoNr.Columns(Z1).Width * HDruBlattWeiteGes / HDruLVWeite
            ' Hidden columns give 0 and are skipped without moving XPos.
            If HDruFeldWeite = 0 Then Continue For 'Sortierspalten
            If HItem Is Nothing Then
                HText1 = ListViewVKtoNr.Columns(Z1).Text
            Else
                ' SubItems(Z1) is the cell of column Z1, since subitem 0 is the item's own text.
                HText1 = Trim(HItem.SubItems(Z1).Text)
            End If
            ' Right-aligned columns are drawn with Far alignment at the column's right edge, so
            ' numbers end flush at XPos + HDruFeldWeite.
            If ListViewVKtoNr.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New StringFormat With {.Alignment = StringAlignment.Far}
                HGraphics.DrawString(HText1, HFont, Brushes.Black, XPos + HDruFeldWeite, YPos, SF)
            Else
                SF = New StringFormat With {.Alignment = StringAlignment.Near}
                HGraphics.DrawString(HText1, HFont, Brushes.Black, XPos, YPos, SF)
            End If
            XPos = XPos + HDruFeldWeite
        Next Z1
    End Sub

    ''' <summary>
    ''' Page margins, kept in H6DSYSM (copy of the siblings' SeiteEinrichten, e.g. H5PBuLoe).
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
70:     On Error GoTo Fehler
        ' The margins are read from H6DSYSM into the HSysDru fields first; the file is closed
        ' after the dialog whether or not OK was pressed.
        SubSys6Open()
        SubSys6GetH()
        PageSetupDialog1.Document = PrintDocument1
        ' The user may change margins and paper, but not orientation or printer.
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True        ' in cm
        ' Dateninhalt in Inch umrechnen (1/100 Inch = 0,254 mm)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748
80:
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            ' Back the other way, 79 × 0.254 = 20.066 mm, so a margin can shift by a fraction of a
            ' millimetre per round trip.
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            ' Only OK writes the margins back.
            SubSys6PutH()                                       '   SysDat6 rückschreiben
        End If
        FileClose(DNr6Sys)
        Exit Sub
Fehler:
        ' An error reports the last numbered label and ends the program.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
#End Region

#Region "Ansicht, Journal, Hilfe"
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' Each Ansicht item puts its own code into HComDia1 before H5PComDia1 is shown.
        HComDia1 = "HF"
        H5PComDia1.Show()
        ' This form then takes the main window's background colour.
        Me.BackColor = HausMStart.BackColor
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        HComDia1 = "FE"
        H5PComDia1.Show()
        ' The fonts are applied to the fields again through SubBsFelderAkt.
        SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub
    Private Sub MnuJourHaus_Click(sender As Object, e As EventArgs) Handles MnuJourHaus.Click
        ' Closing raises FormClosing, which may offer to save unsaved input before the journal
        ' opens.
        FileClose()
        Me.Close()
        H5PJourHaus.Show()
    End Sub
    Private Sub MnuJourAlle_Click(sender As Object, e As EventArgs) Handles MnuJourAlle.Click
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub
    Private Sub LblVKto1KurzHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblVKto1KurzHilfe.Click
        ' The popup appears at point (100, 20) of TxtVKto1Kurz, converted to screen coordinates.
        Hilfe = "Die Kurzbezeichnung des HausM-Kontos, max. 15 Stellen,"
        Hilfe = Hilfe & vbNewLine & "erscheint in der Zahlungserfassung und in allen Auswertungen."
        Help.ShowPopup(Me, Hilfe, TxtVKto1Kurz.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
#End Region

#Region "Farben Maus/Leave"
    Private Sub VKto1Feld_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVKto1Sp.MouseEnter, TxtVKto1MwSt.MouseEnter
        ' Only ButtonVKto1Sp and TxtVKto1MwSt are wired to the hover colours.
        CType(sender, Control).BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub VKto1Feld_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVKto1Sp.MouseLeave, TxtVKto1MwSt.MouseLeave
        CType(sender, Control).BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Leaving TxtVKto1Kurz or TxtVKto1Bem restores the leave colour.
    ''' </summary>
    Private Sub VKto1Feld_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVKto1Kurz.Leave, TxtVKto1Bem.Leave
        CType(sender, Control).BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region
End Class
