' Fills two list views on this form: a copy of the house list held on HausMStart, and a date list.
' The date list is built from the current house's three dates and from matching follow-up records,
' read one at a time from the EHT file. Each date row also gets extra columns holding numeric and
' text keys, such as day counts from HDate1900 and to HDate2100, and normal and reversed unit
' numbers, which order the same data in opposite directions. All routines share state through
' fields such as HObj…, HEht…, LVItemAnzeige, HText1 and Z1. The house list is copied in from
' HausMStart when filled, and copied back with its selection when the form closes.
Partial Class H5PTermigO
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewAnzeigeAufbau()

        '....................................Aufbau der ListView Anzeige
10:
        ' Any error here jumps to the catch, which reports Err.Erl. Err.Erl is the last numeric
        ' label passed (10, 20, 30, 120 or 130), so a new step needs its own label to be told
        ' apart.
        Try
            '..................................Anzeige von Grunddaten Haus sortiert nach Termin1
12:         If IsDate(HObjTermi1) Then
                ' A house date is listed only if it parses as a date and is not later than
                ' HTermiBisDate; a date equal to the limit is still shown.
                If Not CDate(HObjTermi1) > HTermiBisDate Then
                    ' Column 0 holds the day count since HDate1900, passed through FunNumDru60; a
                    ' date 10 days after HDate1900 yields FunNumDru60(10).
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjTermi1))
                    'ab 1 Nachpflegetermin für Haus
                    LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                    LVItemAnzeige.SubItems.Add(HObjTermi1)
                    LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                    ' House rows have no unit number or alpha code, so columns 3 and 4 stay empty
                    ' and the column positions match the EHT rows built below.
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HObjBem1)

                    ' Column 6 counts the days up to HDate2100 and mirrors column 0: a date one
                    ' day later gives a number one smaller, so ordering this column upward lists
                    ' later dates first.
                    HNumI = DateDiff(DateInterval.Day, CDate(HObjTermi1), HDate2100)
                    LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                    HZwAlphaFeld = Trim(HObjStr)
                    ' For date 1 only, a street that fails FunAlphaFeldPruefen is replaced in
                    ' column 7 by HZwSortEndeString; dates 2 and 3 always write the trimmed
                    ' street.
                    If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    Else
                        LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                    End If
                    'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                    HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                    ' SubSortAlphaFeldAb works through shared fields: input goes into
                    ' HSortAlphaFeldAbVorgabe and the result comes out of HSortAlphaFeldAbAusgabe,
                    ' so each call must directly follow its own input assignment.
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    ' On EHT rows, columns 9 to 12 hold unit and alpha-code keys; a house row
                    ' fills them with HZwSortEndeString.
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HObjBem1)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBem1)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End If
            End If

20:         If IsDate(HObjTermi2) Then
                ' Dates 2 and 3 repeat the date 1 layout, each with its own remark field.
                If Not CDate(HObjTermi2) > HTermiBisDate Then
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjTermi2))
                    'ab 2 Nachpflegetermin für Haus
                    LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                    LVItemAnzeige.SubItems.Add(HObjTermi2)
                    LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HObjBem2)
                    HNumI = DateDiff(DateInterval.Day, CDate(HObjTermi2), HDate2100)
                    LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                    LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                    'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                    HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HObjBem2)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBem2)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End If
            End If

30:         If IsDate(HObjTermi3) Then
                If Not CDate(HObjTermi3) > HTermiBisDate Then
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjTermi3))
                    'ab 3 Nachpflegetermin für Haus
                    LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                    LVItemAnzeige.SubItems.Add(HObjTermi3)
                    LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HObjBem3)
                    HNumI = DateDiff(DateInterval.Day, CDate(HObjTermi3), HDate2100)
                    LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                    LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                    'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                    HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HObjBem3)
                    HSortAlphaFeldAbVorgabe = Trim(HObjBem3)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End If
            End If

            '..................................Anzeige von Nachpflegedaten Häuser sortiert nach Termin1 und Termin2
            SubEhtOpen()
            ' Int truncates, so the record count is the file length in whole 10000-byte blocks; a
            ' trailing part shorter than 10000 bytes is not counted.
            HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)
            FileClose(DNr6Eht)

            ' With no records the routine ends early, but still resets the cursor as the normal
            ' end does.
            If HEhtSatzAnz = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub

            End If

120:        For IndEhtAnf = 1 To HEhtSatzAnz
                ' HEhtSatzNr carries the record number into SubEhtGetH, and the file is opened and
                ' closed around each read, so DNr6Eht is closed before any record is skipped.
                HEhtSatzNr = IndEhtAnf

130:            SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)

                'EHT-Satz ist Nachpflegedatum / Termin1 und/oder Termin2
                If HEhtSKZ <> "EHT61" Then Continue For
                'EHT-Satz nur als Haus-Nachpflege zugelassen
                If HObjEM <> HEhtEM Then Continue For
                'und Vergleich der Einheiten

                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                ' FunAnzEhtNr12 takes its inputs through HFunAnz1 and HFunAnz2. Only records with
                ' key EHT61 whose HEhtEM equals the house's HObjEM reach this point.
                HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                'Einheiten und NachpflegeNr von100 bis 999
                HFunAnz1 = 1000 - HEhtNr1
                ' Subtracting from 1000 and 99 reverses the order: units 101 and 102 become 899
                ' and 898, and an HEhtNr2 of 3 becomes 96, so this key runs from high to low.
                HFunAnz2 = 99 - HEhtNr2
                HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                'Einheiten und NachpflegeNr von 999 bis 100 absteigend !

                If IsDate(HEhtTermi1) Then
                    ' EHT dates use the same limit test as the house dates.
                    If Not CDate(HEhtTermi1) > HTermiBisDate Then
                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HEhtTermi1))
                        'ab 1 Nachpflegetermin für Nachpflegung
                        LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                        LVItemAnzeige.SubItems.Add(HEhtTermi1)
                        LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                        ' Column 3 gets the ascending unit key and column 4 the trimmed alpha
                        ' code, the two columns left empty on house rows.
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        LVItemAnzeige.SubItems.Add(HEhtBem1)
                        HNumI = DateDiff(DateInterval.Day, CDate(HEhtTermi1), HDate2100)
                        LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                        LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                        'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                        HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        ' Columns 9 and 10 take the ascending and descending unit keys, and 11 and
                        ' 12 the alpha code and its SubSortAlphaFeldAb form, so every row ends
                        ' with 15 columns.
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                        HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        LVItemAnzeige.SubItems.Add(HEhtBem1)
                        'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                        HSortAlphaFeldAbVorgabe = Trim(HEhtBem1)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    End If
                End If

                ' Date 2 builds the same row with HEhtBem2, so one record can add zero, one or two
                ' rows.
                If IsDate(HEhtTermi2) Then
                    If Not CDate(HEhtTermi2) > HTermiBisDate Then
                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HEhtTermi2))
                        'ab 2 Nachpflegetermin für Nachpflegung
                        LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                        LVItemAnzeige.SubItems.Add(HEhtTermi2)
                        LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        LVItemAnzeige.SubItems.Add(HEhtBem2)
                        HNumI = DateDiff(DateInterval.Day, CDate(HEhtTermi2), HDate2100)
                        LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                        LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                        'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                        HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                        'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                        HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        LVItemAnzeige.SubItems.Add(HEhtBem2)
                        'Sortierung AlphaFeldtext links zusätzlich für Objekt-Str
                        HSortAlphaFeldAbVorgabe = Trim(HEhtBem2)
                        SubSortAlphaFeldAb()
                        LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    End If
                End If

            Next IndEhtAnf
            ' The cursor is reset only after every record has been read.
            Me.Cursor = Cursors.Default


        Catch ex As Exception
            ' Because Err.Erl gives the last label reached, the message names the block that
            ' failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf & _
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened with FileOpen, and End then
            ' stops the whole program.
            FileClose()
            End
        End Try

    End Sub

    '********************************************************************

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

        ' HComDia1 is set to "HF" before the shared dialog is shown; afterwards the form's back
        ' colour is copied from HausMStart, which holds the common setting.
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor

    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click

        ' Code "FE" is followed by SubBsFelderAkt, which reapplies the fonts held on HausMStart.
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()

    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click

        ' Code "ME" uses the same font refresh as the field-font item.
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()

    End Sub
    Private Sub SubBsFelderAkt()

        ' The labels LblBsFontMenus and LblBsFontFelder on HausMStart store the chosen fonts: both
        ' menu strips take the first, and each box, button, picker and list takes the second.
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font

        GroupBox1.Font = HausMStart.LblBsFontFelder.Font
        RadioTermigO.Font = HausMStart.LblBsFontFelder.Font
        DTPTermigOBis.Font = HausMStart.LblBsFontFelder.Font
        ButtonAnzNeugO.Font = HausMStart.LblBsFontFelder.Font
        RadioTermiaO.Font = HausMStart.LblBsFontFelder.Font
        DTPTermiaOBis.Font = HausMStart.LblBsFontFelder.Font
        ButtonAnzNeuaO.Font = HausMStart.LblBsFontFelder.Font

        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font

    End Sub

    '***********************************************************************

    Private Sub SubListViewObjNrFuellen()

        '....................................Aufbau der ListView ObjektNr und Kurzbez.
        Try
110:        ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ' Removing the sorter keeps items in insertion order, so row indices match those on
            ' HausMStart; the selection copy below and FormClosing rely on this.
            ListViewObjNr.ListViewItemSorter = Nothing
115:        For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ' Each column copies its text, width and alignment from HausMStart.
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, _
                                      HausMStart.ListViewObjNr.Columns(Z1).Width, _
                                      HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next
125:        For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ' Columns from index 3 on get width 0, so only the first three are visible, and
                ' column 2 is set to HW240.
                ListViewObjNr.Columns(Z1).Width = 0
            Next
            ListViewObjNr.Columns(2).Width = HW240

            ' With no houses on HausMStart, the list keeps its columns but gets no rows, and the
            ' selection step is skipped.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !" _
                       , vbInformation, HProgBez)
                Exit Sub
            End If

180:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                HText1 = HausMStart.LVItemObjNr.SubItems.Item(0).Text
                ' Column 0 becomes the item text and the other columns become subitems, so each
                ' copied row has as many entries as HausMStart has columns.
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    HText1 = HausMStart.LVItemObjNr.SubItems.Item(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
            '.....................................Focus auf die gewählte-Zeile
220:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' Only the first selected row on HausMStart is taken over, matched by index.
                If HausMStart.ListViewObjNr.Items.Item(Z1).Selected = True Then
                    ListViewObjNr.Items.Item(Z1).Selected = True
                    Exit For
                End If
            Next
310:        HListViewObjNrIndex = -1
            ' HListViewObjNrIndex stays -1 when nothing is selected; otherwise the selected row is
            ' scrolled into view.
            If ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
            If Not HListViewObjNrIndex < 0 Then
312:            ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & _
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '***********************************************************************

    Private Sub H5PTermigO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Any file still open is closed before the house list is copied back.
            FileClose()
            Me.Cursor = Cursors.Default
200:        HausMStart.ListViewObjNr.Items.Clear()
            ' HausMStart's rows and sorter are cleared, while its columns stay and only their
            ' header texts are overwritten from this form.
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
            ' The loop runs over this form's column count, so HausMStart needs at least as many
            ' columns; SubListViewObjNrFuellen makes the two counts equal.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems.Item(0).Text
224:            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:                HausMStart.LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Selection is restored by index, which holds because the rows were added back in
                ' the same order.
                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next


        Catch ex As Exception
            ' On error the message carries Err.Erl from labels 200 to 230, then all files are
            ' closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & _
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    '************************************************************************


End Class
