' A form for selecting and deleting payments from old periods. On load it takes its colours, size,
' icon and menu captions from the main form HausMStart and stacks its controls below MenuStrip2.
' It then fills the house list, loads the account master data and preselects the "all" option.
' SubBuLoeListViewAufbauHaus reads the ZAL payment file record by record and fills ListViewAnzeige
' with display columns plus hidden sort-key columns for the selected house. KeyPress collapses an
' expanded house or owner list on Esc and turns Enter into Tab. All routines share module-level H
' variables, and any exception shows a message, closes all files and ends the program.
Partial Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets KeyPreview, so the form sees keys before the focused control does. Asc gives 27
    ''' for Esc and 13 for Enter; all other keys pass through unchanged.
    ''' </summary>
    Private Sub H5PBuLoe_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
        Try

            Select Case Asc(eventArgs.KeyChar)

                ' Esc-Taste
                Case 27

                    ' A list counts as expanded only when its Height exactly equals the full
                    ' height set in Load (HH300); collapsing restores the small height (HH120) and
                    ' the "leave" colour.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:
                            ' SelectedIndices(0) is the lowest selected index; EnsureVisible
                            ' scrolls the shrunken list so the selection stays in view.
                            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:
                                ' Ausgewählten Eintrag sichtbar machen
                                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If

                        ' Leaving here means one Esc collapses only the house list, even when both
                        ' lists are expanded; a second Esc then reaches the owner list.
                        Exit Sub
                    End If

                    ' Same collapse for the owner list, reached only when the house list is not
                    ' expanded.
                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
410:
                            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                            If HListViewEhtNrIndex >= 0 Then
412:
                                ' Ausgewählten Eintrag sichtbar machen
                                ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                            End If
                        End If

                        Exit Sub
                    End If

                ' Setting KeyChar to Chr(0) and Handled to True keeps the focused control from
                ' processing Return; SendKeys then moves focus to the next control in tab order.
                Case 13
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")


            End Select

            Exit Sub

        Catch ex As Exception
            ' Err.Erl returns the number of the last numeric line label passed (e.g. 310 or 412),
            ' which tells which block failed; 0 means no label was passed yet.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            ' Datei(en) schließen
            FileClose()
            ' gesamtes Programm abbrechen
            End
        End Try

    End Sub

    ''' <summary>
    ''' Positions are computed from controls placed just before them, so the order of the layout
    ''' steps must be kept: MenuStrip2 first, then heading, lists, option group and display list.
    ''' </summary>
    Private Sub H5PBuLoe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

120:
            ' Anpassung an HausM
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height

            ' The form is placed at 0,0 with the main form's size, so it covers the main window.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)


            ' Wichtig, damit Taste Return als KeyPress - Ereignis erkannt wird !
            Me.KeyPreview = True

            ' falls die Module-Variablen verändert werden:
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
            Me.MnuAusMwSt.Text = HausMStart.MnuAusMwSt.Text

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

            ' The heading and every later control take their Top and Width from MenuStrip2, so it
            ' must be placed before them.
            Me.MenuStrip2.Left = HausMStart.MenuStrip2.Left
            Me.MenuStrip2.Top = HausMStart.MenuStrip2.Top
            Me.MenuStrip2.Height = HausMStart.MenuStrip2.Height
            Me.MenuStrip2.Width = HausMStart.MenuStrip2.Width


            ' HProgBez includes the caption of the delete menu entry and is the title of every
            ' MsgBox here. It must be set before SubMeTextProgBezAnw, whose result
            ' HMeTextProgBezAnw becomes the window title.
            HProgBez = "HausM.3.0" & " " & HausMStart.MnuBuchLoe.Text
            Call SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

            Me.Icon = HausMStart.Icon

            Me.MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            ' Only the Buchung menu gets the yellow logo colour, the same as the heading label;
            ' the other top-level menus keep the strip colour.
            Me.MnuBuch.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

            ' Hilfsüberschrift
            Me.LblBuLoeUeb1.Left = 0
            ' HW6 serves here as the vertical gap below MenuStrip2. The heading's width then sets
            ' the width of the option group and the display list.
            Me.LblBuLoeUeb1.Top = Me.MenuStrip2.Top + Me.MenuStrip2.Height + HW6
            Me.LblBuLoeUeb1.Height = HH24
            Me.LblBuLoeUeb1.Width = Me.MenuStrip2.Width
            Me.LblBuLoeUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.LblBuLoeUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            Me.LblBuLoeUeb1.Text = "Hier können Sie die Zahlungen für alte Zeiträume löschen." & " " & "Zum Löschen werden die Zahlungen markiert."

            ' Obj-Listview oben
            '------------------
            HListViewObjNrHoeheVoll = HH300
            ' KeyPress compares the list height with this full value to decide whether to
            ' collapse, and the list starts at the small value.
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4

            ' ListViewObjNr
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblBuLoeUeb1.Top + LblBuLoeUeb1.Height + HH3
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The house list takes a third of the menu width, and the owner list the rest minus
            ' the HW6 gap. For a width of 1000, the house list gets 333 (Double converted to
            ' Integer), the owner list 1000 − 333 − HW6.
            ListViewObjNr.Width = MenuStrip2.Width / 3

            ' Eht-Listview rechts daneben
            '----------------------------
            HListViewEhtNrHoeheVoll = HH300
            HListViewEhtNrHoeheKlein = HH120
            HListViewEhtNrMaxAnz = 4

            ' ListViewEhtNr
            ListViewEhtNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW6
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = Me.MenuStrip2.Width - ListViewObjNr.Width - HW6

            ' Optionsfelder
            Me.GroupBuLoe1.Left = 0
            ' The option group is positioned from the house list's collapsed height.
            Me.GroupBuLoe1.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            Me.GroupBuLoe1.Height = HH48
            Me.GroupBuLoe1.Width = Me.LblBuLoeUeb1.Width

            Me.RadioBuLoeAlle.Left = HW18
            Me.RadioBuLoeAlle.Top = HH21
            Me.RadioBuLoeAlle.Height = HH24
            Me.RadioBuLoeAlle.BackColor = Color.WhiteSmoke

            ' The radio buttons are chained left to right, each starting HW24 after the previous
            ' button's right edge.
            Me.RadioBuLoeHaus.Left = Me.RadioBuLoeAlle.Left + Me.RadioBuLoeAlle.Width + HW24
            Me.RadioBuLoeHaus.Top = Me.RadioBuLoeAlle.Top
            Me.RadioBuLoeHaus.Height = Me.RadioBuLoeAlle.Height
            Me.RadioBuLoeHaus.BackColor = Color.WhiteSmoke

            Me.RadioBuLoeMieter.Left = Me.RadioBuLoeHaus.Left + Me.RadioBuLoeHaus.Width + HW24
            Me.RadioBuLoeMieter.Top = Me.RadioBuLoeAlle.Top
            Me.RadioBuLoeMieter.Height = Me.RadioBuLoeAlle.Height
            Me.RadioBuLoeMieter.BackColor = Color.WhiteSmoke

360:

            ' Listviewanzeige
            Me.ListViewAnzeige.Left = 0
            Me.ListViewAnzeige.Top = Me.GroupBuLoe1.Top + Me.GroupBuLoe1.Height + HH6
            Me.ListViewAnzeige.Height = HH300 + HH30
            Me.ListViewAnzeige.Width = Me.LblBuLoeUeb1.Width

            Me.LblBuLoeAnzahl.Left = Me.ListViewAnzeige.Left
            Me.LblBuLoeAnzahl.Top = Me.ListViewAnzeige.Top + Me.ListViewAnzeige.Height + HH3
            Me.LblBuLoeAnzahl.Height = HH24
            Me.LblBuLoeAnzahl.Width = HW290
            ' The count label starts empty and is filled when the payment list is built.
            Me.LblBuLoeAnzahl.Text = vbNullString
            Me.LblBuLoeAnzahl.BackColor = HausMStart.LblUeb1.BackColor

            ' HZalGeloescht is reset to 0 on every load of the form.
            HZalGeloescht = 0

            ' Tastenvariable
            HTVKtoGeladen = False

635:

            ' Liste der Häuser füllen
            Call SubListViewObjNrFuellen()

            ' With no houses stored, loading stops after the message: account data is not loaded
            ' and no option is preselected.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & _
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If

            Call SubVKtoTLaden()

            ' HTVKtoGeladen was set to False above, so it is True only if SubVKtoTLaden set it.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbNewLine & _
                       "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' Vorbelegungen
            Me.RadioBuLoeAlle.Checked = True

            Exit Sub


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            ' Datei(en) schließen
            FileClose()
            ' gesamtes Programm abbrechen
            End
        End Try


    End Sub



    ''' <summary>
    ''' Rebuilds ListViewAnzeige for the selected house from the ZAL file. Each row holds the
    ''' payment date plus paired ascending and descending key columns for date, month, text,
    ''' account, amount and owner. The last column holds the ZAL record number.
    ''' </summary>
    Private Sub SubBuLoeListViewAufbauHaus()

        Try

180:
            ' Anzeige löschen
            LblBuLoeAnzahl.Text = vbNullString

            ' Listview mannager löschen
            ListViewAnzeige.Items.Clear()
            ' sonst Problem beim Wiederauzählen der Listview
            ListViewAnzeige.ListViewItemSorter = Nothing


            ' An empty house list or an empty selection leaves the display cleared and unsorted.
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If

5:
            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' gewaehlte Liste aufbauen und auswerten
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
152:
                ' Column 1 holds the house number text and column 2 the house description. After
                ' the loop, HObjStr holds the values of the last selected item.
                HText1 = LVItemObjNr.SubItems(1).Text
                HObjStr = LVItemObjNr.SubItems(2).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("Fehler in ListViewObjNr, SubBuLoeListViewAufbauHaus")
                    Exit For
                Else
                    ' A house number outside 1–999 stops the routine before the cursor changes or
                    ' the file is read.
                    If H6ObjNr < 1 Or H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If

                End If
            Next LVItemObjNr

            ' Maus auf Wartemodus stellen
            Me.Cursor = Cursors.WaitCursor

            ' ZAL-Datei durchlesen - in Grundfolge
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
            ' Records are 500 bytes long, so the count is the file length divided by 500 and
            ' truncated: 12,750 bytes give 25 records, and a trailing partial record is ignored.
            ' Numbering starts at 1, and the file is opened and closed again for each record.
            For IndZalAnf = 1 To IndZalEnd

                ' HZalSatzNr holds the current record number and is written as the last column of
                ' the row.
                HZalSatzNr = IndZalAnf

                ' ZAL-Datei öffnen
                Call SubZalOpen()

                ' Satz holen
                Call SubZalGetH()

                ' ZAL-Datei schließen
                FileClose(DNr6Zal)

                ' Auswahl der Sätze
                If HZalSKZ = "ZAL60" Then Continue For
                ' Besides these three codes, any record type passes this filter, but only ZAL61
                ' and ZAL62 records get the amount columns and the columns after them.
                If HZalSKZ = "ZAL63" Then Continue For
                If HZalSKZ = "ZAL64" Then Continue For

                If HZalObjNr <> H6ObjNr Then Continue For


                ' neuer Satz für die Anzeige
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZalDat)

                ' Each date gets two keys: days since HDate1900 for ascending order and days until
                ' HDate2100 for descending order. A later payment has a larger first key and a
                ' smaller second key.
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                'nun: Anfang G - Sortierung
                HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                'nun: Ende G - Sortierung

                LVItemAnzeige.SubItems.Add(HZalAbMo)

                'nun: Anfang D - Sortierung
                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                ' The booking month HZalAbMo gets the same ascending/descending key pair, counted
                ' in months.
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))


                'nun: Anfang B - Sortierung
                HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))


                ' Hiddenfeld - dummy bzw. testzwecke
                LVItemAnzeige.SubItems.Add(Trim(HObjStr))

                'AlphaGruppe sortieren
                HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                ' SubSortAlphaFeldAb works through the shared variables Vorgabe (input) and
                ' Ausgabe (output). Each call overwrites the output, so it is read right after the
                ' call.
                Call SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                ' Joins the three text fields, trimmed and separated by single spaces.
                LVItemAnzeige.SubItems.Add(Trim(HZalText1) & Space(1) & Trim(HZalText2) & Space(1) & Trim(HZalText3))

                'AlphaGruppe sortieren
                LVItemAnzeige.SubItems.Add(HZalText1)
                HSortAlphaFeldAbVorgabe = HZalText1
                Call SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HFunAnz1 = HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

                ' SortB (100)
                HFunAnz1 = HZalVKtoNr
                ' Account keys: the number itself sorts ascending, and 100 minus the number sorts
                ' descending. Account 7 gives 7 and 93.
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                ' SortC (99)
                HFunAnz1 = 100 - HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

281:
                ' 61:
                If HZalSKZ = "ZAL61" Then

                    ' Spalte Betrag
                    HNumD = HZalAus
                    ' For a ZAL61 record the amount is HZalAus. SubSortBetrAuf and SubSortBetrAb
                    ' leave their result in HSortBetrAusgabeStr, which is added right after each
                    ' call.
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    ' A: aufsteigend sortieren:
                    HSortBetrAuf = HZalAus
                    Call SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    ' B: absteigend sortieren:
                    HSortBetrAb = HZalAus
                    Call SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    ' ZAL61 records have no owner, so six filler columns stand in for the owner
                    ' and alpha-code columns of ZAL62 rows. Both record types then have ten
                    ' columns after the account keys, and the record number lands in the same
                    ' column.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)

                    ' ZAL-Satz-Nr.
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

                End If

                ' ------------------------------------------------------------------------------

300:
                ' 62:
                If HZalSKZ = "ZAL62" Then

                    ' Spalte Eigentumer
                    HFunAnz1 = HZalEhtNr1
                    ' The owner key joins both owner numbers. The descending key inverts them as
                    ' 1000 − nr1 and 100 − nr2, so owner 5/2 gives 995/98.
                    HFunAnz2 = HZalEhtNr2
                    ' aufsteigend:
                    HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    HFunAnz1 = 1000 - HZalEhtNr1
                    ' absteigend
                    HFunAnz2 = 100 - HZalEhtNr2
                    HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' Spalte Betrag
                    HNumD = HZalMKMiete + HZalMGSMiete + HZalMNK + _
                            HZalMHz + HZalAusl + HZalKaut
                    ' The amount shown is the sum of the six payment components of the record.
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

                    ' Sortierung aufsteigend
                    HSortBetrAuf = HNumD
                    Call SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

                    ' Sortierung absteigend
                    HSortBetrAb = HNumD
                    Call SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)


                    ' A (102) dazu:
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    ' C (103) dazu:
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    ' B (104) dazu:
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)

                    ' AlphaCode des Eigentümers aus ListViewEhtNr suchen
                    HZwAlphaCode = vbNullString
                    ' The search is linear and stops at the first match; with an empty owner list
                    ' the loop body never runs.
                    For Z5 = 0 To ListViewEhtNr.Items.Count - 1
370:
                        ' The key built from both owner numbers must equal the text in column 1 of
                        ' the owner list. If nothing matches, the alpha code stays empty.
                        LVItemEhtNr = ListViewEhtNr.Items(Z5)
380:
                        If HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                            HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                            Exit For
                        End If
                    Next Z5


400:
                    ' AlphaF (105) aufsteigend
                    LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                    ' AlphaF (106) absteigend
                    LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                    ' AlphaGruppe sortieren C (107) dazu:
                    HSortAlphaFeldAbVorgabe = Trim(HZwAlphaCode)
                    ' Only the third alpha column goes through SubSortAlphaFeldAb; the two before
                    ' it carry the raw alpha code.
                    Call SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' ZAL-Satz-Nr.
                    LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)


                End If '62

            Next IndZalAnf

            ' Mausmodus zurücksetzen
            Me.Cursor = Cursors.Default


500:
            LblBuLoeAnzahl.Text = " Anzahl der Buchungen = " & ListViewAnzeige.Items.Count

            ' Maus auf Pfeilmodus zurückstellen
            Me.Cursor = Cursors.Default

            ' HSortSpalte 1 is the ascending day-count column of the date shown in column 0.
            ' Assigning ListViewItemSorter sorts the items at once, so the display starts in date
            ' order.
            HSortSpalte = 1
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA

520:
            ' Aufwärtspfeile im Spaltenkopf entfernen
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1

530:
                ' Strips a trailing ▲ from every header, so after the next step only column 0
                ' shows the arrow.
                HText1 = ListViewAnzeige.Columns(Z1).Text

540:
                If Strings.Right(HText1, 1) = "▲" Then
                    ' verkleinern
                    HText1 = Strings.Left(HText1, Len(HText1) - 1)
                    ' neues Unicode zuweisen
                    ListViewAnzeige.Columns(Z1).Text = HText1
                End If

            Next Z1

            ' erste Spalte sortieren
            ListViewAnzeige.Columns(0).Text = ListViewAnzeige.Columns(0).Text & "▲"

            ' An empty result is reported, but the count label below is still set, showing 0.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Zahlungen gefunden !", MsgBoxStyle.Information, HProgBez)
            End If

            LblBuLoeAnzahl.Text = " Anzahl der Zahlungen = " & ListViewAnzeige.Items.Count

            Exit Sub

        Catch ex As Exception
            ' Same handling as in the other routines: the message reports the last label passed,
            ' then all files are closed and the whole program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBuLoeListViewAufbauHaus !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            ' Datei(en) schließen
            FileClose()
            ' gesamtes Programm abbrechen
            End
        End Try
    End Sub


End Class
