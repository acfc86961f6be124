' Builds three reports in ListViewAnzeige from the house files: the rent amounts per unit of the
' houses selected in ListViewObjNr, a short list of all houses, and the vacancies of all houses.
' Each builder clears the columns and adds the visible columns, then zero-width columns that hold
' ascending and descending sort keys. It reads each house header, and the rent and vacancy lists
' also read every fixed-size EHT record, opening and closing the file per record. Each builder
' ends by setting HSortSpalte, assigning a new CompareByColumnA and marking column 1 with an
' arrow. Data passes through shared form fields such as H6ObjNr, the HEht and HObj fields and the
' sort helpers' output strings, and any exception closes all files and ends the program.
Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

#Region "SubListeMieterBetr"

    ''' <summary>
    ''' Lists, for a house marked in ListViewObjNr, each EHT61 record of kind M without an end date,
    ''' then a total row. Each row shows rent, garage and parking, Nebenkosten, their sum, area and
    ''' rent per square metre. Column 0 holds the ascending unit key, columns 1 to 8 are visible,
    ''' columns 9 to 15 hold ascending keys and columns 16 to 23 hold descending keys.
    ''' </summary>
    Private Sub SubListeMieterBetr()
        '•••••••••••••••••••••••••••••••••••••••••••••
        'Anzeige Mieter-Beträge je Objekt
        Try
10:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' Only marked houses are listed, so with nothing marked the sub returns without
            ' touching the display.
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
40:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The text of column 1 is converted implicitly to a number; a text that is not a
                ' number throws, and the Catch block then ends the program.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
45:             SubObjOpen()
                ' SubObjGetH fills the shared house fields, and the house file is closed again
                ' before any unit file is opened.
                SubObjGetH()
                FileClose(DNr6Obj)
                SubVKtoTLaden()
                ' SubVKtoTLaden reports its result only through HTVKtoGeladen; without the account
                ' master data no rows are built.
                If HTVKtoGeladen = False Then
                    MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !",
                           MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' The totals are zeroed here, so the sums in the total row cover only the units of
                ' this house and nothing left over from an earlier listing.
                HEhtMKMiete = 0
                HEhtMGSMiete = 0
                HEhtMNK = 0
                HEhtSuMKMiete = 0
                HEhtSuMGSMiete = 0
                HEhtSuMNK = 0
                HEhtSuQM = 0

                HTextUeb1 = RadioAnzStMieterBetr.Text
                LblAnzStUeb2.Text = HTextUeb1             'HTextUeb1 in Ausdrucklabel01 3 schreiben
                HDruBlattAnfObj = True
                ' The layout has 24 columns in all (1 hidden, 8 visible, 7 ascending keys, 8
                ' descending keys). The total row's loop from 9 to Count - 1 and the subitem order
                ' below both depend on this exact sequence.
                ListViewAnzeige.Columns.Clear()
                ListViewAnzeige.Columns.Add(Nothing, 0)  'Erste Spalte ausgeblendet
                ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Miete EUR", HW111, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Gar/Stp.", HW105, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add(Trim(HAnwBkNk) & "k.", HW105, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Summe EUR", HW111, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("QM-Fläche", HW111, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("QM-Miete", HW105, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add(Nothing, 0) 'AlphaCode Auf
                ListViewAnzeige.Columns.Add(Nothing, 0) 'Miete Auf
                ListViewAnzeige.Columns.Add(Nothing, 0) 'Gar u. Stp. Auf
                ListViewAnzeige.Columns.Add(Nothing, 0) 'BK + HK Auf
                ListViewAnzeige.Columns.Add(Nothing, 0) 'Summe Auf
                ListViewAnzeige.Columns.Add(Nothing, 0) 'QM-Fläche Auf
                ListViewAnzeige.Columns.Add(Nothing, 0) 'QM-Miete Auf
                ListViewAnzeige.Columns.Add(Nothing, 0) 'Einheit-Nr. Ab
                ListViewAnzeige.Columns.Add(Nothing, 0) 'AlphaCode Ab
                ListViewAnzeige.Columns.Add(Nothing, 0) 'Miete Ab
                ListViewAnzeige.Columns.Add(Nothing, 0) 'Gar u. Stp. Ab
                ListViewAnzeige.Columns.Add(Nothing, 0) 'BK + HK Ab
                ListViewAnzeige.Columns.Add(Nothing, 0) 'Summe Ab
                ListViewAnzeige.Columns.Add(Nothing, 0) 'QM-Fläche Ab
                ListViewAnzeige.Columns.Add(Nothing, 0) 'QM-Miete Ab
                ListViewAnzeige.Items.Clear()
                ' The old comparer is removed while rows are added, so it does not act on the new
                ' rows with a sort column from the previous layout.
                ListViewAnzeige.ListViewItemSorter = Nothing      '16.08.08

                SubEhtOpen()
                ' The unit file is treated as records of 10000 bytes: a file of 250000 bytes gives
                ' 25 records, and Int drops any trailing partial record.
                HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)
                FileClose(DNr6Eht)
                Cursor = Cursors.WaitCursor 'Anzeige Hour-Glass
125:            For IndEhtAnf = 1 To HEhtSatzAnz
                    ' Each record is read with its own open, read and close, so no unit file stays
                    ' open between iterations or when an exception leaves the loop.
                    HEhtSatzNr = IndEhtAnf
                    SubEhtOpen()
                    SubEhtGetH()
                    FileClose(DNr6Eht)
                    ' A record is listed only if its key is EHT61, its kind is M and HEhtVEnd
                    ' holds no valid date; any entry with an end date is skipped.
                    If HEhtSKZ <> "EHT61" Then Continue For
                    If HEhtEM <> "M" Then Continue For
                    If IsDate(HEhtVEnd) Then Continue For
                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' The descending key inverts both numbers. Unit 5/2 gives 995/97 and unit 6/0
                    ' gives 994/99, so the higher unit gets the smaller key.
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 99 - HEhtNr2
                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
170:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
                    ' Column 1 shows the same string as hidden column 0, so the visible unit
                    ' number is also its own ascending key.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))

                    'Mieten
                    HEhtMKMiete = HEhtMKMiete1 'SKZ30
                    HEhtSuMKMiete = HEhtSuMKMiete + HEhtMKMiete 'SKZ30
                    HNumD = HEhtMKMiete
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    ' Garage and parking rent are shown together in one column and summed into one
                    ' total.
                    HEhtMGSMiete = HEhtMGMiete1 + HEhtMSMiete1 'SKZ30
                    HEhtSuMGSMiete = HEhtSuMGSMiete + HEhtMGSMiete
                    HNumD = HEhtMGSMiete
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    ' The Nebenkosten column adds HEhtMLNK and HEhtMLHz; its header is built from
                    ' HAnwBkNk.
                    HEhtMNK = HEhtMLNK + HEhtMLHz
                    HEhtSuMNK = HEhtSuMNK + HEhtMNK
                    HNumD = HEhtMNK
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    ' The row sum is rent plus garage/parking plus Nebenkosten, for example 650 +
                    ' 40 + 180 = 870.
                    HNumD = HEhtMKMiete + HEhtMGSMiete + HEhtMNK
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HEhtQM
                    ' The area is added to the total even for units with no rent, which affects
                    ' the average in the total row.
                    HEhtSuQM = HEhtSuQM + HEhtQM
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    ' Rent per square metre is shown only when both rent and area are above zero,
                    ' for example 650 / 72.5 ≈ 8.97. Otherwise an empty cell avoids a division by
                    ' zero.
                    If HEhtMKMiete > 0 And HEhtQM > 0 Then
                        HNumD = HEhtMKMiete / HEhtQM
                        LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    Else
                        LVItemAnzeige.SubItems.Add("")
                    End If
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))
                    ' SubSortBetrAuf writes its key into the shared HSortBetrAusgabeStr, so each
                    ' result must be added before the next call overwrites it.
                    HSortBetrAuf = HEhtMKMiete
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HEhtMGSMiete
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HEhtMNK
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HEhtMKMiete + HEhtMGSMiete + HEhtMNK
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAuf = HEhtQM
                    SubSortBetrAuf(HSortBetrAuf)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    If HEhtMKMiete > 0 And HEhtQM > 0 Then
                        HSortBetrAuf = HEhtMKMiete / HEhtQM
                        SubSortBetrAuf(HSortBetrAuf)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    Else
                        LVItemAnzeige.SubItems.Add("")
                    End If

                    ' The descending unit key goes first in the descending block (column 16),
                    ' followed by the descending alpha code key built by SubSortAlphaFeldAb.
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' SubSortBetrAb returns its descending key through the same
                    ' HSortBetrAusgabeStr used by SubSortBetrAuf.
                    HSortBetrAb = HEhtMKMiete
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtMGSMiete
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtMNK
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtMKMiete + HEhtMGSMiete + HEhtMNK
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    HSortBetrAb = HEhtQM
                    SubSortBetrAb(HSortBetrAb)
                    LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    If HEhtMKMiete > 0 And HEhtQM > 0 Then
                        HSortBetrAb = HEhtMKMiete / HEhtQM
                        SubSortBetrAb(HSortBetrAb)
                        LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                    Else
                        LVItemAnzeige.SubItems.Add("")
                    End If
                Next

                'Summen
                LVItemAnzeige = ListViewAnzeige.Items.Add("E1")
                ' The total row is added after all unit rows with the fixed item text E1 and a
                ' grey background.
                LVItemAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
                LVItemAnzeige.ForeColor = System.Drawing.Color.Black
                LVItemAnzeige.SubItems.Add("")
                LVItemAnzeige.SubItems.Add("Summe EUR")
                HNumD = HEhtSuMKMiete
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HEhtSuMGSMiete
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HEhtSuMNK
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HEhtSuMKMiete + HEhtSuMGSMiete + HEhtSuMNK
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HEhtSuQM
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                ' The average uses total rent over total area, including the area of units without
                ' rent. For example, 600 over 60 and 0 over 40 gives 600 / 100 = 6.00, while the
                ' unit rows show 10.00 and an empty cell.
                If HEhtSuMKMiete > 0 And HEhtSuQM > 0 Then
                    HNumD = HEhtSuMKMiete / HEhtSuQM
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                Else
                    LVItemAnzeige.SubItems.Add("")
                End If
                ' Key columns 9 to 23 (15 subitems) of the total row all get HZwSortEndeString, so
                ' every key column holds the same value for this row.
                For Z2 = 9 To ListViewAnzeige.Columns.Count - 1
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                Next
            Next
            '08.09.08
200:        HSortSpalte = 0
            ' Assigning the sorter sorts the rows once by the hidden key in column 0, while the
            ' arrow goes on the visible Woh. column that shows the same key.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & "▲"

            Cursor = Cursors.Default 'Anzeige Normalscreen

        Catch ex As Exception
            ' Err().Erl gives the last numbered label passed (such as 10, 40, 45, 125 or 170).
            ' Moving or removing those labels changes the line the message reports.
            HSubFehlerText1 = "Fehler in der Routine " & Name & " SubListeMieterBetr !" & vbCrLf & "FehlerZeile = " & Err().Erl & " EhtNr1/2 = " & HEhtNr1 & "/" & HEhtNr2
            SubFehlerMeldung()
            ' FileClose without arguments closes every open file before End stops the whole
            ' program, so one error in a record ends the session.
            FileClose()
            End
        End Try

    End Sub
#End Region

#Region "SubListeAlleObj"

    ''' <summary>
    ''' Kurzliste aller Häuser: one row per house of the house list. Column 0 is hidden, columns 1
    ''' to 4 show Nr., Straße, PLZ Ort and Eigentümer and sort on themselves (keys 1 to 4), the
    ''' hidden columns 5 to 8 hold the descending keys, as ListViewAnzeige_ColumnClick expects.
    ''' </summary>
    Private Sub SubListeAlleObj()
        '•••••••••••••••••••••••••••••••••••••••••••••
        'Kurzliste aller Häuser
        Dim HZwObjNr As Short
        Try
10:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' The loop reads every house into H6ObjNr; the marked house is set back at the end,
            ' because "Stammdaten Haus anzeigen" and the print heading read H6ObjNr.
            HZwObjNr = H6ObjNr

            HTextUeb1 = RadioAnzStAlleObj.Text
            LblAnzStUeb2.Text = HTextUeb1             'HTextUeb1 in Ausdrucklabel01 3 schreiben
            HDruBlattAnfObj = True
20:         ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(Nothing, 0)  'Erste Spalte ausgeblendet
            ListViewAnzeige.Columns.Add("Nr.", HW57, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Straße", HW315, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("PLZ Ort", HW315, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Eigentümer", HW315, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0) 'Nr. Ab
            ListViewAnzeige.Columns.Add(Nothing, 0) 'Straße Ab
            ListViewAnzeige.Columns.Add(Nothing, 0) 'PLZ Ort Ab
            ListViewAnzeige.Columns.Add(Nothing, 0) 'Eigentümer Ab
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.ListViewItemSorter = Nothing

            Cursor = Cursors.WaitCursor 'Anzeige Hour-Glass
40:         For Each LVItemObjNr In ListViewObjNr.Items
                ' Every house in ListViewObjNr is read here, whether marked or not, and H6ObjNr
                ' changes on each pass.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
45:             SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)

170:            HFunAnz1 = H6ObjNr
                ' FunAnz3N formats the house number both for the hidden column 0 and for the
                ' visible column 1.
                LVItemAnzeige = ListViewAnzeige.Items.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                ' Postal code and town are joined into one text, so the ascending sort on this
                ' column orders by postal code first.
                LVItemAnzeige.SubItems.Add(Trim(HObjPLZ) & Space(1) & Trim(HObjOrt))
                LVItemAnzeige.SubItems.Add(Trim(HObjEigen1))

                ' Absteigend sortieren: Haus-Nr. umgedreht, Texte über SubSortAlphaFeldAb
                HFunAnz1 = 1000 - H6ObjNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and returns it
                ' in HSortAlphaFeldAbAusgabe, so the input must be set right before each call.
                HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HObjPLZ) & Space(1) & Trim(HObjOrt)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HObjEigen1)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            Next
200:        H6ObjNr = HZwObjNr
            ' Unlike the rent list, the sort starts on visible column 1, which carries its own
            ' ascending key.
            HSortSpalte = 1
            ' Assigning the sorter sorts the list once, column 1 is marked as sorted ascending.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & "▲"

            Cursor = Cursors.Default 'Anzeige Normalscreen

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & " SubListeAlleObj !" & vbCrLf & "FehlerZeile = " & Err().Erl & " Haus Nr. = " & H6ObjNr
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
#End Region

#Region "SubListeLeerstand"

    ''' <summary>
    ''' Leerstände aller Wohnungen: the vacancy records (EHT61 with HEhtLeerJN) of every house in
    ''' the house list. Visible columns: 1 Haus, 2 Woh., 3 Lage, 4 Leerstand ab, 5 Leerstand bis.
    ''' The sort keys sit where ListViewAnzeige_ColumnClick looks for them: column 1 8/9, column 2
    ''' 0/11, column 3 13/14, column 4 6/10 and column 5 7/12 (ascending/descending).
    ''' </summary>
    Private Sub SubListeLeerstand()
        '•••••••••••••••••••••••••••••••••••••••••••••
        'Leerstände aller Wohnungen
        Dim HZwObjNr As Short
        Dim HZwObjNrSortAuf As String
        Dim HZwObjNrSortAb As String
        Dim HZwLeerAbSortAuf As String
        Dim HZwLeerAbSortAb As String
        Dim HZwLeerBisSortAuf As String
        Dim HZwLeerBisSortAb As String
        Try
10:         If ListViewObjNr.Items.Count = 0 Then Exit Sub
            ' As in SubListeAlleObj, the marked house is set back into H6ObjNr at the end.
            HZwObjNr = H6ObjNr

            HTextUeb1 = RadioAnzStLeerstand.Text
            LblAnzStUeb2.Text = HTextUeb1             'HTextUeb1 in Ausdrucklabel01 3 schreiben
            HDruBlattAnfObj = True
20:         ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(Nothing, 0)  ' 0 Woh. Auf, ausgeblendet
            ListViewAnzeige.Columns.Add("Haus", HW315, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Lage", HW126, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Leerstand ab", HW126, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Leerstand bis", HW126, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 6 Leerstand ab Auf
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 7 Leerstand bis Auf
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 8 Haus Auf
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 9 Haus Ab
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 10 Leerstand ab Ab
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 11 Woh. Ab
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 12 Leerstand bis Ab
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 13 Lage Auf
            ListViewAnzeige.Columns.Add(Nothing, 0) ' 14 Lage Ab
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.ListViewItemSorter = Nothing

            Cursor = Cursors.WaitCursor 'Anzeige Hour-Glass
40:         For Each LVItemObjNr In ListViewObjNr.Items
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
45:             SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)
                HFunAnz1 = H6ObjNr
                ' The house keys are built once per house and reused for every vacancy row of that
                ' house.
                HZwObjNrSortAuf = FunAnz3N(HFunAnz1)
                HFunAnz1 = 1000 - H6ObjNr
                HZwObjNrSortAb = FunAnz3N(HFunAnz1)

100:            SubEhtOpen()
                ' The record count is recomputed for each house inside the house loop, so every
                ' house uses its own count.
                HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)
                FileClose(DNr6Eht)

125:            For IndEhtAnf = 1 To HEhtSatzAnz
                    HEhtSatzNr = IndEhtAnf
                    SubEhtOpen()
                    SubEhtGetH()
                    FileClose(DNr6Eht)
                    ' Only vacancy records of the house's kind (EM) are listed.
                    If HEhtSKZ <> "EHT61" Then Continue For
                    If HObjEM <> HEhtEM Then Continue For
                    ' Of the EHT61 records of the house's kind, only those flagged in HEhtLeerJN
                    ' are vacancies.
                    If HEhtLeerJN = False Then Continue For

                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 99 - HEhtNr2
                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' Leerstand ab / bis als Tageszahl ab 01.01.1900 (auf) und bis 31.12.2100 (ab)
                    If IsDate(HEhtVBeg) Then
                        ' Two dates one day apart differ by 1 in both keys, but in opposite
                        ' directions. The later date therefore sorts after the earlier one in the
                        ' ascending key and before it in the descending key.
                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HEhtVBeg))
                        HZwLeerAbSortAuf = FunNumDru60(HNumI)
                        HNumI = DateDiff(DateInterval.Day, CDate(HEhtVBeg), HDate2100)
                        HZwLeerAbSortAb = FunNumDru60(HNumI)
                    Else
                        ' A missing or invalid date gets HZwSortEndeString in both keys, so it
                        ' gets the same key whichever direction is sorted.
                        HZwLeerAbSortAuf = HZwSortEndeString
                        HZwLeerAbSortAb = HZwSortEndeString
                    End If
                    If IsDate(HEhtVEnd) Then
                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HEhtVEnd))
                        HZwLeerBisSortAuf = FunNumDru60(HNumI)
                        HNumI = DateDiff(DateInterval.Day, CDate(HEhtVEnd), HDate2100)
                        HZwLeerBisSortAb = FunNumDru60(HNumI)
                    Else
                        HZwLeerBisSortAuf = HZwSortEndeString
                        HZwLeerBisSortAb = HZwSortEndeString
                    End If

170:                LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)   ' 0
                    ' The visible house text begins with the formatted house number, so house 7
                    ' and house 12 keep their numeric order even in a text sort of this column.
                    LVItemAnzeige.SubItems.Add(HZwObjNrSortAuf & Space(1) & Trim(HObjStr))  ' 1
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)          ' 2
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))                ' 3
                    LVItemAnzeige.SubItems.Add(Trim(HEhtVBeg))                ' 4
                    LVItemAnzeige.SubItems.Add(Trim(HEhtVEnd))                ' 5
                    LVItemAnzeige.SubItems.Add(HZwLeerAbSortAuf)              ' 6
                    LVItemAnzeige.SubItems.Add(HZwLeerBisSortAuf)             ' 7
                    ' The house keys carry the unit key, so the units of one house stay in order.
                    LVItemAnzeige.SubItems.Add(HZwObjNrSortAuf & HZwStaEhtNr12SortAuf)    ' 8
                    ' Key 9 inverts only the house part, so houses run in descending order while
                    ' the units within each house stay ascending.
                    LVItemAnzeige.SubItems.Add(HZwObjNrSortAb & HZwStaEhtNr12SortAuf)     ' 9
                    LVItemAnzeige.SubItems.Add(HZwLeerAbSortAb)               ' 10
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)           ' 11
                    LVItemAnzeige.SubItems.Add(HZwLeerBisSortAb)              ' 12
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))                ' 13
                    ' The ascending Lage key in column 13 is the plain trimmed text, and the
                    ' descending key comes from SubSortAlphaFeldAb.
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)       ' 14
                Next IndEhtAnf
            Next LVItemObjNr
200:        H6ObjNr = HZwObjNr
            ' Sorted by house (key 8), column 1 carries the arrow.
            HSortSpalte = 8
            ' The rows are sorted by key 8 (house, then unit), while the arrow sits on visible
            ' column 1.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & "▲"

            Cursor = Cursors.Default 'Anzeige Normalscreen

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & " SubListeLeerstand !" & vbCrLf & "FehlerZeile = " & Err().Erl & " Haus Nr. = " & H6ObjNr & " EhtNr1/2 = " & HEhtNr1 & "/" & HEhtNr2
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
#End Region

    Private Sub RadioAnzStAlleObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStAlleObj.Click
        ' The list is rebuilt only when the click leaves this button checked.
        If RadioAnzStAlleObj.Checked = True Then
            SubListeAlleObj()
        End If
    End Sub

    Private Sub RadioAnzStLeerstand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAnzStLeerstand.Click
        ' The vacancy list is rebuilt only when the click leaves this button checked.
        If RadioAnzStLeerstand.Checked = True Then
            SubListeLeerstand()
        End If
    End Sub

End Class
