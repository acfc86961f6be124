Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Module H5PALLG2

    ''' <summary>
    ''' Draws one printed page of a ListView in portrait, as the evaluation forms print their lists:
    ''' the administrator's address, the title HTextUeb1 with the date and the page number, the
    ''' house line when HDruHausJN is True, the headings and the rows. Columns of width 0 are not
    ''' printed, Gainsboro rows are totals and get rules above and below. HDruZ2 holds the first row
    ''' of the page and is set back to 0 after the last row. A second list (LVDruck2) is printed
    ''' after the first with its own headings; its rows count on from the rows of the first list.
    ''' </summary>
    Public Sub SubDruListViewSeite(ByVal e As PrintPageEventArgs, ByVal LVDruck As ListView, ByVal HDruHausJN As Boolean, Optional ByVal LVDruck2 As ListView = Nothing)

        Dim HDruAnz1 As Integer
        Dim HDruAnzGes As Integer
        Dim LVDruckZeile As ListView
        Dim LVItemDruck As ListViewItem
30:
        Try
            If LVDruck.Items.Count = 0 Then
                MsgBox("Keine Zeilen zum Druck vorhanden !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            HDruAnz1 = LVDruck.Items.Count
            HDruAnzGes = HDruAnz1
            If LVDruck2 IsNot Nothing Then HDruAnzGes = HDruAnz1 + LVDruck2.Items.Count

            HDruckenLandscape = False
            SubDruVorbereitung()
            ' From here on every position, width and pen thickness is in millimetres.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            Dim FontUeberschrift = New Font(HausMStart.LblDruSchriftFontBold.Font.Name,
                                            HausMStart.LblDruSchriftFontBold.Font.Size,
                                            HausMStart.LblDruSchriftFontBold.Font.Style)
            Dim FontNormal = New Font(HausMStart.LblDruSchriftFontStandard.Font.Name,
                                      HausMStart.LblDruSchriftFontStandard.Font.Size,
                                      HausMStart.LblDruSchriftFontStandard.Font.Style)

            '=== Adresse
            e.Graphics.DrawString(HAnwName1, FontNormal, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, FontNormal, Brushes.Black, XPos, YPos)
            e.Graphics.DrawString(HAnwStr, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwTel, FontNormal, Brushes.Black, 110, YPos)
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawString(HAnwEMail, FontNormal, Brushes.Black, 110, YPos)

            '=== Titel, Datum, Seite
            YPos = YPos + HDruZeilenhoehe * 3
            ' Centres the title between the left margin and the date column.
            XPos = ((XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, FontUeberschrift, 0, StringFormat.GenericTypographic).Width)) \ 2
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, FontUeberschrift, Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, FontNormal, Brushes.Black, XPos, YPos)
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, FontUeberschrift, 0, StringFormat.GenericTypographic).Width
            YPos = YPos + HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            XPos = XPosDatumSeite
            ' BeginPrint sets SZ back to 0, so every print or preview run starts with page 1.
            SZ = SZ + 1 : e.Graphics.DrawString("Seite " & CStr(SZ), FontNormal, Brushes.Black, XPos, YPos)
40:
            '=== Haus Nr.
            YPos = YPos + HDruZeilenhoehe * 2
            If HDruHausJN = True Then
                XPos = HSysDruRandLinks
                e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos += 1
                e.Graphics.DrawString("Haus Nr. " & CStr(H6ObjNr) & Space(1) & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr), FontNormal, Brushes.Black, XPos, YPos)
                YPos = YPos + HDruZeilenhoehe
            End If

            '=== Spaltenüberschriften der Liste, deren Zeilen auf dieser Seite beginnen
            LVDruckZeile = LVDruck
            If HDruZ2 >= HDruAnz1 Then LVDruckZeile = LVDruck2
            SubDruListViewKopf(e, LVDruckZeile, FontNormal)

            '=== Zeilen
            ' Cancels the line height the loop adds before the first row, so it sits 0.5 mm below
            ' the heading rule.
            YPos = YPos - HDruZeilenhoehe + 0.5
            For HDruZ1 = HDruZ2 To HDruAnzGes - 1
100:
                ' The second list starts with a free line and its own headings.
                If HDruZ1 = HDruAnz1 And HDruZ1 > HDruZ2 Then
                    YPos = YPos + HDruZeilenhoehe * 2
                    If YPos + HDruZeilenhoehe * 2 > HDruBlattHoeheGes Then
                        e.HasMorePages = True
                        HDruZ2 = HDruZ1
                        Exit Sub
                    End If
                    SubDruListViewKopf(e, LVDruck2, FontNormal)
                    YPos = YPos - HDruZeilenhoehe + 0.5
                End If
                YPos = YPos + HDruZeilenhoehe
                ' The row that does not fit any more becomes the first row of the next page.
                If YPos > HDruBlattHoeheGes Then
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If
120:
                If HDruZ1 < HDruAnz1 Then
                    LVDruckZeile = LVDruck
                    LVItemDruck = LVDruck.Items(HDruZ1)
                Else
                    LVDruckZeile = LVDruck2
                    LVItemDruck = LVDruck2.Items(HDruZ1 - HDruAnz1)
                End If
                HDruLVWeite = 0
                For Z1 = 0 To LVDruckZeile.Columns.Count - 1
                    HDruLVWeite = HDruLVWeite + LVDruckZeile.Columns(Z1).Width
                Next Z1
                ' A Gainsboro background marks a totals row: a rule above and a thicker one below.
                If LVItemDruck.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                    YPos = YPos + 0.4
                End If
130:
                XPos = HSysDruRandLinks
                For Z1 = 0 To LVDruckZeile.Columns.Count - 1
                    ' A column's share of the list width scaled to the printable width.
                    HDruFeldWeite = (LVDruckZeile.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)
                    ' Zero-width columns hold sort keys and print nothing.
                    If HDruFeldWeite = 0 Then Continue For
                    HText1 = LVItemDruck.SubItems(Z1).Text
                    If LVDruckZeile.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                        SF = New StringFormat With {.Alignment = StringAlignment.Far}
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos + HDruFeldWeite, YPos, SF)
                    Else
                        SF = New StringFormat With {.Alignment = StringAlignment.Near}
                        e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
                    End If
                    XPos = XPos + HDruFeldWeite
                Next Z1
                If LVItemDruck.BackColor = Color.Gainsboro Then
                    XPos = HSysDruRandLinks
                    YPos = YPos + HDruZeilenhoehe
                    e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
                End If
            Next HDruZ1
            ' Reset after the last row so the next print or preview run starts at the first row.
            HDruZ2 = 0

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubDruListViewSeite !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Prints the headings of the visible columns of a list at YPos and a rule under them.
    ''' </summary>
    Private Sub SubDruListViewKopf(ByVal e As PrintPageEventArgs, ByVal LVDruck As ListView, ByVal FontNormal As Font)

        HDruLVWeite = 0
        For Z1 = 0 To LVDruck.Columns.Count - 1
            HDruLVWeite = HDruLVWeite + LVDruck.Columns(Z1).Width
        Next Z1
        XPos = HSysDruRandLinks
        e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos) : YPos += 1
        For Z1 = 0 To LVDruck.Columns.Count - 1
            HDruFeldWeite = (LVDruck.Columns(Z1).Width * 100 / HDruLVWeite) * (HDruBlattWeiteGes / 100)
            If HDruFeldWeite = 0 Then Continue For
            HText1 = LVDruck.Columns(Z1).Text
            If LVDruck.Columns(Z1).TextAlign = HorizontalAlignment.Right Then
                SF = New StringFormat With {.Alignment = StringAlignment.Far}
                e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos + HDruFeldWeite, YPos, SF)
            Else
                SF = New StringFormat With {.Alignment = StringAlignment.Near}
                e.Graphics.DrawString(HText1, FontNormal, Brushes.Black, XPos, YPos, SF)
            End If
            XPos = XPos + HDruFeldWeite
        Next Z1
        XPos = HSysDruRandLinks
        YPos = YPos + HDruZeilenhoehe
        e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

    End Sub

    ''' <summary>
    ''' Seite einrichten of the evaluation forms: shows the page setup with the margins of H6DSYSM
    ''' (millimetres, the dialog works in hundredths of an inch) and writes them back on OK.
    ''' </summary>
    Public Sub SubDruSeiteEinrichten(ByVal PageSetupDialogDru As PageSetupDialog, ByVal PrintDocumentDru As PrintDocument)
70:
        Try
            SubSys6Open()
            SubSys6GetH()
            PageSetupDialogDru.Document = PrintDocumentDru
            PageSetupDialogDru.AllowOrientation = False
            PageSetupDialogDru.AllowMargins = True
            PageSetupDialogDru.AllowPaper = True
            PageSetupDialogDru.AllowPrinter = False
            PageSetupDialogDru.EnableMetric = True
            ' 1 mm = 3.937007874015748 hundredths of an inch.
            PageSetupDialogDru.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
            PageSetupDialogDru.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
            PageSetupDialogDru.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
            PageSetupDialogDru.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748
80:
            If PageSetupDialogDru.ShowDialog = DialogResult.OK Then
                ' Back to millimetres; the Integer margins round, 79 gives 20.066 and 20 mm.
                PageSetupDialogDru.PageSettings.Margins.Left = PageSetupDialogDru.PageSettings.Margins.Left * 0.254
                HSysDruRandLinks = PageSetupDialogDru.PageSettings.Margins.Left
                PageSetupDialogDru.PageSettings.Margins.Right = PageSetupDialogDru.PageSettings.Margins.Right * 0.254
                HSysDruRandRechts = PageSetupDialogDru.PageSettings.Margins.Right
                PageSetupDialogDru.PageSettings.Margins.Bottom = PageSetupDialogDru.PageSettings.Margins.Bottom * 0.254
                HSysDruRandUnten = PageSetupDialogDru.PageSettings.Margins.Bottom
                PageSetupDialogDru.PageSettings.Margins.Top = PageSetupDialogDru.PageSettings.Margins.Top * 0.254
                HSysDruRandOben = PageSetupDialogDru.PageSettings.Margins.Top
                SubSys6PutH()
            End If
            FileClose(DNr6Sys)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubDruSeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Module
