Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' Start of the settlement: choose the house and the period, then H5PAbr4 computes the tenants'
''' settlements. Sets the house (H6ObjNr and its record), the period block of H5PKonst, the
''' account tables and the account totals of the period that H5PAbr4 reads.
''' </summary>
Partial Friend Class H5PAbr1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by two routines. The fill routine keeps the row just added in it. The selection
    ''' handler uses it as its loop variable and then as the marked row.
    ''' </summary>
    Private LVItemObjNr As ListViewItem

    ''' <summary>
    ''' Applies the main window's menu and field fonts. Load calls it, and so do the font menu
    ''' handlers after opening the font dialog.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        ' Lists every control of the form that takes the field font; a control missing from this
        ' array keeps its old font.
        For Each HSteuer As Control In New Control() {LblAbr1Ueb1, LblListViewObjNr, LblListViewObjNrHilfe, ListViewObjNr, LblAbr1Datum, LblAbr1AbMo,
                                                      LblAbr1DatumHilfe, LblAbr1Bis1, LblAbr1Bis2, DTPAbr1DatumVon, DTPAbr1DatumBis,
                                                      DTPAbr1AbMoVon, DTPAbr1AbMoBis, ButtonAbr1Start}
            HSteuer.Font = HausMStart.LblBsFontFelder.Font
        Next
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab: the key is cleared and marked handled, then a Tab is sent, so Enter
    ''' moves to the next field.
    ''' </summary>
    Private Sub H5PAbr1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case Asc(eventArgs.KeyChar)
            ' Escape falls into an empty case and passes through unchanged.
            Case System.Windows.Forms.Keys.Escape
            Case System.Windows.Forms.Keys.Enter
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Takes colours, size, icon, menu captions and menu positions from HausMStart, lays out the
    ''' controls, and fills the house list last.
    ''' </summary>
    Private Sub H5PAbr1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            ' The form covers the same size as the main window, placed at the top-left corner of
            ' the screen.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            Me.Icon = HausMStart.Icon
            SubBsFelderAkt()
20:
            'Menüpunkte
            MnuSt.Text = HausMStart.MnuSt.Text
            MnuStObj.Text = HausMStart.MnuStObj.Text
            MnuStVKto.Text = HausMStart.MnuStVKto.Text
            MnuStEht.Text = HausMStart.MnuStEht.Text
            MnuStAnw.Text = HausMStart.MnuStAnw.Text
            MnuStAnz.Text = HausMStart.MnuStAnz.Text
            MnuStTermigO.Text = HausMStart.MnuStTermigO.Text
            MnuStWordgO.Text = HausMStart.MnuStWordgO.Text
            MnuBuch.Text = HausMStart.MnuBuch.Text
            MnuBuchZahl.Text = HausMStart.MnuBuchZahl.Text
            MnuBuchLoe.Text = HausMStart.MnuBuchLoe.Text
            MnuAus.Text = HausMStart.MnuAus.Text
            MnuJourAlle.Text = HausMStart.MnuJourAlle.Text
            MnuJourHaus.Text = HausMStart.MnuJourHaus.Text
            MnuAusEinz.Text = HausMStart.MnuAusEinz.Text
            MnuAusObjAu.Text = HausMStart.MnuAusObjAu.Text
            MnuAusEinUeb.Text = HausMStart.MnuAusEinUeb.Text
            MnuAusVorSt.Text = HausMStart.MnuAusVorSt.Text
            MnuAusMwSt.Text = HausMStart.MnuAusMwSt.Text
            MnuAbr.Text = HausMStart.MnuAbr.Text
            MnuAbrManA.Text = HausMStart.MnuAbrManA.Text
            MnuAbrAbr.Text = HausMStart.MnuAbrAbr.Text
            MnuSich.Text = HausMStart.MnuSich.Text
            MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
            MnuSichSich2.Text = HausMStart.MnuSichSich2.Text
            MnuAnsicht.Text = HausMStart.MnuAnsicht.Text
            MnuAnsichtBsBackColor.Text = HausMStart.MnuAnsichtBsBackColor.Text
            MnuAnsichtBsFontFelder.Text = HausMStart.MnuAnsichtBsFontFelder.Text
            MnuAnsichtBsFontMenus.Text = HausMStart.MnuAnsichtBsFontMenus.Text
            ' The form's own start item gets the settlement caption; it runs the same handler as
            ' the start button.
            MnuAbr1Start.Text = HausMStart.MnuAbrAbr.Text
            MenuStrip1.BackColor = HausMStart.MenuStrip1.BackColor
            MenuStrip2.BackColor = HausMStart.MenuStrip1.BackColor
            ' Only the settlement menu gets the logo yellow, the same colour as the heading
            ' LblAbr1Ueb1.
            MnuAbr.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MenuStrip1.SetBounds(HausMStart.MenuStrip1.Left, HausMStart.MenuStrip1.Top, HausMStart.MenuStrip1.Width, HausMStart.MenuStrip1.Height)
            MenuStrip2.SetBounds(HausMStart.MenuStrip2.Left, HausMStart.MenuStrip2.Top, HausMStart.MenuStrip2.Width, HausMStart.MenuStrip2.Height)

            ' HProgBez is the version text plus the settlement caption and is the title of every
            ' message box on this form.
            HProgBez = HProgVer & HausMStart.MnuAbrAbr.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
30:
            ' Each SetBounds places a control from one set before it (Top + Height or Left +
            ' Width). Moving or resizing one shifts those after it, so the order of these lines
            ' matters.
            LblAbr1Ueb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, MenuStrip2.Width, HH24)
            LblAbr1Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblAbr1Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblAbr1Ueb1.TextAlign = ContentAlignment.MiddleCenter
            LblAbr1Ueb1.Text = HausMStart.MnuAbrAbr.Text & ": Haus und Abrechnungszeitraum wählen"

            LblListViewObjNr.SetBounds(0, LblAbr1Ueb1.Top + LblAbr1Ueb1.Height + HH12, HW440, HH24)
            LblListViewObjNr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblListViewObjNr.Text = "Haus markieren"
            LblListViewObjNrHilfe.SetBounds(LblListViewObjNr.Left + LblListViewObjNr.Width, LblListViewObjNr.Top, HW18, HH24)
            ListViewObjNr.SetBounds(0, LblListViewObjNr.Top + LblListViewObjNr.Height, HW440 + HW18, HH300)

            ' The date block sits right of the house list, level with the list's label; the month
            ' row below is HH30 lower.
            LblAbr1Datum.SetBounds(ListViewObjNr.Left + ListViewObjNr.Width + HW24, LblListViewObjNr.Top, HW210, HH24)
            LblAbr1Datum.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblAbr1Datum.Text = "Abrechnungszeitraum von"
            DTPAbr1DatumVon.SetBounds(LblAbr1Datum.Left + LblAbr1Datum.Width, LblAbr1Datum.Top, HW126, HH24)
            LblAbr1Bis1.SetBounds(DTPAbr1DatumVon.Left + DTPAbr1DatumVon.Width, LblAbr1Datum.Top, HW33, HH24)
            LblAbr1Bis1.Text = "bis"
            DTPAbr1DatumBis.SetBounds(LblAbr1Bis1.Left + LblAbr1Bis1.Width, LblAbr1Datum.Top, HW126, HH24)
            LblAbr1DatumHilfe.SetBounds(DTPAbr1DatumBis.Left + DTPAbr1DatumBis.Width, LblAbr1Datum.Top, HW18, HH24)

            LblAbr1AbMo.SetBounds(LblAbr1Datum.Left, LblAbr1Datum.Top + HH30, HW210, HH24)
            LblAbr1AbMo.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblAbr1AbMo.Text = "Abrechnungsmonate von"
            DTPAbr1AbMoVon.SetBounds(DTPAbr1DatumVon.Left, LblAbr1AbMo.Top, HW126, HH24)
            LblAbr1Bis2.SetBounds(LblAbr1Bis1.Left, LblAbr1AbMo.Top, HW33, HH24)
            LblAbr1Bis2.Text = "bis"
            DTPAbr1AbMoBis.SetBounds(DTPAbr1DatumBis.Left, LblAbr1AbMo.Top, HW126, HH24)

            ' The month pickers show only month and year. SubAbr1Start reads them through the same
            ' MM.yyyy format, so their day part is dropped.
            DTPAbr1DatumVon.CustomFormat = "dd.MM.yyyy"
            DTPAbr1DatumBis.CustomFormat = "dd.MM.yyyy"
            DTPAbr1AbMoVon.CustomFormat = "MM.yyyy"
            DTPAbr1AbMoBis.CustomFormat = "MM.yyyy"

            ButtonAbr1Start.SetBounds(LblAbr1Datum.Left, LblAbr1AbMo.Top + HH45, HW240, HH30)
            ButtonAbr1Start.BackColor = HausMStart.LblColorLeave.BackColor
40:
            ' Filling runs after the pickers are laid out. The selection copied during filling
            ' raises SelectedIndexChanged, and that handler sets the picker values.
            SubListViewObjNrFuellen()
        Catch ex As Exception
            ' Err.Erl names the last numbered label reached, here 10 to 40, which locates the
            ' failing block.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Copies columns and rows of the main window's house list and selects the same house.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
110:
        ' With no sorter the rows keep the main list's order, so row Z1 here matches row Z1 there.
        ' The selection copy below depends on that match.
        Try
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next
            ' Hides every column from index 3 on, then shows column 7 again. The main list must
            ' have at least eight columns for Columns(7).
            For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0
            Next
            ListViewObjNr.Columns(7).Width = HW126
            ' Column 2 takes the list width left after columns 0, 1 and 7, with HW24 kept free.
            ListViewObjNr.Columns(2).Width = ListViewObjNr.Width - ListViewObjNr.Columns(0).Width - ListViewObjNr.Columns(1).Width - HW126 - HW24
180:
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' The main window's row field serves as the cursor, so afterwards it holds that
                ' window's last row.
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                ' Items.Add fills column 0; the inner loop adds the remaining columns as subitems
                ' in order.
                LVItemObjNr = ListViewObjNr.Items.Add(HausMStart.LVItemObjNr.SubItems(0).Text)
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    LVItemObjNr.SubItems.Add(HausMStart.LVItemObjNr.SubItems(Z2).Text)
                Next
            Next
220:
            ' Copies only the first marked house. Setting Selected raises SelectedIndexChanged,
            ' which reads that house and proposes the period.
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                If HausMStart.ListViewObjNr.Items(Z1).Selected Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' A house is marked: its record is read and the period is proposed from its last
    ''' settlement, the day after it to twelve months later.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
100:
        Try
            ' The event also fires when a mark is removed; with nothing marked, H6ObjNr and the
            ' pickers keep their last values.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            For Each LVItemObjNr In ListViewObjNr.Items
                ' Column 0 shows an arrow on the marked row only and is cleared on all others.
                LVItemObjNr.SubItems(0).Text = If(LVItemObjNr.Selected, "►", vbNullString)
            Next
110:
            LVItemObjNr = ListViewObjNr.SelectedItems(0)
            H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' H6ObjNr is set before the house file is opened and read. DNr6Obj is closed right
            ' after the read.
            SubObjOpen()
            SubObjGetH()
            FileClose(DNr6Obj)
120:
            ' With a valid last settlement date, the period runs from the day after it for twelve
            ' months. Example: 31.12.2023 gives 01.01.2024 to 31.12.2024. Without one, it is the
            ' previous calendar year: in 2025, 01.01.2024 to 31.12.2024.
            If IsDate(HObjlNKAbr) Then
                HAbrVonDatumDate = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                HAbrBisDatumDate = DateAdd(DateInterval.Month, 12, CDate(HObjlNKAbr))
            Else
                HAbrVonDatumDate = DateSerial(Year(Today) - 1, 1, 1)
                HAbrBisDatumDate = DateSerial(Year(Today) - 1, 12, 31)
            End If
            ' The month pickers get the same dates; they show only month and year.
            DTPAbr1DatumVon.Value = HAbrVonDatumDate
            DTPAbr1DatumBis.Value = HAbrBisDatumDate
            DTPAbr1AbMoVon.Value = HAbrVonDatumDate
            DTPAbr1AbMoBis.Value = HAbrBisDatumDate
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The button and the menu item share this handler.
    ''' </summary>
    Private Sub ButtonAbr1Start_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAbr1Start.Click, MnuAbr1Start.Click
        SubAbr1Start()
    End Sub

    ''' <summary>
    ''' Checks the period, sets what H5PAbr4 reads and opens it.
    ''' </summary>
    Private Sub SubAbr1Start()
100:
        Try
            If ListViewObjNr.SelectedItems.Count = 0 Then
                MsgBox("Kein Haus markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' Formatting and converting back drops the time part of the pickers' values, so the
            ' comparisons below use dates only. The strings also go into the heading text.
            HAbrVonDatumString = Format(DTPAbr1DatumVon.Value, "dd.MM.yyyy")
            HAbrBisDatumString = Format(DTPAbr1DatumBis.Value, "dd.MM.yyyy")
            HAbrVonDatumDate = CDate(HAbrVonDatumString)
            HAbrBisDatumDate = CDate(HAbrBisDatumString)
            HAbrVonAbMoString = Format(DTPAbr1AbMoVon.Value, "MM.yyyy")
            HAbrBisAbMoString = Format(DTPAbr1AbMoBis.Value, "MM.yyyy")
            HAbrVonAbMoDate = CDate(HAbrVonAbMoString)
            HAbrBisAbMoDate = CDate(HAbrBisAbMoString)
110:
            ' A reversed range is refused; equal dates pass as a one-day period.
            If HAbrBisDatumDate < HAbrVonDatumDate Then
                MsgBox("Abrechnungszeitraum von-bis prüfen !" & vbNewLine & "Das bis-Datum liegt vor dem von-Datum.", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' The start must lie after the last settlement. With a last date of 31.12.2023, a
            ' start of 31.12.2023 is refused and 01.01.2024 passes. AndAlso keeps CDate away from
            ' text that is not a date.
            If IsDate(HObjlNKAbr) AndAlso HAbrVonDatumDate <= CDate(HObjlNKAbr) Then
                MsgBox("Abrechnungszeitraum von-bis prüfen !" & vbNewLine & "Die letzte Abrechnung für dieses Haus geht bis zum " & HObjlNKAbr & ".", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' The months are checked only for order, not against the date period, so the two may
            ' differ.
            If HAbrBisAbMoDate < HAbrVonAbMoDate Then
                MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
120:
            'Haus und Zeitraum
            SubObjOpen()
            ' Reads the house record again for the marked H6ObjNr before HObjStr goes into the
            ' heading.
            SubObjGetH()
            FileClose(DNr6Obj)
            ' The day count includes both ends: 01.01.2024 to 31.12.2024 gives DateDiff 365, plus
            ' 1, so 366 days.
            HObjAbrTT = DateDiff(DateInterval.Day, HAbrVonDatumDate, HAbrBisDatumDate) + 1
            HAbrLblOben1 = "Haus Nr. " & H6ObjNr & Space(2) & VB.Trim(HObjStr) & ",  Abrechnungszeitraum " & HAbrVonDatumString & " - " & HAbrBisDatumString _
                & " (" & HObjAbrTT & " Tage),  Abrechnungsmonate " & HAbrVonAbMoString & " - " & HAbrBisAbMoString
130:
            'Konten
            SubVKtoTLaden()
140:
            'Ausgaben je Konto im Abrechnungszeitraum und die Zahlungen mit Lohnanteilen (§ 35a)
            Array.Clear(TVKtoAbr2, 0, TVKtoAbr2.Length)
            ' ReDim gives zeroed entries 0 to 1000. Z3 fills them from index 1, so entry 0 stays
            ' unused and the cap below stops at 1000.
            ReDim T35aLohnanteileZalSatzNr(1000)
            Z3 = 0
            ' The record count is the file length divided by 500 with the fraction dropped. For
            ' example, 25,100 bytes gives 50 records, numbered 1 to 50; a trailing partial record
            ' is not read.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
            For IndZalAnf = 1 To IndZalEnd
                ' HZalSatzNr must be set before the open and read. Each record is opened, read and
                ' closed on its own.
                HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                FileClose(DNr6Zal)
                ' A record counts only if it has kind ZAL61, belongs to this house, has a valid
                ' month inside the month range (both ends included) and an account from 1 to 99.
                If HZalSKZ <> "ZAL61" Then Continue For
                If HZalObjNr <> H6ObjNr Then Continue For
                If Not IsDate(HZalAbMo) Then Continue For
                If CDate(HZalAbMo) < HAbrVonAbMoDate Or CDate(HZalAbMo) > HAbrBisAbMoDate Then Continue For
                If HZalVKtoNr < 1 Or HZalVKtoNr > 99 Then Continue For
                ' Per account, column 1 sums HZalAus and column 2 sums HZalAusVSt. The table is
                ' cleared above, so the totals cover only this run.
                TVKtoAbr2(HZalVKtoNr, 1) = TVKtoAbr2(HZalVKtoNr, 1) + HZalAus
                TVKtoAbr2(HZalVKtoNr, 2) = TVKtoAbr2(HZalVKtoNr, 2) + HZalAusVSt
                ' A record with any nonzero HZalArbeit2, HZalArbeit3 or HZalArbeit4 has its number
                ' listed. Once 1000 entries are filled, further ones are skipped without a
                ' message.
                If (HZalArbeit2 <> 0 Or HZalArbeit3 <> 0 Or HZalArbeit4 <> 0) And Z3 < 1000 Then
                    Z3 = Z3 + 1
                    T35aLohnanteileZalSatzNr(Z3) = HZalSatzNr
                End If
            Next
            'die Verarbeitungsarten der Konten mit Ausgaben des Hauses
            Array.Clear(TVerArt, 0, TVerArt.Length)
            ' TVerArt(k) becomes 1 for each processing kind k from 1 to KVerMax used by an account
            ' with TVKto51 set and nonzero expenses; negative sums count as nonzero. All other
            ' kinds stay 0 from the Clear above.
            For ZVKto1 = 1 To 99
                If TVKto51(ZVKto1) And TVKtoAbr2(ZVKto1, 1) <> 0 And TVKtoVer(ZVKto1) >= 1 And TVKtoVer(ZVKto1) <= KVerMax Then TVerArt(TVKtoVer(ZVKto1)) = 1
            Next
150:
            FileClose()
            Me.Close()
            H5PAbr4.Show()
        Catch ex As Exception
            ' Err.Erl here is one of 100 to 150, locating the failing step of the start.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr1Start !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The popup appears HH24 below the label's top-left corner, just under the label.
    ''' </summary>
    Private Sub LblListViewObjNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.Click
        ' HTextBkOderNKvoll is joined straight to "abrechnung" and forms one word with it.
        Hilfe = "Markieren Sie das Haus, für das die " & HTextBkOderNKvoll & "abrechnung erstellt werden soll."
        Hilfe = Hilfe & vbNewLine & "Der Abrechnungszeitraum wird ab dem Tag nach der letzten Abrechnung für 12 Monate vorgeschlagen."
        Help.ShowPopup(Me, Hilfe, LblListViewObjNrHilfe.PointToScreen(New Point(0, HH24)))
    End Sub

    Private Sub LblAbr1DatumHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAbr1DatumHilfe.Click
        Hilfe = "Der Abrechnungszeitraum muss nach der letzten Abrechnung des Hauses beginnen; das bis-Datum darf nicht vor dem von-Datum liegen."
        Hilfe = Hilfe & vbNewLine & "Abgerechnet werden die Ausgaben, deren Abrechnungsmonat in den Abrechnungsmonaten von-bis liegt."
        Help.ShowPopup(Me, Hilfe, LblAbr1DatumHilfe.PointToScreen(New Point(0, HH24)))
    End Sub

    ''' <summary>
    ''' Both help labels share the hover colours of the main window.
    ''' </summary>
    Private Sub LblHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseEnter, LblAbr1DatumHilfe.MouseEnter
        CType(sender, Label).BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseLeave, LblAbr1DatumHilfe.MouseLeave
        CType(sender, Label).BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Does nothing while no house is marked. Otherwise it passes H6ObjNr and the caller code Abr1
    ''' on, disables this form and shows the house display.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Abr1"
        Enabled = False
        H5PObj1Anz.Show()
    End Sub

    ''' <summary>
    ''' HComDia1 tells H5PComDia1 which setting to edit: HF for the background here, FE and ME in
    ''' the font handlers below.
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

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    ''' <summary>
    ''' Closes all open files, then the form.
    ''' </summary>
    Private Sub MnuAbr1Ende_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbr1Ende.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Choosing settlement again from inside this form only shows a message.
    ''' </summary>
    Private Sub MnuAbrAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrAbr.Click
        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    ''' <summary>
    ''' Each menu handler from here on closes all open files and this form before showing the chosen
    ''' form.
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Private Sub MnuStVKto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Private Sub MnuStAnz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnz.Click
        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub

    Private Sub MnuStTermigO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub

    Private Sub MnuStWordgO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub

    Private Sub MnuBuchZahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Private Sub MnuBuchLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
        FileClose()
        Me.Close()
        H5PJourHaus.Show()
    End Sub

    Private Sub MnuAusEinz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Me.Close()
        H5PEinz.Show()
    End Sub

    Private Sub MnuAusObjAu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    Private Sub MnuAusEinUeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Private Sub MnuAusVorSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Private Sub MnuAusMwSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusMwSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    Private Sub MnuAbrManA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    Private Sub MnuSichSich1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub

    Private Sub MnuSichSich2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub
End Class
