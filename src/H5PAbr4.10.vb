Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' Printing of the settlement letter (PrintDocumentAbr) and of the shown extra evaluation
''' (PrintDocumentZus), page setup and printer font.
''' </summary>
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocumentAbr_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentAbr.BeginPrint
        ' Counters and flags start again for every print job, and the shown settlement is
        ' computed again, so the letter holds the print options chosen at this moment.
        SZ = 0                          'Seitenzähler
        HDruWeiter = False
        HDruZZNKAbr = 0
        HDruZZIhreEinz = 0
        HDruZZLohnanteileA = 0
        HDruZZLohnanteileD = 0
        HDruZZLohnanteileH = 0
        SubAbr4Woh1()
        HDruNKAbrJN = ListViewNKAbr.Items.Count > 0
        HDruIhreEinzJN = RadioAbr4IhreEinzJ.Checked And ListViewIhreEinz.Items.Count > 0
        'Lohnanteile nur, wenn außer der Summenzeile Zahlungen vorhanden sind
        HDruLohnanteileA = RadioAbr4LohnanteileJ.Checked And ListViewLohnanteileAnstellungen.Items.Count > 1
        HDruLohnanteileD = RadioAbr4LohnanteileJ.Checked And ListViewLohnanteileDienstleistungen.Items.Count > 1
        HDruLohnanteileH = RadioAbr4LohnanteileJ.Checked And ListViewLohnanteileHandwerker.Items.Count > 1
    End Sub

    ''' <summary>
    ''' The settlement letter: sender, tenant address, house and period, date and invoice number,
    ''' contact person, the heading, the cost and closing lines of ListViewNKAbr, then the chosen
    ''' lists (payments, labour shares) and the four free text lines. When a page is full the
    ''' next one goes on where it stopped (HDruWeiter, HDruZZ*).
    ''' </summary>
    Private Sub PrintDocumentAbr_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentAbr.PrintPage
        Dim Fontb As Font
        Dim Fontd As Font
        Dim HAnzTextZeilen As Integer

100:
        Try
            If ListViewNKAbr.Items.Count = 0 Then
                MsgBox("Keine Abrechnung angezeigt, bitte einen Mieter markieren !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            PrintDocumentAbr.DefaultPageSettings.Landscape = False 'immer Hochformat
            HDruckenLandscape = False
            SubDruVorbereitung()
            e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter
            Fontb = New Drawing.Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size, HausMStart.LblDruSchriftFontBold.Font.Style)
            Fontd = New Drawing.Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size, HausMStart.LblDruSchriftFontStandard.Font.Style)
            SZ += 1
110:
            If HDruWeiter = False Then
                'Absender rechts oben
                XPos = 110
                For Each HText1 In New String() {HAnwName1, HAnwName2, HAnwStr, VB.Trim(HAnwPLZ) & " " & VB.Trim(HAnwOrt), HAnwTel, HAnwEMail}
                    If VB.Trim(HText1) = "" Then Continue For
                    e.Graphics.DrawString(VB.Trim(HText1), Fontd, Brushes.Black, XPos, YPos)
                    YPos += HDruZeilenhoehe
                Next
                'Absenderzeile über der Anschrift
                XPos = HSysDruRandLinks
                YPos = YPosAnschrift - HDruZeilenhoehe * 2
                HText1 = VB.Trim(HAnwName1) & ", " & VB.Trim(HAnwStr) & ", " & VB.Trim(HAnwPLZ) & " " & VB.Trim(HAnwOrt)
                e.Graphics.DrawString(HText1, Fontd, Brushes.Black, XPos, YPos)
                YPos += HDruZeilenhoehe
                e.Graphics.DrawLine(New Pen(Color.Black, 0.2), XPos, YPos, XPos + e.Graphics.MeasureString(HText1, Fontd).Width, YPos)
120:
                'Anschrift des Mieters
                YPos = YPosAnschrift
                For Each HText1 In New String() {HDruAnschriftLi1, HDruAnschriftLi2, HDruAnschriftLi3, HDruAnschriftLi4}
                    If VB.Trim(HText1) = "" Then Continue For
                    e.Graphics.DrawString(VB.Trim(HText1), Fontd, Brushes.Black, XPos, YPos)
                    YPos += HDruZeilenhoehe
                Next
                'rechts: Haus, Wohnung, Zeitraum, Datum, Rechnungs-Nr., Ansprechpartner
                XPos = 110
                YPos1 = YPosAnschrift
                For Each HText1 In New String() {HDruAnschriftObjNrRe1, HDruAnschriftObjStrRe2, HDruAnschriftObjPLZOrtRe3, HDruAnschriftEhtNr12LageRe4,
                                                  HDruAnschriftGesTageRe5, HDruAnschriftIhrZeitrRe6, "Datum " & HTagesDatumTTMMJJJJ}
                    e.Graphics.DrawString(VB.Trim(HText1), Fontd, Brushes.Black, XPos, YPos1)
                    YPos1 += HDruZeilenhoehe
                Next
                If RadioAbr4RechNrJ.Checked = True Then
                    e.Graphics.DrawString("Rechnungs-Nr. " & HRechNr, Fontb, Brushes.Black, XPos, YPos1)
                    YPos1 += HDruZeilenhoehe
                End If
                HDruIhrAnsprechJN = RadioAbr4IhrAnsprechDruJ.Checked
                HDruIhrAnsprechZ1 = VB.Trim(TxtAbr4IhrAnsprechZ1.Text)
                HDruIhrAnsprechZ2 = VB.Trim(TxtAbr4IhrAnsprechZ2.Text)
                HDruIhrAnsprechZ3 = VB.Trim(TxtAbr4IhrAnsprechZ3.Text)
                If HDruIhrAnsprechJN = True Then
                    YPos1 += HDruZeilenhoehe / 2
                    e.Graphics.DrawString("Ihr Ansprechpartner:", Fontd, Brushes.Black, XPos, YPos1)
                    YPos1 += HDruZeilenhoehe
                    For Each HText1 In New String() {HDruIhrAnsprechZ1, HDruIhrAnsprechZ2, HDruIhrAnsprechZ3}
                        If HText1 = "" Then Continue For
                        e.Graphics.DrawString(HText1, Fontd, Brushes.Black, XPos, YPos1)
                        YPos1 += HDruZeilenhoehe
                    Next
                End If
130:
                'Überschrift
                YPos = Math.Max(YPosNachAnschrift, Math.Max(YPos, YPos1) + HDruZeilenhoehe)
                XPos = HSysDruRandLinks
                HTextUeb1 = LblListViewNKAbr.Text
                e.Graphics.DrawString(HTextUeb1, Fontb, Brushes.Black, XPos, YPos)
                HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, Fontb, 0, StringFormat.GenericTypographic).Width
                e.Graphics.DrawString("Seite " & SZ, Fontd, Brushes.Black, XPosDatumSeite, YPos)
                YPos += HDruZeilenhoehe
                e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos, YPos, XPos + HDruStriWeite, YPos)
            Else
                'Folgeseite
                XPos = HSysDruRandLinks
                HTextUeb1 = HDruAnschriftObjNrRe1 & ", " & HDruAnschriftEhtNr12LageRe4 & ", " & HDruAnschriftLi1
                e.Graphics.DrawString(HTextUeb1, Fontb, Brushes.Black, XPos, YPos)
                e.Graphics.DrawString("Seite " & SZ, Fontd, Brushes.Black, XPosDatumSeite, YPos)
                YPos += HDruZeilenhoehe
                e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End If
140:
            'Kosten- und Abschlusszeilen, dann die gewählten Listen
            If HDruNKAbrJN = True Then
                If FunAbr4DruListe(e, ListViewNKAbr, HDruZZNKAbr, vbNullString, Fontd, Fontb) = False Then GoTo NeueSeite
                HDruNKAbrJN = False
            End If
            If HDruIhreEinzJN = True Then
                If FunAbr4DruListe(e, ListViewIhreEinz, HDruZZIhreEinz, LblListViewIhreEinz.Text, Fontd, Fontb) = False Then GoTo NeueSeite
                HDruIhreEinzJN = False
            End If
            If HDruLohnanteileA = True Then
                If FunAbr4DruListe(e, ListViewLohnanteileAnstellungen, HDruZZLohnanteileA, LblListViewLohnanteileAnstellungen.Text, Fontd, Fontb) = False Then GoTo NeueSeite
                HDruLohnanteileA = False
            End If
            If HDruLohnanteileD = True Then
                If FunAbr4DruListe(e, ListViewLohnanteileDienstleistungen, HDruZZLohnanteileD, LblListViewLohnanteileDienstleistungen.Text, Fontd, Fontb) = False Then GoTo NeueSeite
                HDruLohnanteileD = False
            End If
            If HDruLohnanteileH = True Then
                If FunAbr4DruListe(e, ListViewLohnanteileHandwerker, HDruZZLohnanteileH, LblListViewLohnanteileHandwerker.Text, Fontd, Fontb) = False Then GoTo NeueSeite
                HDruLohnanteileH = False
            End If
150:
            '4 Textzeilen unter der Abrechnung
            HAnzTextZeilen = 0
            For Each HText1 In New String() {TxtAbr4Z1.Text, TxtAbr4Z2.Text, TxtAbr4Z3.Text, TxtAbr4Z4.Text}
                If VB.Trim(HText1) <> "" Then HAnzTextZeilen += 1
            Next
            If YPos + HDruZeilenhoehe * (HAnzTextZeilen + 1) > HDruBlattHoeheGes Then GoTo NeueSeite
            YPos += HDruZeilenhoehe
            XPos = HSysDruRandLinks
            For Each HText1 In New String() {TxtAbr4Z1.Text, TxtAbr4Z2.Text, TxtAbr4Z3.Text, TxtAbr4Z4.Text}
                If VB.Trim(HText1) = "" Then Continue For
                e.Graphics.DrawString(VB.Trim(HText1), Fontd, Brushes.Black, XPos, YPos)
                YPos += HDruZeilenhoehe
            Next
            HDruWeiter = False
            e.HasMorePages = False
            Exit Sub
NeueSeite:
            HDruWeiter = True
            e.HasMorePages = True

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocumentAbr.PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Prints a list from row HDruZZ on: its heading HUeb (if any), the column headings and the
    ''' rows, each column in its share of the sheet width (columns of width 0 are left out), a
    ''' line above the Gainsboro total rows. Returns False when the page is full; HDruZZ then
    ''' holds the row to go on with on the next page.
    ''' </summary>
    Private Function FunAbr4DruListe(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal HListe As ListView, ByRef HDruZZ As Integer,
                                     ByVal HUeb As String, ByVal Fontd As Font, ByVal Fontb As Font) As Boolean
        Dim LVItemDru As ListViewItem

        'Platz für Überschrift, Spaltenköpfe und eine Zeile
        If YPos + HDruZeilenhoehe * 4 > HDruBlattHoeheGes Then Return False
        YPos += HDruZeilenhoehe
        XPos = HSysDruRandLinks
        If VB.Trim(HUeb) <> "" Then
            e.Graphics.DrawString(VB.Trim(HUeb), Fontb, Brushes.Black, XPos, YPos)
            YPos += HDruZeilenhoehe
        End If
        'Gesamtdruckweite des Listview berechnen
        HDruLVWeite = 0
        For Z1 = 0 To HListe.Columns.Count - 1
            HDruLVWeite = HDruLVWeite + HListe.Columns(Z1).Width
        Next
        If HDruLVWeite = 0 Then Return True
        'Spaltenüberschrift
        For Z1 = 0 To HListe.Columns.Count - 1
            HDruFeldWeite = HListe.Columns(Z1).Width / HDruLVWeite * HDruBlattWeiteGes
            If HDruFeldWeite = 0 Then Continue For
            SubAbr4DruFeld(e, HListe.Columns(Z1).Text, HListe.Columns(Z1).TextAlign, Fontd)
            XPos = XPos + HDruFeldWeite
        Next
        XPos = HSysDruRandLinks
        YPos += HDruZeilenhoehe
        e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos += 0.5
        'Zeilen
        For HDruZ1 = HDruZZ To HListe.Items.Count - 1
            If YPos + HDruZeilenhoehe > HDruBlattHoeheGes Then 'neue Seite, wenn voll
                HDruZZ = HDruZ1
                Return False
            End If
            LVItemDru = HListe.Items(HDruZ1)
            XPos = HSysDruRandLinks
            If LVItemDru.BackColor = Color.Gainsboro Then
                e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
            End If
            For Z1 = 0 To HListe.Columns.Count - 1
                HDruFeldWeite = HListe.Columns(Z1).Width / HDruLVWeite * HDruBlattWeiteGes
                If HDruFeldWeite = 0 Then Continue For 'falls Spaltenbreite auf 0 gesetzt !
                If Z1 < LVItemDru.SubItems.Count Then
                    SubAbr4DruFeld(e, LVItemDru.SubItems(Z1).Text, HListe.Columns(Z1).TextAlign, Fontd)
                End If
                XPos = XPos + HDruFeldWeite
            Next
            YPos += HDruZeilenhoehe
        Next
        XPos = HSysDruRandLinks
        e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        HDruZZ = HListe.Items.Count
        Return True
    End Function

    ''' <summary>
    ''' One field at XPos, YPos in the width HDruFeldWeite, right-aligned for right-aligned columns.
    ''' </summary>
    Private Sub SubAbr4DruFeld(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal HText As String, ByVal HAusrichtung As HorizontalAlignment, ByVal Fontd As Font)
        If HAusrichtung = HorizontalAlignment.Right Then
            SF = New StringFormat With {.Alignment = StringAlignment.Far} 'Rechtsbündig
            e.Graphics.DrawString(VB.Trim(HText), Fontd, Brushes.Black, XPos + HDruFeldWeite, YPos, SF)
        Else
            SF = New StringFormat With {.Alignment = StringAlignment.Near} 'Linksbündig
            e.Graphics.DrawString(VB.Trim(HText), Fontd, Brushes.Black, XPos, YPos, SF)
        End If
    End Sub

    Private Sub PrintDocumentZus_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentZus.BeginPrint
        SZ = 0                          'Seitenzähler
        HDruZ2 = 0                      'Index Ausgabebereich ListView
    End Sub

    ''' <summary>
    ''' The shown extra evaluation: sender, heading HTextUebZus, date and page, the house, then the
    ''' rows of ListViewZus, going on at HDruZ2 on the next page.
    ''' </summary>
    Private Sub PrintDocumentZus_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentZus.PrintPage
        Dim Fontb As Font
        Dim Fontd As Font

100:
        Try
            If ListViewZus.Visible = False Or ListViewZus.Items.Count = 0 Then
                MsgBox("Keine Zusatzauswertung angezeigt !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            PrintDocumentZus.DefaultPageSettings.Landscape = False 'immer Hochformat
            HDruckenLandscape = False
            SubDruVorbereitung()
            e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter
            Fontb = New Drawing.Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size, HausMStart.LblDruSchriftFontBold.Font.Style)
            Fontd = New Drawing.Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size, HausMStart.LblDruSchriftFontStandard.Font.Style)
110:
            e.Graphics.DrawString(HAnwName1, Fontd, Brushes.Black, XPos, YPos) 'Anwender-Name1
            e.Graphics.DrawString(HAnwPLZ & " " & HAnwOrt, Fontd, Brushes.Black, 110, YPos) 'PLZ+Ort
            YPos += HDruZeilenhoehe
            e.Graphics.DrawString(HAnwName2, Fontd, Brushes.Black, XPos, YPos) 'Anwender-Name2
            e.Graphics.DrawString(HAnwStr, Fontd, Brushes.Black, 110, YPos) 'Strasse
            YPos += HDruZeilenhoehe * 3
120:
            'Überschrift
            XPos = HSysDruRandLinks
            HTextUeb1 = HTextUebZus
            e.Graphics.DrawString(HTextUeb1, Fontb, Brushes.Black, XPos, YPos)
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, Fontb, 0, StringFormat.GenericTypographic).Width
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, Fontd, Brushes.Black, XPosDatumSeite, YPos) 'Tagesdatum
            YPos += HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos, YPos, XPos + HDruStriWeite, YPos)
            SZ += 1
            e.Graphics.DrawString("Seite " & SZ, Fontd, Brushes.Black, XPosDatumSeite, YPos) 'Seite
            YPos += HDruZeilenhoehe
            e.Graphics.DrawString("Haus Nr. " & H6ObjNr & Space(1) & HObjPLZ & Space(1) & VB.Trim(HObjOrt) & Space(1) & VB.Trim(HObjStr), Fontd, Brushes.Black, XPos, YPos) 'Hausbez.
130:
            If FunAbr4DruListe(e, ListViewZus, HDruZ2, vbNullString, Fontd, Fontb) = False Then
                e.HasMorePages = True
                Exit Sub
            End If
            HDruZ2 = 0
            e.HasMorePages = False

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocumentZus.PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub DruckvorschauZus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckvorschauZus.Click
20:     On Error GoTo Fehler
        PrintPreviewDialog1.Document = PrintDocumentZus
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocumentZus.Print()
        End If
        Exit Sub

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckvorschauZus !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Versand-Randleisten eingeben, Angaben in der Systemdatei 6 speichern
70:     On Error GoTo Fehler
        SubSys6Open()                                           '   SysDat6 eröffnen
        SubSys6GetH()                                           '   SysDat6 lesen
        PageSetupDialog1.Document = PrintDocumentAbr
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        PageSetupDialog1.EnableMetric = True        ' in cm

        ' Dateninhalt in Inch umrechnen !
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748     '  in Inch 1 Inch / 25.4 mm * 100
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

80:     On Error GoTo Fehler
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254   '  in mm umrechnen
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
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
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

End Class
