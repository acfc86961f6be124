Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The lines of the house sheet, each a pair of caption and value; built by
    ''' SubObj1DruZeilenBilden before every printed page.
    ''' </summary>
    Private TObj1DruZeilen As New List(Of String())

#Region "Drucken Haus-Stammdaten"
    ''' <summary>
    ''' Prints the selected house as saved: letterhead, heading with date and page, then its master
    ''' data in two columns (caption, value), the fields H5PObj1Anz shows. A page that is full
    ''' continues on the next one from line HDruZ2.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Bold font for the heading and standard font for the letterhead, date, page number and
        ' rows. Both are created on every page from the fonts of two labels on HausMStart, so the
        ' printer font is whatever those labels carry.
        Dim Fontb As Font
        Dim Fontd As Font
100:
        ' Any failure in this block lands in the Catch. It reports the routine with Err.Erl,
        ' closes every open file and ends the program.
        Try
            ' Without a marked house the handler exits with HasMorePages left false, so the run
            ' stops after one empty page.
            If ListViewObjNr.SelectedItems.Count = 0 Then
                MsgBox("Kein Haus zum Drucken markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
110:
            ' The saved record is printed, not unsaved input on the screen.
            H6ObjNr = CShort(ListViewObjNr.SelectedItems(0).SubItems(1).Text)
            ' H6ObjNr must be set before these calls. SubObjOpen and SubObjGetH fill the HObj
            ' fields that the heading and SubObj1DruZeilenBilden read, and channel DNr6Obj is
            ' closed again at once.
            SubObjOpen()
            SubObjGetH()
            FileClose(DNr6Obj)
            ' The record is read and the rows rebuilt on every page. The same record always gives
            ' the same 44 rows in the same order, so the index kept in HDruZ2 from the previous
            ' page still points at the right row.
            SubObj1DruZeilenBilden()

            ' Portrait is forced in both the document settings and HDruckenLandscape before
            ' SubDruVorbereitung runs. XPos, YPos, HDruZeilenhoehe, HDruBlattWeiteGes and
            ' HDruBlattHoeheGes are used below without being set in this method, so they must be
            ' ready before drawing starts.
            PrintDocument1.DefaultPageSettings.Landscape = False 'immer Hochformat
            HDruckenLandscape = False
            SubDruVorbereitung()
            ' From here on all coordinates are millimetres, including the fixed 110 of the
            ' letterhead's right column. The pen widths 0.4 and 0.3 are millimetres too, because a
            ' GDI+ pen width is in world units.
            e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter

            Fontb = New Drawing.Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size, HausMStart.LblDruSchriftFontBold.Font.Style)
            Fontd = New Drawing.Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size, HausMStart.LblDruSchriftFontStandard.Font.Style)
120:
            'Briefkopf Hausverwaltung
            e.Graphics.DrawString(HAnwName1, Fontd, Brushes.Black, XPos, YPos)
            ' The letterhead has two columns: the left at the XPos set up for the page, the right
            ' fixed at 110 mm. Each pair shares one YPos before it moves down one line height.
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
            HTextUeb1 = "Stammdaten Haus Nr. " & CStr(H6ObjNr) & Space(1) & HObjPLZ & Space(1) & VB.Trim(HObjOrt) & Space(1) & VB.Trim(HObjStr)
            ' Three line heights of space separate the letterhead from the heading.
            YPos += HDruZeilenhoehe * 3
            ' Centres the heading between the left margin and the date column as (XPosDatumSeite +
            ' margin − width) \ 2. For example, (170 + 20 − 80) \ 2 = 55 mm, a heading from 55 to
            ' 135 whose middle, 95, lies halfway between 20 and 170. CLng and \ drop any fraction
            ' of a millimetre.
            XPos = CLng(XPosDatumSeite + HSysDruRandLinks - e.Graphics.MeasureString(HTextUeb1, Fontb, 0, Drawing.StringFormat.GenericTypographic).Width) \ 2 'Mitte
            ' XPos1 keeps the heading's start because XPos moves to the date column next, and the
            ' underline still needs the old value.
            XPos1 = XPos
            e.Graphics.DrawString(HTextUeb1, Fontb, Brushes.Black, XPos, YPos)
            XPos = XPosDatumSeite
            e.Graphics.DrawString(HTagesDatumTTMMJJJJ, Fontd, Brushes.Black, XPos, YPos)
            ' The width is measured with GenericTypographic, which adds no padding, so the
            ' underline matches the drawn text in length.
            HDruStriWeite = e.Graphics.MeasureString(HTextUeb1, Fontb, 0, Drawing.StringFormat.GenericTypographic).Width
            YPos += HDruZeilenhoehe
            ' The underline and the page number share the printed line below the heading.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), XPos1, YPos, XPos1 + HDruStriWeite, YPos)
            ' SZ counts the pages of the run and is raised before it is drawn, so a run starting
            ' with SZ at 0 shows "Seite 1" on its first page.
            SZ += 1
            e.Graphics.DrawString("Seite " & SZ, Fontd, Brushes.Black, XPos, YPos)
            YPos += HDruZeilenhoehe
            XPos = HSysDruRandLinks
            ' A rule across the whole print width, from the left margin over HDruBlattWeiteGes,
            ' closes the heading block.
            e.Graphics.DrawLine(New Pen(Color.Black, 0.3), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)

140:
            'Zeilen: Bezeichnung links, Inhalt ab einem Drittel der Blattbreite
            For HDruZ1 = HDruZ2 To TObj1DruZeilen.Count - 1
                ' The loop starts at HDruZ2, which is 0 on a first page or the row that did not
                ' fit on the page before. YPos is raised before the test, so a row whose line
                ' would pass HDruBlattHoeheGes is not drawn on this page.
                YPos += HDruZeilenhoehe
                If YPos > HDruBlattHoeheGes Then 'neue Seite, wenn voll
                    ' Example: if rows 0 to 30 fit and row 31 would pass the bottom, HDruZ2
                    ' becomes 31 and the handler exits. The next call redraws letterhead and
                    ' heading and continues with row 31, leaving the closing rule for the last
                    ' page.
                    e.HasMorePages = True
                    HDruZ2 = HDruZ1
                    Exit Sub
                End If
                ' The caption sits at the left margin and the value a third of the print width
                ' further right. With a print width of 180 mm, values start 60 mm right of the
                ' margin.
                e.Graphics.DrawString(TObj1DruZeilen(HDruZ1)(0), Fontd, Brushes.Black, HSysDruRandLinks, YPos)
                e.Graphics.DrawString(TObj1DruZeilen(HDruZ1)(1), Fontd, Brushes.Black, HSysDruRandLinks + HDruBlattWeiteGes / 3, YPos)
            Next HDruZ1

150:
            ' Only the page that reaches the end of the list draws the closing rule. HDruZ2 goes
            ' back to 0 so the next print starts with the first row, and HasMorePages stays false
            ' so the run ends.
            YPos += HDruZeilenhoehe
            e.Graphics.DrawLine(New Pen(Color.Black, 0.4), HSysDruRandLinks, YPos, HSysDruRandLinks + HDruBlattWeiteGes, YPos)
            HDruZ2 = 0     'Restzwischenspeicher Startzeile löschen
        Catch ex As Exception
            ' FileClose without an argument closes every open file, and End then stops the whole
            ' program, not only this form.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Caption and value of every printed line, from the house record in H5PKonst and the captions
    ''' of the screen's labels.
    ''' </summary>
    Private Sub SubObj1DruZeilenBilden()
        ' Cleared first because this runs for every page; otherwise each page would append 44 more
        ' rows. The list always ends with 44 rows: 38 data rows, three section headers and three
        ' blank spacers.
        TObj1DruZeilen.Clear()
        ' Captions come from the screen's labels, so changing a label's text changes the print.
        ' Values are the trimmed record fields, not the text boxes.
        TObj1DruZeilen.Add({LblObj1Tab0Str.Text, VB.Trim(HObjStr)})
        ' Where two fields share a row, their captions are joined with "/" and their values with a
        ' single space.
        TObj1DruZeilen.Add({LblObj1Tab0PLZ.Text & "/" & LblObj1Tab0Ort.Text, HObjPLZ & Space(1) & VB.Trim(HObjOrt)})
        TObj1DruZeilen.Add({LblObj1Tab0Eigen1.Text, VB.Trim(HObjEigen1)})
        TObj1DruZeilen.Add({LblObj1Tab0Eigen2.Text, VB.Trim(HObjEigen2)})
        TObj1DruZeilen.Add({LblObj1Tab0EigenStr.Text, VB.Trim(HObjEigenStr)})
        TObj1DruZeilen.Add({LblObj1Tab0EigenLand.Text & "/" & LblObj1Tab0EigenPLZ.Text & "/" & LblObj1Tab0EigenOrt.Text, VB.Trim(HObjEigenLand) & Space(1) & HObjEigenPLZ & Space(1) & VB.Trim(HObjEigenOrt)})
        ' Two numbers in one row are separated by two spaces.
        TObj1DruZeilen.Add({LblObj1Tab0EigenTele12.Text, VB.Trim(HObjEigenTele1) & Space(2) & VB.Trim(HObjEigenTele2)})
        TObj1DruZeilen.Add({LblObj1Tab0EigenHandy12.Text, VB.Trim(HObjEigenHandy1) & Space(2) & VB.Trim(HObjEigenHandy2)})
        ' This caption has no label on the screen; it is built from HTextBkOderNk7St.
        TObj1DruZeilen.Add({"letzte " & HTextBkOderNk7St & "-Abrechnung bis zum", HObjlNKAbr})
        TObj1DruZeilen.Add({LblObj1Tab0UStIdNr.Text, VB.Trim(HObjUstIdNr)})
        TObj1DruZeilen.Add({LblObj1Tab0BkBez.Text, VB.Trim(HObjBkBez)})
        TObj1DruZeilen.Add({LblObj1Tab0BkKtoInh.Text, VB.Trim(HObjBkKtoInh)})
        TObj1DruZeilen.Add({LblObj1Tab0BkIBAN.Text & "/" & LblObj1Tab0BkBIC.Text, VB.Trim(HObjBkIBAN) & Space(2) & VB.Trim(HObjBkBIC)})
        ' Each remark is followed by two spaces and its HObjTermi value, which is not trimmed.
        TObj1DruZeilen.Add({LblObj1Tab0Bem1.Text, VB.Trim(HObjBem1) & Space(2) & HObjTermi1})
        TObj1DruZeilen.Add({LblObj1Tab0Bem2.Text, VB.Trim(HObjBem2) & Space(2) & HObjTermi2})
        TObj1DruZeilen.Add({LblObj1Tab0Bem3.Text, VB.Trim(HObjBem3) & Space(2) & HObjTermi3})
        ' These two rows print HObjlZahl and HObjlSich untrimmed under fixed captions.
        TObj1DruZeilen.Add({"letzte Buchung", HObjlZahl})
        TObj1DruZeilen.Add({"letzte Sicherung", HObjlSich})
        ' A pair of single spaces makes a blank row, which still takes one line height in the
        ' print loop.
        TObj1DruZeilen.Add({Space(1), Space(1)})
        ' Section header row: both cells are label captions, not data.
        TObj1DruZeilen.Add({LblObj1Tab1Ueb2AbrSchl.Text, LblObj1Tab1Ueb2AbrObjSu.Text})
        ' Each pair is a caption label and a numeric field. The order of the array is the order of
        ' the printed rows.
        For Each HZeile As Object() In New Object() {New Object() {LblObj1Tab1EhtAnz, HObjEhtAnz}, New Object() {LblObj1Tab1QM, HObjQM},
                New Object() {LblObj1Tab1NFl, HObjNFl}, New Object() {LblObj1Tab1GarAnz, HObjGarAnz}, New Object() {LblObj1Tab1StpAnz, HObjStpAnz}}
            ' With Option Strict Off the Object element is converted to HNumD's type at run time.
            ' An element that cannot convert throws, and since this method has no handler of its
            ' own, the Catch of PrintPage ends the program.
            HNumD = HZeile(1)
            TObj1DruZeilen.Add({CType(HZeile(0), Label).Text, FunNumDru72(HNumD)})
        Next
        TObj1DruZeilen.Add({Space(1), Space(1)})
        ' Header of the cost-name section. The eight rows below print the stored names as they
        ' are, without Trim.
        TObj1DruZeilen.Add({LblObj1Tab1Ueb2Z15.Text, LblObj1Tab1Ueb2Z15Bez.Text})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ1.Text, HObjKBezZ1})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ2.Text, HObjKBezZ2})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ3.Text, HObjKBezZ3})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ4.Text, HObjKBezZ4})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ5.Text, HObjKBezZ5})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ123.Text, HObjKBezZ123})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ234.Text, HObjKBezZ234})
        TObj1DruZeilen.Add({LblObj1Tab1KBezZ345.Text, HObjKBezZ345})
        TObj1DruZeilen.Add({Space(1), Space(1)})
        ' The header of the extra-cost section takes its caption from the tab page's text.
        TObj1DruZeilen.Add({TabPage2.Text, LblObj1Tab2Ueb2Zus17ObjSu.Text})
        ' Unlike the section above, captions here are the stored fields HObjKBezZus1 to
        ' HObjKBezZus7, so the printed caption is the name saved with the house. Values go through
        ' FunNumDru73 instead of FunNumDru72.
        For Each HZeile As Object() In New Object() {New Object() {HObjKBezZus1, HObjZus1}, New Object() {HObjKBezZus2, HObjZus2},
                New Object() {HObjKBezZus3, HObjZus3}, New Object() {HObjKBezZus4, HObjZus4}, New Object() {HObjKBezZus5, HObjZus5},
                New Object() {HObjKBezZus6, HObjZus6}, New Object() {HObjKBezZus7, HObjZus7}}
            HNumD = HZeile(1)
            ' CStr turns the Object element back into the caption string.
            TObj1DruZeilen.Add({CStr(HZeile(0)), FunNumDru73(HNumD)})
        Next
    End Sub

    ''' <summary>
    ''' Page margins, kept in H6DSYSM (copy of the siblings' SeiteEinrichten, e.g. H5PBuLoe).
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
70:     On Error GoTo Fehler
        ' The system record is read first so HSysDruRand* hold the stored margins. Channel DNr6Sys
        ' stays open until the dialog is done and is closed after both OK and Cancel.
        SubSys6Open()
        SubSys6GetH()
        ' The dialog edits the default page settings of PrintDocument1, the same document whose
        ' PrintPage draws the sheet.
        PageSetupDialog1.Document = PrintDocument1
        ' Orientation cannot be chosen because the print always forces portrait. Printer choice is
        ' also off, while paper and margins can be changed.
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        ' EnableMetric makes the dialog show the margins in metric units, while the Margins values
        ' stay in hundredths of an inch.
        PageSetupDialog1.EnableMetric = True        ' in cm
        ' Dateninhalt in Inch umrechnen (1/100 Inch = 0,254 mm)
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748
80:
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            ' Back to millimetres: 79 × 0.254 = 20.066, so a stored 20 mm margin comes back as
            ' 20.066 mm after OK.
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            ' Only the OK path writes the record back; Cancel leaves the stored margins as they
            ' were.
            SubSys6PutH()                                       '   SysDat6 rückschreiben
        End If
        FileClose(DNr6Sys)
        ' Exit Sub keeps the normal path out of the error block below.
        Exit Sub
Fehler:
        ' Reached through On Error GoTo. It reports the routine with Err.Erl, closes all files and
        ' ends the program.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
#End Region

#Region "Journal"
    Private Sub MnuJourHaus_Click(sender As Object, e As EventArgs) Handles MnuJourHaus.Click
        ' All open files are closed and this form is closed before the house journal is shown.
        FileClose()
        Me.Close()
        H5PJourHaus.Show()
    End Sub
    Private Sub MnuJourAlle_Click(sender As Object, e As EventArgs) Handles MnuJourAlle.Click
        ' Same order as for the house journal, ending in the journal of all houses.
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub
#End Region

#Region "Liste aufklappen - schließen, Hilfe"
    ''' <summary>
    ''' A click on the list opens it to full height (when it holds more houses than the small view
    ''' shows) or closes it again, as Esc does.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
        ' At full height, a click shrinks the list, remembers the marked house in
        ' HListViewObjNrIndex and scrolls it into the small view. When the list is small it grows
        ' only if it holds more houses than HListViewObjNrMaxAnz; otherwise the click changes
        ' nothing.
        Try
22:         If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                If ListViewObjNr.SelectedItems.Count > 0 Then
310:                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
312:                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            ElseIf ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ' BringToFront lets the tall list cover the controls beneath it.
                ListViewObjNr.BringToFront()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub LblListViewObjNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.Click
        ' The text is built one help line at a time and shown as a popup 400 by 20 pixels from the
        ' list's corner, converted to screen coordinates by PointToScreen.
        Hilfe = "Hier markieren Sie durch Klick ein Haus zur Bearbeitung der Haus-Stammdaten."
        Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie neu sortieren durch Klick auf die gewünschte Spalte."
        Hilfe = Hilfe & vbNewLine & "Ein Klick in die Liste klappt sie auf und wieder zu, Esc schließt sie."
        Help.ShowPopup(Me, Hilfe, ListViewObjNr.PointToScreen(New Point(400, 20)))
    End Sub
    Private Sub LblObj1Tab0BkKtoInhHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0BkKtoInhHilfe.Click
        ' The popup appears 100 by 20 pixels from the corner of the account-holder box.
        Hilfe = "Die Bankverbindung des Hauses (Bank, Kontoinhaber, IBAN, BIC) ist die Verbindung, auf die die Mieter zahlen."
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab0BkKtoInh.PointToScreen(New Point(100, 20)))
    End Sub
    Private Sub LblObj1Tab0BkBICHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0BkBICHilfe.Click
        Hilfe = "Der BIC (Bank Identifier Code) gehört zur IBAN der Bankverbindung des Hauses."
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab0BkBIC.PointToScreen(New Point(100, 20)))
    End Sub
    Private Sub LblObj1Tab1Ueb2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Ueb2.Click
        Hilfe = "Die Haus-Summen der Verteilerschlüssel werden später mit der Summe der erfassten Mieter-Werte verglichen."
        ' The menu item's current text is put between > and < so the help names the menu as it
        ' reads.
        Hilfe = Hilfe & vbNewLine & "Den Vergleich zeigt >" & MnuAnzEhtSuAbr.Text & "<."
        Help.ShowPopup(Me, Hilfe, LblObj1Tab1Ueb2.PointToScreen(New Point(100, 20)))
    End Sub
#End Region

#Region "Farben Enter/Leave, Maus"
    ''' <summary>
    ''' Focus on an input box: blanks are trimmed and the box takes the entry colour.
    ''' </summary>
    Private Sub TxtObj1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtObj1Tab0BkBIC.Enter, TxtObj1Tab0BkBez.Enter,
            TxtObj1Tab0BkIBAN.Enter, TxtObj1Tab0BkKtoInh.Enter, TxtObj1Tab0ObjNr.Enter, TxtObj1Tab1EhtAnz.Enter, TxtObj1Tab1GarAnz.Enter,
            TxtObj1Tab1NFl.Enter, TxtObj1Tab1QM.Enter, TxtObj1Tab1StpAnz.Enter, TxtObj1Tab2KBezZus2.Enter, TxtObj1Tab2Zus1.Enter,
            TxtObj1Tab2Zus2.Enter, TxtObj1Tab2Zus3.Enter, TxtObj1Tab2Zus4.Enter, TxtObj1Tab2Zus5.Enter, TxtObj1Tab2Zus6.Enter, TxtObj1Tab2Zus7.Enter
        ' Leading and trailing spaces are removed as soon as a box gets focus. The entry colour is
        ' the back colour of a label on HausMStart.
        CType(sender, TextBox).Text = Trim(CType(sender, TextBox).Text)
        CType(sender, TextBox).BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub Obj1Feld_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave,
            TxtObj1Tab0Bem1.Leave, TxtObj1Tab0Bem2.Leave, TxtObj1Tab0Bem3.Leave, TxtObj1Tab0BkBIC.Leave, TxtObj1Tab0BkBez.Leave,
            TxtObj1Tab0BkIBAN.Leave, TxtObj1Tab0BkKtoInh.Leave, TxtObj1Tab0Eigen1.Leave, TxtObj1Tab0Eigen2.Leave, TxtObj1Tab0EigenHandy1.Leave,
            TxtObj1Tab0EigenHandy2.Leave, TxtObj1Tab0EigenOrt.Leave, TxtObj1Tab0EigenPLZ.Leave, TxtObj1Tab0EigenStr.Leave,
            TxtObj1Tab0EigenTele1.Leave, TxtObj1Tab0EigenTele2.Leave, TxtObj1Tab0Ort.Leave, TxtObj1Tab0PLZ.Leave, TxtObj1Tab0Str.Leave,
            TxtObj1Tab0UStIdNr.Leave, TxtObj1Tab1KBezZ1.Leave, TxtObj1Tab1KBezZ2.Leave, TxtObj1Tab1KBezZ3.Leave, TxtObj1Tab1KBezZ4.Leave,
            TxtObj1Tab1KBezZ5.Leave, TxtObj1Tab1KBezZ123.Leave, TxtObj1Tab1KBezZ234.Leave, TxtObj1Tab1KBezZ345.Leave,
            TxtObj1Tab2KBezZus1.Leave, TxtObj1Tab2KBezZus2.Leave, TxtObj1Tab2KBezZus3.Leave, TxtObj1Tab2KBezZus4.Leave,
            TxtObj1Tab2KBezZus5.Leave, TxtObj1Tab2KBezZus6.Leave, TxtObj1Tab2KBezZus7.Leave
        ' Restores the normal colour on losing focus. Boxes such as TxtObj1Tab0Bem1 have no Enter
        ' handler here and get the entry colour only from the mouse.
        CType(sender, Control).BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ' The list gets the entry colour on focus, which Obj1Feld_Leave resets.
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Hovering gives a control the entry colour, leaving it the normal colour again.
    ''' </summary>
    Private Sub Obj1Feld_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Abbruch.MouseEnter, ButtonObj1Sp.MouseEnter,
            LblListViewObjNrHilfe.MouseEnter, LblObj1Tab0BkBICHilfe.MouseEnter, LblObj1Tab0BkKtoInhHilfe.MouseEnter, LblObj1Tab0EigenHilfe.MouseEnter,
            LblObj1Tab0ObjNrHilfe.MouseEnter, LblObj1Tab0Termi1Hilfe.MouseEnter, LblObj1Tab0UStIdNrHilfe.MouseEnter, LblObj1Tab0lNKAbrHilfe.MouseEnter,
            LblObj1Tab1EhtAnzHilfe.MouseEnter, LblObj1Tab1GarAnzHilfe.MouseEnter, LblObj1Tab1NFlHilfe.MouseEnter, LblObj1Tab1QMHilfe.MouseEnter,
            LblObj1Tab1StpAnzHilfe.MouseEnter, LblObj1Tab1Z15BezHilfe.MouseEnter, LblObj1Tab2ZusAllgHilfe.MouseEnter, ListViewObjNr.MouseEnter,
            TxtObj1Tab0Bem1.MouseEnter, TxtObj1Tab0Bem2.MouseEnter, TxtObj1Tab0Bem3.MouseEnter, TxtObj1Tab0BkBIC.MouseEnter, TxtObj1Tab0BkBez.MouseEnter,
            TxtObj1Tab0BkIBAN.MouseEnter, TxtObj1Tab0BkKtoInh.MouseEnter, TxtObj1Tab0Eigen1.MouseEnter, TxtObj1Tab0Eigen2.MouseEnter,
            TxtObj1Tab0EigenHandy1.MouseEnter, TxtObj1Tab0EigenHandy2.MouseEnter, TxtObj1Tab0EigenLand.MouseEnter, TxtObj1Tab0EigenOrt.MouseEnter,
            TxtObj1Tab0EigenPLZ.MouseEnter, TxtObj1Tab0EigenStr.MouseEnter, TxtObj1Tab0EigenTele1.MouseEnter, TxtObj1Tab0EigenTele2.MouseEnter,
            TxtObj1Tab0ObjNr.MouseEnter, TxtObj1Tab0Ort.MouseEnter, TxtObj1Tab0PLZ.MouseEnter, TxtObj1Tab0Str.MouseEnter, TxtObj1Tab0UStIdNr.MouseEnter,
            TxtObj1Tab1EhtAnz.MouseEnter, TxtObj1Tab1GarAnz.MouseEnter, TxtObj1Tab1KBezZ1.MouseEnter, TxtObj1Tab1KBezZ2.MouseEnter,
            TxtObj1Tab1KBezZ3.MouseEnter, TxtObj1Tab1KBezZ4.MouseEnter, TxtObj1Tab1KBezZ5.MouseEnter, TxtObj1Tab1KBezZ123.MouseEnter,
            TxtObj1Tab1KBezZ234.MouseEnter, TxtObj1Tab1KBezZ345.MouseEnter, TxtObj1Tab1NFl.MouseEnter, TxtObj1Tab1QM.MouseEnter,
            TxtObj1Tab1StpAnz.MouseEnter, TxtObj1Tab2KBezZus1.MouseEnter, TxtObj1Tab2KBezZus2.MouseEnter, TxtObj1Tab2KBezZus3.MouseEnter,
            TxtObj1Tab2KBezZus4.MouseEnter, TxtObj1Tab2KBezZus5.MouseEnter, TxtObj1Tab2KBezZus6.MouseEnter, TxtObj1Tab2KBezZus7.MouseEnter,
            TxtObj1Tab2Zus1.MouseEnter, TxtObj1Tab2Zus2.MouseEnter, TxtObj1Tab2Zus3.MouseEnter, TxtObj1Tab2Zus4.MouseEnter,
            TxtObj1Tab2Zus5.MouseEnter, TxtObj1Tab2Zus6.MouseEnter, TxtObj1Tab2Zus7.MouseEnter
        ' Mouse and focus handlers set the same BackColor, so the latest event wins. Moving the
        ' mouse off a focused box gives it the normal colour while it keeps the focus.
        CType(sender, Control).BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub Obj1Feld_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonObj1Abbruch.MouseLeave, ButtonObj1Sp.MouseLeave,
            LblListViewObjNrHilfe.MouseLeave, LblObj1Tab0BkBICHilfe.MouseLeave, LblObj1Tab0BkKtoInhHilfe.MouseLeave, LblObj1Tab0EigenHilfe.MouseLeave,
            LblObj1Tab0ObjNrHilfe.MouseLeave, LblObj1Tab0Termi1Hilfe.MouseLeave, LblObj1Tab0UStIdNrHilfe.MouseLeave, LblObj1Tab0lNKAbrHilfe.MouseLeave,
            LblObj1Tab1EhtAnzHilfe.MouseLeave, LblObj1Tab1GarAnzHilfe.MouseLeave, LblObj1Tab1NFlHilfe.MouseLeave, LblObj1Tab1QMHilfe.MouseLeave,
            LblObj1Tab1StpAnzHilfe.MouseLeave, LblObj1Tab1Z15BezHilfe.MouseLeave, LblObj1Tab2ZusAllgHilfe.MouseLeave, ListViewObjNr.MouseLeave,
            TxtObj1Tab0Bem1.MouseLeave, TxtObj1Tab0Bem2.MouseLeave, TxtObj1Tab0Bem3.MouseLeave, TxtObj1Tab0BkBIC.MouseLeave, TxtObj1Tab0BkBez.MouseLeave,
            TxtObj1Tab0BkIBAN.MouseLeave, TxtObj1Tab0BkKtoInh.MouseLeave, TxtObj1Tab0Eigen1.MouseLeave, TxtObj1Tab0Eigen2.MouseLeave,
            TxtObj1Tab0EigenHandy1.MouseLeave, TxtObj1Tab0EigenHandy2.MouseLeave, TxtObj1Tab0EigenLand.MouseLeave, TxtObj1Tab0EigenOrt.MouseLeave,
            TxtObj1Tab0EigenPLZ.MouseLeave, TxtObj1Tab0EigenStr.MouseLeave, TxtObj1Tab0EigenTele1.MouseLeave, TxtObj1Tab0EigenTele2.MouseLeave,
            TxtObj1Tab0ObjNr.MouseLeave, TxtObj1Tab0Ort.MouseLeave, TxtObj1Tab0PLZ.MouseLeave, TxtObj1Tab0Str.MouseLeave, TxtObj1Tab0UStIdNr.MouseLeave,
            TxtObj1Tab1EhtAnz.MouseLeave, TxtObj1Tab1GarAnz.MouseLeave, TxtObj1Tab1KBezZ1.MouseLeave, TxtObj1Tab1KBezZ2.MouseLeave,
            TxtObj1Tab1KBezZ3.MouseLeave, TxtObj1Tab1KBezZ4.MouseLeave, TxtObj1Tab1KBezZ5.MouseLeave, TxtObj1Tab1KBezZ123.MouseLeave,
            TxtObj1Tab1KBezZ234.MouseLeave, TxtObj1Tab1KBezZ345.MouseLeave, TxtObj1Tab1NFl.MouseLeave, TxtObj1Tab1QM.MouseLeave,
            TxtObj1Tab1StpAnz.MouseLeave, TxtObj1Tab2KBezZus1.MouseLeave, TxtObj1Tab2KBezZus2.MouseLeave, TxtObj1Tab2KBezZus3.MouseLeave,
            TxtObj1Tab2KBezZus4.MouseLeave, TxtObj1Tab2KBezZus5.MouseLeave, TxtObj1Tab2KBezZus6.MouseLeave, TxtObj1Tab2KBezZus7.MouseLeave,
            TxtObj1Tab2Zus1.MouseLeave, TxtObj1Tab2Zus2.MouseLeave, TxtObj1Tab2Zus3.MouseLeave, TxtObj1Tab2Zus4.MouseLeave,
            TxtObj1Tab2Zus5.MouseLeave, TxtObj1Tab2Zus6.MouseLeave, TxtObj1Tab2Zus7.MouseLeave
        ' Uses the same colour as Obj1Feld_Leave, taken from HausMStart.LblColorLeave.
        CType(sender, Control).BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' As on tab 0, moving the mouse over tab 1 or 2 hides the save notice.
    ''' </summary>
    Private Sub TabPage12_MouseMove(sender As Object, e As MouseEventArgs) Handles TabPage1.MouseMove, TabPage2.MouseMove
        ' Hides LblObj1SpEnde whenever the mouse moves over either tab page.
        LblObj1SpEnde.Visible = False
    End Sub
#End Region
End Class
