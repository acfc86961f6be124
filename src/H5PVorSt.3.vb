Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Friend Class H5PVorSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the screen from the main window's size, colours and menu texts, then fills the house
    ''' list. Each position is derived from the control placed before it.
    ''' </summary>
    Private Sub H5PVorSt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
111:
        ' Any exception reports the last numbered label and ends the program.
        Try
            ForeColor = HausMStart.ForeColor
            BackColor = HausMStart.BackColor
            Width = HausMStart.Width
            Height = HausMStart.Height
            ' SetBounds repeats the size just set and also moves the form to the screen's top-left
            ' corner.
            SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            ' KeyPreview routes Escape and Enter to H5PVorSt_KeyPress before the focused control
            ' sees them.
            KeyPreview = True
            ' Fonts come from the main window before the layout below.
            SubBsFelderAkt()

            ' Menu texts mirror the items of the same name on HausMStart.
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
            MnuAusMWSt.Text = HausMStart.MnuAusMwSt.Text
            MnuAbr.Text = HausMStart.MnuAbr.Text
            MnuAbrManA.Text = HausMStart.MnuAbrManA.Text
            MnuAbrAbr.Text = HausMStart.MnuAbrAbr.Text
            MnuSich.Text = HausMStart.MnuSich.Text
            MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
            MnuSichSich2.Text = HausMStart.MnuSichSich2.Text

            ' Both strips copy the main window's position and size.
            MenuStrip1.Left = HausMStart.MenuStrip1.Left
            MenuStrip1.Top = HausMStart.MenuStrip1.Top
            MenuStrip1.Height = HausMStart.MenuStrip1.Height
            MenuStrip1.Width = HausMStart.MenuStrip1.Width

            MenuStrip2.Left = HausMStart.MenuStrip2.Left
            MenuStrip2.Top = HausMStart.MenuStrip2.Top
            MenuStrip2.Height = HausMStart.MenuStrip2.Height
            MenuStrip2.Width = HausMStart.MenuStrip2.Width

            ' HProgBez also serves as the caption of every message box on this screen.
            HProgBez = "HausM.3.0 " & HausMStart.MnuAusVorSt.Text
            ' SubMeTextProgBezAnw runs after HProgBez is set, and the title is taken from
            ' HMeTextProgBezAnw.
            SubMeTextProgBezAnw()
            Text = HMeTextProgBezAnw
            Icon = HausMStart.Icon
            MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            ' MnuAus alone gets the yellow logo colour, marking the Auswertungen menu this screen
            ' belongs to, just as H5PVKto1 marks MnuSt.
            MnuAus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

            LblVorStUeb1.Left = 0
            ' The heading sits HH6 below MenuStrip2, taken from that strip's own top and height.
            LblVorStUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblVorStUeb1.Height = HH24
            LblVorStUeb1.Width = MenuStrip2.Width
            LblVorStUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblVorStUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            ' The house list has two heights: it starts at HH120, ListViewObjNr_ColumnClick grows
            ' it to HH300 when it holds more than HListViewObjNrMaxAnz (4) houses, and Escape
            ' shrinks it back.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblVorStUeb1.Top + LblVorStUeb1.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The house list takes a third of the heading's width plus HW75.
            ListViewObjNr.Width = LblVorStUeb1.Width / 3 + HW75

440:
            ' LblVorStVon sits HW18 right of the house list and frames the date pickers below it.
            LblVorStVon.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW18
            LblVorStVon.Top = ListViewObjNr.Top
            LblVorStVon.Height = HH24
            LblVorStVon.Width = HW330
            LblVorStVon.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            ' The help label takes the last HW18 inside LblVorStVon.
            LblVorStVonHilfe.Left = LblVorStVon.Left + LblVorStVon.Width - HW18
            LblVorStVonHilfe.Top = LblVorStVon.Top
            LblVorStVonHilfe.Height = HH24
            LblVorStVonHilfe.Width = HW18

            ' ShowCheckBox lets each date be unchecked.
            DTPVorStVon.Left = LblVorStVon.Left + HW3
            DTPVorStVon.Top = LblVorStVon.Top + LblVorStVon.Height + HW3
            DTPVorStVon.Height = HH24
            DTPVorStVon.Width = HW126
            DTPVorStVon.ShowCheckBox = True
            DTPVorStVon.CustomFormat = "dd.MM.yyyy"

            LblVorStBis.Left = DTPVorStVon.Left + DTPVorStVon.Width + HW3
            LblVorStBis.Top = DTPVorStVon.Top
            LblVorStBis.Height = HH24
            LblVorStBis.Width = HW57
            LblVorStBis.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            ' Worked: DTPVorStBis.Left = LblVorStVon.Left + HW3 + HW126 + HW3 + HW57 + HW3, and
            ' its width is HW330 − HW3 − HW126 − HW3 − HW57 − HW3, so Left + Width =
            ' LblVorStVon.Left + HW330.
            DTPVorStBis.Left = LblVorStBis.Left + LblVorStBis.Width + HW3
            DTPVorStBis.Top = DTPVorStVon.Top
            DTPVorStBis.Height = HH24
            ' The Bis picker ends at the right edge of LblVorStVon.
            DTPVorStBis.Width = (LblVorStVon.Width - HW3 - DTPVorStVon.Width - HW3 - LblVorStBis.Width - HW3)
            DTPVorStBis.ShowCheckBox = True
            DTPVorStBis.CustomFormat = "dd.MM.yyyy"

            ButtonVorStAnzNeu.Left = DTPVorStVon.Left
            ' The button sits HH3 under the Von picker, aligned with it.
            ButtonVorStAnzNeu.Top = DTPVorStVon.Top + DTPVorStVon.Height + HH3
            ButtonVorStAnzNeu.Height = HH30
            ButtonVorStAnzNeu.Width = HW126
            ButtonVorStAnzNeu.Text = "Anzeige neu"

            ListViewAnzeige.Left = 0
            ' The expense list starts just under the house list at its small height; when the
            ' house list grows it covers the top of this list, so ColumnClick brings it to the
            ' front.
            ListViewAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH3
            ListViewAnzeige.Height = HH450
            ListViewAnzeige.Width = LblVorStUeb1.Width
            ' The help label sits at the top right of the expense list, HW33 in from its edge, and
            ' BringToFront keeps it visible over the list.
            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW33
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH21
            LblListViewAnzeigeHilfe.Width = HW18
            LblListViewAnzeigeHilfe.BringToFront()
            ' Without loaded HausM-Konten (HTVKtoGeladen False) the screen stays with an empty
            ' house list.
            SubVKtoTLaden()
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf &
                       "Keine weitere Verarbeitung möglich !", vbCritical, HProgBez)
                Exit Sub
            End If
            ' The house list is copied from the main window, so with no houses there is nothing to
            ' pick.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                       vbExclamation, HProgBez)
                Exit Sub
            End If
            ' The house list is filled last, after both checks.
            SubListViewObjNrFuellen()
        Catch excpt As System.Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '**************************************************************************
    Private Sub SubListViewObjNrFuellen()
        '**************************************************************************
        Try
110:
            ' Columns, rows and any sorter are removed before the copy.
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
115:
            ' The columns and rows are copied from the main window's house list.
            For Z1 = 0 To (HausMStart.ListViewObjNr.Columns.Count - 1) Step 1
                ' Header text, width and alignment are copied, including any sort arrow in the
                ' text.
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
125:
            ' Only columns 0 to 2 stay visible, and column 2 is widened.
            For Z1 = 3 To (ListViewObjNr.Columns.Count - 1) Step 1
                ' Columns 3 onward are hidden; ListViewObjNr_ColumnClick still sorts by columns 3
                ' and 5.
                ListViewObjNr.Columns(Z1).Width = 0
            Next Z1
            ' Column 2 is widened to HW300.
            ListViewObjNr.Columns(2).Width = HW300
180:
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' Each main-window row is taken through HausMStart.LVItemObjNr, and its item text
                ' and every subitem are copied in column order.
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                HText1 = HausMStart.LVItemObjNr.SubItems.Item(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To (HausMStart.ListViewObjNr.Columns.Count - 1) Step 1
                    HText1 = HausMStart.LVItemObjNr.SubItems.Item(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
220:
            ' The selection is taken over by index, which needs both lists in the same order.
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                If HausMStart.ListViewObjNr.Items(Z1).Selected = True Then
                    ' Selecting a row raises ListViewObjNr_SelectedIndexChanged, which reads the
                    ' house and builds the expense list; only the first selected row is taken
                    ' over.
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1
310:
            ' The selected row is scrolled into view; without a selection nothing happens.
            If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then
312:
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If
            End If

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '**************************************************************************
    Private Sub SubBsFelderAkt()
        '**************************************************************************
        ' Menus take the menu font, and all other fields take the field font from the main window.
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font

        LblVorStUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font

        LblVorStVon.Font = HausMStart.LblBsFontFelder.Font
        DTPVorStVon.Font = HausMStart.LblBsFontFelder.Font

        LblVorStBis.Font = HausMStart.LblBsFontFelder.Font
        DTPVorStBis.Font = HausMStart.LblBsFontFelder.Font

        ButtonVorStAnzNeu.Font = HausMStart.LblBsFontFelder.Font

        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
    End Sub

    ''' <summary>
    ''' Marks the picked house with ►, reads its master record, presets the dates from the day after
    ''' the last settlement to today and builds the list of its expenses with input tax.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        Try
10:
            ' The event also fires when a selection is removed; with nothing selected the marks
            ' and the expense list stay as they are.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' Column 0 of every row is rewritten, so only selected rows carry ►.
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

            ' The expense list is emptied before the new house is read.
            ListViewAnzeige.Items.Clear()

20:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The house number is taken from column 1's text and converted for the range
                ' check.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
40:
                ' Example: 0 or 1000 stop with the message, 12 passes.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
50:
                ' The house's master record is read and the file closed at once.
                SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)

                ' The menu item names the picked house number.
                MnuAnzStObj.Text = "Stammdaten anzeigen für das Haus Nr. " & H6ObjNr.ToString

80:
                ' Setting the pickers clears the list through their TextChanged handlers, so the
                ' list is built after both are set.
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' The Von picker starts the day after HObjlNKAbr, the Bis picker at today's date.
                DTPVorStVon.Value = HDateHilfTTMMJJJJ
                DTPVorStBis.Value = CDate(HTagesDatumTTMMJJJJ)

                ' The expense list is built once both pickers are set.
                SubListViewAnzeigeAufbau()
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        Try
            ' Column 0 holds only the ► mark.
            If e.Column = 0 Then Exit Sub
            ' With more than HListViewObjNrMaxAnz rows the list grows to full height and is
            ' brought in front of ListViewAnzeige; Escape shrinks it again.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
6:          HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' The main window's house list keeps the descending keys of columns 1 and 2 in
                ' its columns 3 and 5.
                Case 1
                    ' Worked: clicking a column 1 header that ends in ▲ sorts by hidden column 3
                    ' and sets ▼; clicking again sorts by column 1 and sets ▲; a header without an
                    ' arrow keeps its whole text and gets ▲. Column 2 works the same with hidden
                    ' column 5.
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3
                            ' HSortSpalte is set before the comparer is assigned; assigning a
                            ' ListViewItemSorter sorts the rows at once.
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
                Case Else
                    ' Clicks on columns 3 and up change neither the order nor the headers.
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1
110:        ListViewObjNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ButtonVorStAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVorStAnzNeu.Click
        ' Rebuilds the expense list with the dates now in the pickers, without reading the house
        ' again.
        SubListViewAnzeigeAufbau()
    End Sub

    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.Click
        Hilfe = "Anzeige der Ausgaben mit Vorsteuer für das gewählte Haus."
        Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie nach jeder Spalte sortieren."
        ' The popup appears at point (800, 20) of the expense list, converted to screen
        ' coordinates.
        Help.ShowPopup(Me, Hilfe, ListViewAnzeige.PointToScreen(New Point(800, 20)))
    End Sub

    '**************************************************************************
    Private Sub H5PVorSt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '**************************************************************************
        Try
160:
            ' All files are closed and the cursor reset before the house list is handed back.
            FileClose()
            Me.Cursor = Cursors.Default
200:
            ' The house list goes back to the main window with its header arrows and selection.
            HausMStart.ListViewObjNr.Items.Clear()
            ' Without a sorter the copied rows keep this form's order, which the selection by
            ' index below relies on.
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
            For Z1 = 0 To (ListViewObjNr.Columns.Count - 1) Step 1
                ' Header texts are copied back, including the arrow of the current sort.
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1
222:
            For Z1 = 0 To (ListViewObjNr.Items.Count - 1) Step 1
                ' Each row is copied cell by cell into the main window's list.
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems.Item(0).Text
224:
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To (ListViewObjNr.Columns.Count - 1) Step 1
226:
                    HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:
                    HausMStart.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
230:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The main window's row with the same index is selected, since both lists now hold
                ' the rows in the same order.
                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '**************************************************************************
    Private Sub H5PVorSt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '**************************************************************************
111:
        Try
            ' Asc(KeyChar) is compared with Keys.Escape (27) and Keys.Enter (13), whose values
            ' match the character codes.
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Escape
                    ' Escape only shrinks the house list when it is at full height.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ' The shrunk list gets the leave colour and scrolls its selected row back
                        ' into view.
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:
                            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:
                                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        ' Escape with the list already small does nothing.
                        Exit Sub
                    End If
                ' Enter is swallowed and turned into Tab to move to the next control.
                Case System.Windows.Forms.Keys.Enter : eventArgs.KeyChar = Chr(0) : eventArgs.Handled = True
                    ' Chr(0) and Handled keep the focused control from taking the Enter; SendKeys
                    ' moves focus to the next control.
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf _
            & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '------------------------------------------  Drucken
    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Page setup is done by the shared SubDruSeiteEinrichten with this form's dialog and
        ' document.
        SubDruSeiteEinrichten(PageSetupDialog1, PrintDocument1)
    End Sub

    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        ' "DS" in HComDia1 is the code this menu item sets before H5PComDia1 is shown.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
20:     Try
            ' The preview renders its pages through PrintPage; OK then prints the document again
            ' from the first row.
            PrintPreviewDialog1.Document = PrintDocument1
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
            If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                HDruZ2 = 0
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Druckvorschau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
111:    Try
            PrintDialog1.Document = PrintDocument1
            ' No selection or page range is offered, so each print run prints every page; printing
            ' to a file is allowed.
            PrintDialog1.AllowSelection = False
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                ' HDruZ2 is reset here as well as in BeginPrint.
                HDruZ2 = 0
                PrintDocument1.DefaultPageSettings.Landscape = False
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Resets the page counter and the first row at the start of every print or preview run.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' BeginPrint is raised at the start of each Print call and each preview rendering, before
        ' the first PrintPage.
        SZ = 0
        HDruZ2 = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Strings.Left takes the first ten characters of each picker's value as text for the
        ' heading.
        HTextUeb1 = "Vorsteuer Einzelnachweis, Buchungsdatum " &
            Strings.Left(DTPVorStVon.Value, 10) & " - " & Strings.Left(DTPVorStBis.Value, 10)
        ' SubDruListViewSeite draws the page from ListViewAnzeige, after the heading above is set.
        SubDruListViewSeite(e, ListViewAnzeige, True)
    End Sub

End Class
