Option Strict Off
Option Explicit On

Partial Friend Class H5PEinz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fits the form to the main window, copies its menu texts, colours and fonts, lays the
    ''' controls out top to bottom, loads the HausM accounts and copies the house list; each of the
    ''' last two steps stops Load with a message when it finds nothing.
    ''' </summary>
    Private Sub H5PEinz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

120:
            ' Anpassung an HausM
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            ' Width and Height are set again by SetBounds, which puts the form at 0,0 in the main
            ' window's size.
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)

            ' Wichtig, damit Taste Return als KeyPress - Ereignis erkannt wird !
            Me.KeyPreview = True

            ' The fonts are applied before the layout below, and again from the Ansicht menu after
            ' a font dialog.
            Call SubBsFelderAkt()

            ' Übernahme der Labels und MenüStrip-Einträge aus der Hauptmaske (HausMStart):
            Me.MnuSt.Text = HausMStart.MnuSt.Text
            Me.MnuStObj.Text = HausMStart.MnuStObj.Text
            Me.MnuStVKto.Text = HausMStart.MnuStVKto.Text
            Me.MnuStEht.Text = HausMStart.MnuStEht.Text
            Me.MnuStAnw.Text = HausMStart.MnuStAnw.Text
            Me.MnuStAnz.Text = HausMStart.MnuStAnz.Text
            Me.MnuStTermigO.Text = HausMStart.MnuStTermigO.Text
            Me.MnuStWordgO.Text = HausMStart.MnuStWordgO.Text

            Me.MnuBuch.Text = HausMStart.MnuBuch.Text
            Me.MnuBuchZahl.Text = HausMStart.MnuBuchZahl.Text
            Me.MnuBuchLoe.Text = HausMStart.MnuBuchLoe.Text

            Me.MnuAus.Text = HausMStart.MnuAus.Text
            Me.MnuJourAlle.Text = HausMStart.MnuJourAlle.Text
            Me.MnuJourHaus.Text = HausMStart.MnuJourHaus.Text
            Me.MnuAusEinz.Text = HausMStart.MnuAusEinz.Text
            Me.MnuAusObjAu.Text = HausMStart.MnuAusObjAu.Text
            Me.MnuAusEinUeb.Text = HausMStart.MnuAusEinUeb.Text
            Me.MnuAusVorSt.Text = HausMStart.MnuAusVorSt.Text
            Me.MnuAusMWSt.Text = HausMStart.MnuAusMwSt.Text

            Me.MnuAbr.Text = HausMStart.MnuAbr.Text
            Me.MnuAbrManA.Text = HausMStart.MnuAbrManA.Text
            Me.MnuAbrAbr.Text = HausMStart.MnuAbrAbr.Text

            Me.MnuSich.Text = HausMStart.MnuSich.Text
            Me.MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
            Me.MnuSichSich2.Text = HausMStart.MnuSichSich2.Text

            ' MenuStrips verschieben
            Me.MenuStrip1.Left = HausMStart.MenuStrip1.Left
            Me.MenuStrip1.Top = HausMStart.MenuStrip1.Top
            Me.MenuStrip1.Height = HausMStart.MenuStrip1.Height
            Me.MenuStrip1.Width = HausMStart.MenuStrip1.Width

            ' Both strips take the main window's place and size, so the rows below start where
            ' they start there.
            Me.MenuStrip2.Left = HausMStart.MenuStrip2.Left
            Me.MenuStrip2.Top = HausMStart.MenuStrip2.Top
            Me.MenuStrip2.Height = HausMStart.MenuStrip2.Height
            Me.MenuStrip2.Width = HausMStart.MenuStrip2.Width

            ' HProgBez gets the main window's text for this entry and is also the caption of every
            ' message box on this screen.
            HProgBez = "HausM.3.0" & " " & HausMStart.MnuAusEinz.Text
            Call SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

            Me.Icon = HausMStart.Icon

            ' MnuAus alone takes the logo yellow; the other top entries keep the main strip
            ' colour.
            Me.MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuAus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

200:
            ' Hilfsüberschrift
            Me.LblEinzUeb1.Left = 0
            ' The heading sits HH6 below MenuStrip2 and spans its width, which serves as the width
            ' of the whole layout.
            Me.LblEinzUeb1.Top = Me.MenuStrip2.Top + Me.MenuStrip2.Height + HH6
            Me.LblEinzUeb1.Height = HH24
            Me.LblEinzUeb1.Width = Me.MenuStrip2.Width
            Me.LblEinzUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.LblEinzUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            Me.LblEinzUeb1.Text = "Hier sehen Sie die Einzahlungen der Mieter eines Hauses." & " " & "Zum Löschen werden die Zahlungen markiert."

            ' Obj-Listview links, Eht-Listview rechts daneben
            HListViewObjNrHoeheVoll = HH300
            ' Each list has a full height (HH300) and a small one (HH120); both start small, and
            ' Esc in KeyPress shrinks a list only when it is at full height.
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4

            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblEinzUeb1.Top + LblEinzUeb1.Height + HH3
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The house list takes a third of the strip width and the tenant list the rest less a
            ' gap of HW6: a strip of 900 gives 300 and 900 - 300 - HW6.
            ListViewObjNr.Width = MenuStrip2.Width / 3

            HListViewEhtNrHoeheVoll = HH300
            HListViewEhtNrHoeheKlein = HH120
            HListViewEhtNrMaxAnz = 4

            ListViewEhtNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW6
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = Me.MenuStrip2.Width - ListViewObjNr.Width - HW6

300:
            ' Optionsfelder: alle Mieter / markierter Mieter, Abr.-Jahr / Vorjahr / alle
            Me.GroupEinzAlleEineEht.Left = 0
            ' The two option groups stand side by side below the lists, the date group below them
            ' and the payment list below that, each HH6 lower than the one above.
            Me.GroupEinzAlleEineEht.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            Me.GroupEinzAlleEineEht.Height = HH75 + HH24
            Me.GroupEinzAlleEineEht.Width = HW315

            Me.GroupEinzAbrjVorjAlle.Left = Me.GroupEinzAlleEineEht.Left + Me.GroupEinzAlleEineEht.Width + HW6
            Me.GroupEinzAbrjVorjAlle.Top = Me.GroupEinzAlleEineEht.Top
            Me.GroupEinzAbrjVorjAlle.Height = Me.GroupEinzAlleEineEht.Height
            Me.GroupEinzAbrjVorjAlle.Width = HW415

            ' Buchungsdatum oder Abrechnungsmonat von - bis
            Me.GroupEinzDatumAbMo.Left = 0
            Me.GroupEinzDatumAbMo.Top = Me.GroupEinzAlleEineEht.Top + Me.GroupEinzAlleEineEht.Height + HH6
            Me.GroupEinzDatumAbMo.Height = HH75 + HH12
            Me.GroupEinzDatumAbMo.Width = HW600

            ' Both month pickers show month and year only.
            Me.DTPEinzAbMoVon.Format = DateTimePickerFormat.Custom
            Me.DTPEinzAbMoVon.CustomFormat = "MM.yyyy"
            Me.DTPEinzAbMoBis.Format = DateTimePickerFormat.Custom
            Me.DTPEinzAbMoBis.CustomFormat = "MM.yyyy"

            ' Listviewanzeige
            Me.ListViewAnzeige.Left = 0
            Me.ListViewAnzeige.Top = Me.GroupEinzDatumAbMo.Top + Me.GroupEinzDatumAbMo.Height + HH6
            Me.ListViewAnzeige.Height = HH300
            Me.ListViewAnzeige.Width = Me.MenuStrip2.Width

            MnuAnzEhtStamm.Text = "Stammdaten Mieter anzeigen"

600:
            ' HausM-Konten laden: the tenants' payments are chosen by the Verarbeitungsart of
            ' their account.
            HTVKtoGeladen = False
            ' The flag is cleared first, so only a successful load during this call passes the
            ' test below; without the accounts Load stops and the house list stays empty.
            Call SubVKtoTLaden()

            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen !" & vbNewLine & _
                       "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

635:
            ' Liste der Häuser füllen; the marked house is read and its payments are shown.
            Call SubListViewObjNrFuellen()

            ' With no house the form stays open with empty lists after the message; the menu
            ' entries can still be used.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & _
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If

            Exit Sub

        Catch ex As Exception
            ' Err.Erl names the last label passed (120, 200, 300, 600 or 635), which places the
            ' error within Load.
            HSubFehlerText1 = "Fehler in Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            ' Datei(en) schließen
            FileClose()
            ' gesamtes Programm abbrechen
            End
        End Try

    End Sub

    ''' <summary>
    ''' Only the fonts of the two menu strips and the field controls are set; colours and layout
    ''' stay as Load made them.
    ''' </summary>
    Private Sub SubBsFelderAkt() 'Subprogramm: Baustein-Einstellungen aktualisieren
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        LblEinzUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        ListViewEhtNr.Font = HausMStart.LblBsFontFelder.Font
        GroupEinzAlleEineEht.Font = HausMStart.LblBsFontFelder.Font
        GroupEinzAbrjVorjAlle.Font = HausMStart.LblBsFontFelder.Font
        GroupEinzDatumAbMo.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
    End Sub 'BsFelderAkt

    ''' <summary>
    ''' Copies the column headers and rows of the main window's house list into this form's list and
    ''' marks the same house; FormClosing copies them back the other way.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
        'SubProgramm: Spaltenüberschriften und Items für das ListViewObjNr aus der Hauptmaske übernehmen

        Try

110:
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ' Without a sorter, row Z1 here is the same house as row Z1 in the main window.
            ListViewObjNr.ListViewItemSorter = Nothing

115:
            ' Each column keeps the main window's header text, width and alignment.
            For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, _
                        HausMStart.ListViewObjNr.Columns(Z1).Width, _
                        HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next

125:
            ' Columns from index 3 on are hidden with width 0 rather than removed, so every row
            ' keeps all its sub-items for the copy back in FormClosing; column 2 gets the width
            ' left after HW81, which needs at least three columns.
            For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0 'nicht benötigte Spalten unsichtbar machen
            Next
            ListViewObjNr.Columns(2).Width = ListViewObjNr.Width - HW81

            ' With no rows the columns stay, and Load then shows the no-house message.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then Exit Sub

180:
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' The main window's own LVItemObjNr field serves as the cursor and is left on its
                ' last row; each main row needs as many sub-items as there are columns.
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                LVItemObjNr = ListViewObjNr.Items.Add(HausMStart.LVItemObjNr.SubItems(0).Text)
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    LVItemObjNr.SubItems.Add(HausMStart.LVItemObjNr.SubItems(Z2).Text)
                Next
            Next

220:
            ' The house marked in the main window is marked here too; its selection lists the
            ' payments. Without a mark the first house is taken.
            HListViewObjNrIndex = 0
            ' The first marked row of the main window wins: with rows 0–5 and row 3 marked, row 3
            ' is marked here; with none marked, row 0.
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                If HausMStart.ListViewObjNr.Items(Z1).Selected Then
                    HListViewObjNrIndex = Z1
                    Exit For
                End If
            Next
            ListViewObjNr.Items(HListViewObjNrIndex).Selected = True

312:
            ' The marked row is scrolled into view in the small list.
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Esc collapses the open list view, the house list first; Enter becomes a Tab.
    ''' </summary>
    Private Sub H5PEinz_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
        ' Receives the keys of every child control because Load sets KeyPreview.
        Try

            Select Case Asc(eventArgs.KeyChar)

                ' Esc-Taste
                Case 27

                    ' Only one list collapses per Esc: the house list if it is at full height,
                    ' otherwise the tenant list, so a second Esc reaches the other one; the list's
                    ' colour returns to LblColorLeave and its marked row is remembered and
                    ' scrolled into view.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:
                            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                        End If
                        Exit Sub
                    End If

                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:
                            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                        End If
                        Exit Sub
                    End If

                Case 13
                    ' Clearing the key and setting Handled keep Enter from the focused control;
                    ' the sent Tab then moves the focus to the next control.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")

            End Select

            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' On closing the house list, its headers and its mark go back to the main window.
    ''' </summary>
    Private Sub H5PEinz_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Files are closed before the copy back, so they are closed even when the copy fails
            ' and the program ends.
            FileClose()

            Me.Cursor = Cursors.Default

            ' Nothing was copied when the form found no house.
            If ListViewObjNr.Items.Count = 0 Then Exit Sub

200:
            ' The main list is emptied and its sorter removed, so rows come back in this list's
            ' order and the indexes used for the marks below match.
            HausMStart.ListViewObjNr.Items.Clear()
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing

            ' Only header texts are copied back; the widths, including the zero widths set here,
            ' stay as in the main window.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next

222:
            For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
224:
                ' Every row goes back with all its sub-items, hidden columns included.
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(LVItemObjNr.SubItems(0).Text)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
226:
                    HausMStart.LVItemObjNr.SubItems.Add(LVItemObjNr.SubItems(Z2).Text)
                Next
            Next

230:
            ' Marks are carried over by index; since the main list was cleared, only the marks
            ' made here remain there.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub

    Private Sub RadioEinzAbrj_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioEinzAbrj.CheckedChanged
        ' sender.Checked is late bound, which Option Strict Off allows; the button losing its
        ' check raises the event too, and only the one gaining it rebuilds the list.
        If sender.Checked = True Then
            Call SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub LblEinzAbrjVorjHilfe_Click(sender As Object, e As EventArgs) Handles LblEinzAbrjVorjHilfe.Click
        ' The text is kept in H5PKonst.Hilfe and shown as a popup 100 pixels right of and 20 below
        ' the radio button's top-left corner on screen.
        H5PKonst.Hilfe = "Alle Einzahlungen, die mit den HausM-Konten der Verarbeitungsarten 'Zahlungen Abr-Jahr' und 'Zahlungen Vorjahr' verbucht wurden."
        Help.ShowPopup(Me, H5PKonst.Hilfe, RadioEinzAbrjVorj.PointToScreen(New Point(100, 20)))
    End Sub

#Region "Ansicht"

    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click

        ' HComDia1 passes the setting code to H5PComDia1: "FE" here, "ME" for the menu font and
        ' "HF" for the back colour; SubBsFelderAkt then reads the fonts again from the main
        ' window's labels.
        HComDia1 = "FE"

        H5PComDia1.Show()

        SubBsFelderAkt()

    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click

        HComDia1 = "ME"

        H5PComDia1.Show()

        SubBsFelderAkt()

    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click

        HComDia1 = "HF"

        H5PComDia1.Show()

        ' The form takes the back colour from the main window.
        BackColor = HausMStart.BackColor

    End Sub

#End Region

#Region "Menü"

    ''' <summary>
    ''' Ends this screen; FormClosing hands the house list and its mark back to the main window.
    ''' </summary>
    Public Sub MnuEinzEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuEinzEnde.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each screen switch below closes files and this form first; Close runs FormClosing before
    ''' returning, so the main window already holds the house list and mark when the next screen
    ''' loads.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub

    ''' <summary>
    ''' Among these entries only this one checks for a stored house.
    ''' </summary>
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub

    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub

    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub

    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub

    ''' <summary>
    ''' The top menus MnuBuch, MnuAus, MnuAbr and MnuSich have empty click handlers here; only their
    ''' entries act.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click

    End Sub

    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    Private Sub MnuAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAus.Click

    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub

    Public Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
        ' This menu entry points at the current screen, so it only reports that.
        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
        Exit Sub
    End Sub

    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    ''' <summary>
    ''' Switches to H5PEinUeb, whose own menu has an entry that leads back to this screen.
    ''' </summary>
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click

    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub

    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

#End Region

End Class
