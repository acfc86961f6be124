' Builds the on-screen cost statement for each tenant row selected in ListViewEhtNr and, when the
' option is on, three labour-cost lists for that tenant. SubAbr4Woh1 reads the tenant record and
' the row's period, day and per-person values into shared form fields, sums qualifying payment
' records of the unit, and then calls the line, closing, payment and labour builders in a fixed
' order. SubAbr4LohnanteileStart walks the labour payment records and asks
' SubAbr4LohnanteileAusgabenAufteilung for the tenant's share through the shared fields H35aArt
' and HArbeitIhrAnteil. That share is looked up in the rows already present in ListViewNKAbr, so
' it is only nonzero where a matching statement row exists. Each routine's error path reports the
' last line label reached, closes all files and ends the program.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    '
#Region "SubAbr4Woh1"
    '
    Public Sub SubAbr4Woh1()
        '20140419
        '
        '18.09.2012
        '
        'Gehört zum Formular H5PAbr4 !
        '
        '
        On Error GoTo FehlerSub
        '
2:      If ListViewEhtNr.Items.Count = 0 Then Exit Sub
        ' Nothing happens without a selection; with several selected rows each is processed in
        ' turn and all lists are rebuilt per row, so only the last row's results remain on screen.
        If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
        '
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            '
            HText1 = LVItemEhtNr.SubItems(7).Text                   'Ehtnummer
            ' Subitem 7 must hold the numeric tenant record number; otherwise a message is shown
            ' and the whole routine returns, skipping any remaining selected rows.
            If IsNumeric(HText1) = False Then
                '
                MsgBox("interner Fehler in SubAbr4Woh1 ! ", vbInformation, HProgBez)
                Exit Sub
                '
            End If
            ' HEhtSatzNr picks the record for the open, read and close that follow; the file is
            ' closed right after the single read, so each tenant opens it afresh, and the HEht
            ' values used below come from this read.
            HEhtSatzNr = CInt(HText1)
            Call SubEhtOpen()                                       'Eht_NrN.Dat satzweise einlesen
            Call SubEhtGetH()                                       'Eht_NrN.Dat
            FileClose(DNr6Eht)                                      'Eht_NrN.Dat
            '
            MnuAnzEhtStamm.Text = "Stammdaten anzeigen für den Mieter " & CStr(HEhtNr1) & "/" & CStr(HEhtNr2) & Space(2) & Trim(HEhtAlphaCode)
            '
20:         ListViewNKAbr.Columns.Clear()
            ' Eight columns are always added in this order: text, expenses, base, short label,
            ' share, days, amount, tax. SubAbr4LohnanteileAusgabenAufteilung matches on index 0
            ' and reads index 6 (Betrag EUR), so this order must be kept.
            ListViewNKAbr.Columns.Add("Text", HW250 - HW33, HorizontalAlignment.Left)             '(Leerzeile)
            ListViewNKAbr.Columns.Add("Ausgaben", HW105, HorizontalAlignment.Right)
            ListViewNKAbr.Columns.Add("Basis", HW105, HorizontalAlignment.Right)
            ListViewNKAbr.Columns.Add("Kurzbez.", HW90, HorizontalAlignment.Left)
            ListViewNKAbr.Columns.Add("Ihr Anteil", HW105, HorizontalAlignment.Right)
            ListViewNKAbr.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ListViewNKAbr.Columns.Add("Betrag EUR", HW105 - HW9, HorizontalAlignment.Right)
            ' The same flag also makes SubAbr4LohnanteileStart skip the labour breakdown for this
            ' tenant.
            If HEhtMGewerbeMwStJN = True Then
                HText1 = "VorSt. EUR"
            Else
                HText1 = Nothing
            End If
            ' Without the flag the last column gets an empty header but is still added, so the
            ' column count, and every column index, is the same for both kinds of tenant.
            ListViewNKAbr.Columns.Add(HText1, HW90, HorizontalAlignment.Right)
            ' All five result lists are emptied per tenant; when the labour breakdown is skipped
            ' later, its three lists stay empty instead of still showing the previous tenant.
            ListViewNKAbr.Items.Clear()
            ListViewIhreEinz.Items.Clear()
            ListViewLohnanteileAnstellungen.Items.Clear()
            ListViewLohnanteileDienstleistungen.Items.Clear()
            ListViewLohnanteileHandwerker.Items.Clear()
            '
            '
25:         Select Case HProgIndClassicAHK
                Case 0
                    'unverändert (rechtes Layout)
                    '
                    '
                Case 1
                    'old
                    '
                Case 2
                    'old
            End Select
            '
50:         HWohAbrVonDatumString = LVItemEhtNr.SubItems.Item(8).Text
60:         HWohAbrBisDatumString = LVItemEhtNr.SubItems.Item(9).Text
            ' Subitems 8, 9 and 10 of the selected row hold the period start, end and day count; a
            ' day count that is not numeric leaves HWohAbrTT at 0.
            HWohAbrTT = 0
            If IsNumeric(LVItemEhtNr.SubItems.Item(10).Text) = True Then
                HWohAbrTT = CInt(LVItemEhtNr.SubItems.Item(10).Text)
            End If
            '
            Call SubDruAnschriftWohBilden()
            '
            '
62:         HWEinMNkHz = 0
            ' Totals restart at 0 for each tenant; HWEinMNkHz in particular is only added to in
            ' the payment loop below, so it must be reset here.
            HWSu0 = 0
            HWSu1 = 0
            HWSu2 = 0
            '
            HEhtPers1aTT = 0
            ' The nine per-person day counts are read from the odd subitems 11 through 27 (11 for
            ' 1a, 13 for 1b, up to 27 for 3c); each starts at 0 and is only overwritten when its
            ' cell is numeric.
            HEhtPers1bTT = 0
            HEhtPers1cTT = 0
            HEhtPers2aTT = 0
            HEhtPers2bTT = 0
            HEhtPers2cTT = 0
            HEhtPers3aTT = 0
            HEhtPers3bTT = 0
            HEhtPers3cTT = 0
            '
            If IsNumeric(LVItemEhtNr.SubItems.Item(11).Text) = True Then
64:             HEhtPers1aTT = CInt(LVItemEhtNr.SubItems.Item(11).Text)
            End If
            '
            If IsNumeric(LVItemEhtNr.SubItems.Item(13).Text) = True Then
65:             HEhtPers1bTT = CInt(LVItemEhtNr.SubItems.Item(13).Text)
            End If
            '
66:         If IsNumeric(LVItemEhtNr.SubItems.Item(15).Text) = True Then
                HEhtPers1cTT = CInt(LVItemEhtNr.SubItems.Item(15).Text)
            End If
            '
68:         If IsNumeric(LVItemEhtNr.SubItems.Item(17).Text) = True Then
                HEhtPers2aTT = CInt(LVItemEhtNr.SubItems.Item(17).Text)
            End If
            '
            If IsNumeric(LVItemEhtNr.SubItems.Item(19).Text) = True Then
                HEhtPers2bTT = CInt(LVItemEhtNr.SubItems.Item(19).Text)
            End If
            '
            If IsNumeric(LVItemEhtNr.SubItems.Item(21).Text) = True Then
                HEhtPers2cTT = CInt(LVItemEhtNr.SubItems.Item(21).Text)
            End If
            '
            If IsNumeric(LVItemEhtNr.SubItems.Item(23).Text) = True Then
70:             HEhtPers3aTT = CInt(LVItemEhtNr.SubItems.Item(23).Text)
            End If
            '
            If IsNumeric(LVItemEhtNr.SubItems.Item(25).Text) = True Then
                HEhtPers3bTT = CInt(LVItemEhtNr.SubItems.Item(25).Text)
            End If
            '
            If IsNumeric(LVItemEhtNr.SubItems.Item(27).Text) = True Then
                HEhtPers3cTT = CInt(LVItemEhtNr.SubItems.Item(27).Text)
            End If
            '
170:        HWohAbrTT = 0
            If IsNumeric(LVItemEhtNr.SubItems.Item(10).Text) = True Then
                HWohAbrTT = CInt(LVItemEhtNr.SubItems.Item(10).Text)
            End If
            '
            '
            'So bleibt es erstmal, bis eine Änderung des Erfassungsbildschirmes
            'Abrechnungszeitraum hier vorgenommen wird.
            '
196:        For IndWoh1 = 1 To 500
197:            If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And _
                   TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                    '
198:                For IndZal = 1 To 1000
200:                    If TWohZalSatzNr(IndWoh1, IndZal) = 0 Then Continue For
                        '
210:                    HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
                        ' Rows 1 to 500 of TWohZalSatzNr are matched by the unit numbers in
                        ' columns 1001 and 1002; columns 1 to 1000 hold payment record numbers, 0
                        ' marking an empty slot. Every matching row is scanned, and each record is
                        ' read like the tenant record: open, read one record, close.
                        Call SubZalOpen()
                        Call SubZalGetH()
                        FileClose(DNr6Zal)                          'Zal_grpX_x.Dat
                        ' Only ZAL62 records count. Example: two qualifying records with HZalMNK
                        ' 100 and HZalMHz 40, and with 50 and 20, give HWEinMNkHz = 210.
                        If HZalSKZ = "ZAL62" Then
                            '
                            HVKtoVer = TVKtoVer(HZalVKtoNr)
                            ' Continue For applies to the innermost loop, so a record whose
                            ' account has a TVKtoVer value other than 32 just moves on to the next
                            ' IndZal slot of the same row.
                            If HVKtoVer <> 32 Then Continue For
                            '
                            HWEinMNkHz = HWEinMNkHz + HZalMNK + HZalMHz
                            'HWEinMNkHz: gilt für alle Mieter in der Wohnung
                            '
                        End If
                        '
                    Next
                    '
                End If
                '
            Next
            'Nächste Wohnung/Leerstand
            '
            LVItemEhtNr.SubItems.Item(30).Text = Nothing 'sind Vorauszahlunngen vorhanden ? 20120805
            '
300:        Call SubAbr4AbrZeilen()
            Call SubAbr4Abschluss()
            Call SubAbr4IhreEinzahlungen()
            ' This runs last of the four builders; its share lookup reads whatever rows
            ' ListViewNKAbr holds at this point for the current tenant.
            Call SubAbr4LohnanteileStart()
            '
        Next
        '
        Exit Sub
        '
FehlerSub:
        '
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".SubAbr4Woh1 !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        ' Err.Erl returns the last numeric line label passed before the error, which is why steps
        ' above carry labels such as 20, 62 or 300; the message names that label.
        Call SubFehlerMeldung()
        ' FileClose without arguments closes every file opened with FileOpen, so a record file
        ' left open by the failed step is released before End stops the program.
        FileClose()
        End
        '
    End Sub
    '
#End Region

    ''' <summary>
    ''' Rebuilds the three labour lists: it resets the nine totals, adds one row per nonzero labour
    ''' part of each record listed in T35aLohnanteileZalSatzNr, appends a gray total row to each
    ''' list and finally sorts them.
    ''' </summary>
    Private Sub SubAbr4LohnanteileStart()
        '20140417
        '19.02.2014
        '
        '06.10.2012
        '
        'Gehört zum Formular H5PAbr4 !
        '
        'Wird aus H5PAbr4.SubAbr4Woh1 aufgerufen !
        '
        On Error GoTo FehlerSub
        '
100:    If RadioAbr4LohnanteileJ.Checked = False Then Exit Sub
        ' Without the option, or for tenants flagged HEhtMGewerbeMwStJN, the routine returns
        ' before touching the lists, which then stay as cleared by SubAbr4Woh1.
        If HEhtMGewerbeMwStJN = True Then Exit Sub 'bei Mietern mit Gewerbe Minderung/Mwst nicht
        '
        HSuLohnanteileAnstellungenAusgaben = 0
        HSuLohnanteileAnstellungenLohnanteil = 0
        HSuLohnanteileAnstellungenIhrAnteil = 0
        HSuLohnanteileDienstleistungenAusgaben = 0
        HSuLohnanteileDienstleistungenLohnanteil = 0
        HSuLohnanteileDienstleistungenIhrAnteil = 0
        HSuLohnanteileHandwerkerAusgaben = 0
        HSuLohnanteileHandwerkerLohnanteil = 0
        HSuLohnanteileHandwerkerIhrAnteil = 0
        '
        HArbeitIhrAnteil = 0
        '
        LblListViewLohnanteileAnstellungen.Visible = True
        ListViewLohnanteileAnstellungen.Visible = True
        '
        ListViewLohnanteileAnstellungen.Columns.Clear()
        ' Column 0 has width 0 and holds a hidden sort key, the date rewritten as JJJJMMTT, while
        ' column 1 shows the date text as stored.
        ListViewLohnanteileAnstellungen.Columns.Add(Nothing, 0)
        ListViewLohnanteileAnstellungen.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
        ListViewLohnanteileAnstellungen.Columns.Add("Text", HW290, HorizontalAlignment.Left)
        ListViewLohnanteileAnstellungen.Columns.Add("Ausgaben EUR", HW111, HorizontalAlignment.Right)
        ListViewLohnanteileAnstellungen.Columns.Add("Lohnanteile EUR", HW126, HorizontalAlignment.Right)
        ListViewLohnanteileAnstellungen.Columns.Add("Ihr Anteil EUR", HW111, HorizontalAlignment.Right)
        ListViewLohnanteileAnstellungen.Items.Clear()
        ' Removing the sorter before rows are added keeps the list from resorting during the fill;
        ' new sorters are assigned only at the end.
        ListViewLohnanteileAnstellungen.ListViewItemSorter = Nothing
        '
        '
        LblListViewLohnanteileDienstleistungen.Visible = True
        ListViewLohnanteileDienstleistungen.Visible = True
        '
        ListViewLohnanteileDienstleistungen.Columns.Clear()
        ListViewLohnanteileDienstleistungen.Columns.Add(Nothing, 0)
        ListViewLohnanteileDienstleistungen.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
        ListViewLohnanteileDienstleistungen.Columns.Add("Text", HW290, HorizontalAlignment.Left)
        ListViewLohnanteileDienstleistungen.Columns.Add("Ausgaben EUR", HW111, HorizontalAlignment.Right)
        ListViewLohnanteileDienstleistungen.Columns.Add("Lohnanteile EUR", HW126, HorizontalAlignment.Right)
        ListViewLohnanteileDienstleistungen.Columns.Add("Ihr Anteil EUR", HW111, HorizontalAlignment.Right)
        ListViewLohnanteileDienstleistungen.Items.Clear()
        ListViewLohnanteileDienstleistungen.ListViewItemSorter = Nothing
        '
        '
        LblListViewLohnanteileHandwerker.Visible = True
        ListViewLohnanteileHandwerker.Visible = True
        '
        ListViewLohnanteileHandwerker.Columns.Clear()
        ListViewLohnanteileHandwerker.Columns.Add(Nothing, 0)
        ListViewLohnanteileHandwerker.Columns.Add("Datum", HW90, HorizontalAlignment.Center)
        ListViewLohnanteileHandwerker.Columns.Add("Text", HW290, HorizontalAlignment.Left)
        ListViewLohnanteileHandwerker.Columns.Add("Ausgaben EUR", HW111, HorizontalAlignment.Right)
        ListViewLohnanteileHandwerker.Columns.Add("Lohnanteile EUR", HW126, HorizontalAlignment.Right)
        ListViewLohnanteileHandwerker.Columns.Add("Ihr Anteil EUR", HW111, HorizontalAlignment.Right)
        ListViewLohnanteileHandwerker.Items.Clear()
        ListViewLohnanteileHandwerker.ListViewItemSorter = Nothing
        '
120:    For IndZalAnf = 1 To 1000
            '
            HZalSatzNr = T35aLohnanteileZalSatzNr(IndZalAnf)
            ' Slots 1 to 1000 are read, and 0 marks an empty slot. One record can add a row to
            ' more than one list, because HZalArbeit2, 3 and 4 are each checked separately below.
            If HZalSatzNr = 0 Then Continue For
            '
            Call SubZalOpen()
            Call SubZalGetH()
            FileClose(DNr6Zal)                      'Zal_grpX_x.Dat
            '
            If HZalArbeit2 <> 0 Then
                '
                H35aArt = 2
                '
                HText1 = Strings.Right(HZalDat, 4) & Mid(HZalDat, 4, 2) & Strings.Left(HZalDat, 2)
                ' The key takes characters 7 to 10, then 4 to 5, then 1 to 2 of HZalDat; for a
                ' date stored as TT.MM.JJJJ this yields JJJJMMTT, which sorts correctly as plain
                ' text.
                LVItemLohnanteileAnstellungen = ListViewLohnanteileAnstellungen.Items.Add(HText1)
                LVItemLohnanteileAnstellungen.SubItems.Add(HZalDat)
                LVItemLohnanteileAnstellungen.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3)
                HNumD = HZalAus 'Ausgaben
                ' The Ausgaben column shows the record's full expense HZalAus, while the next
                ' column shows only its labour part; each is added to its own total.
                LVItemLohnanteileAnstellungen.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileAnstellungenAusgaben = HSuLohnanteileAnstellungenAusgaben + HNumD
                HNumD = HZalArbeit2
                LVItemLohnanteileAnstellungen.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileAnstellungenLohnanteil = HSuLohnanteileAnstellungenLohnanteil + HNumD
                ' H35aArt, set to 2 above, makes the split routine use HZalArbeit2 together with
                ' HZalVKtoNr of the record just read; the result comes back in HArbeitIhrAnteil
                ' and is read right after.
                Call SubAbr4LohnanteileAusgabenAufteilung()
                HNumD = HArbeitIhrAnteil
                LVItemLohnanteileAnstellungen.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileAnstellungenIhrAnteil = HSuLohnanteileAnstellungenIhrAnteil + HArbeitIhrAnteil
                '
            End If
            '
            If HZalArbeit3 <> 0 Then
                '
                H35aArt = 3
                '
                HText1 = Strings.Right(HZalDat, 4) & Mid(HZalDat, 4, 2) & Strings.Left(HZalDat, 2)
                ' Same row layout and totals as for Anstellungen, with H35aArt 3 and the labour
                ' part HZalArbeit3.
                LVItemLohnanteileDienstleistungen = ListViewLohnanteileDienstleistungen.Items.Add(HText1)
                LVItemLohnanteileDienstleistungen.SubItems.Add(HZalDat)
                LVItemLohnanteileDienstleistungen.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3)
                HNumD = HZalAus 'Ausgaben
                LVItemLohnanteileDienstleistungen.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileDienstleistungenAusgaben = HSuLohnanteileDienstleistungenAusgaben + HNumD
                HNumD = HZalArbeit3
                LVItemLohnanteileDienstleistungen.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileDienstleistungenLohnanteil = HSuLohnanteileDienstleistungenLohnanteil + HNumD
                Call SubAbr4LohnanteileAusgabenAufteilung()
                HNumD = HArbeitIhrAnteil
                LVItemLohnanteileDienstleistungen.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileDienstleistungenIhrAnteil = HSuLohnanteileDienstleistungenIhrAnteil + HArbeitIhrAnteil
                '
            End If
            '
            If HZalArbeit4 <> 0 Then
                '
                H35aArt = 4
                '
                HText1 = Strings.Right(HZalDat, 4) & Mid(HZalDat, 4, 2) & Strings.Left(HZalDat, 2)
                ' Same row layout and totals again, with H35aArt 4 and the labour part
                ' HZalArbeit4.
                LVItemLohnanteileHandwerker = ListViewLohnanteileHandwerker.Items.Add(HText1)
                LVItemLohnanteileHandwerker.SubItems.Add(HZalDat)
                LVItemLohnanteileHandwerker.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3)
                HNumD = HZalAus 'Ausgaben
                LVItemLohnanteileHandwerker.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileHandwerkerAusgaben = HSuLohnanteileHandwerkerAusgaben + HNumD
                HNumD = HZalArbeit4
                LVItemLohnanteileHandwerker.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileHandwerkerLohnanteil = HSuLohnanteileHandwerkerLohnanteil + HNumD
                Call SubAbr4LohnanteileAusgabenAufteilung()
                HNumD = HArbeitIhrAnteil
                LVItemLohnanteileHandwerker.SubItems.Add(FunNumDru72(HNumD))
                HSuLohnanteileHandwerkerIhrAnteil = HSuLohnanteileHandwerkerIhrAnteil + HArbeitIhrAnteil
                '
            End If
            '
        Next
        '
        '
10:     LVItemLohnanteileAnstellungen = ListViewLohnanteileAnstellungen.Items.Add("E1")
        ' Each list ends with a total row; its key column holds E1 instead of a date key, and the
        ' gray color sets it apart from the record rows.
        LVItemLohnanteileAnstellungen.BackColor = Color.Gainsboro
        LVItemLohnanteileAnstellungen.ForeColor = Color.Black
        LVItemLohnanteileAnstellungen.SubItems.Add(vbNullString)
        LVItemLohnanteileAnstellungen.SubItems.Add("Summe")
        '
        HNumD = HSuLohnanteileAnstellungenAusgaben
        LVItemLohnanteileAnstellungen.SubItems.Add(FunNumDru72(HNumD))
        HNumD = HSuLohnanteileAnstellungenLohnanteil
        LVItemLohnanteileAnstellungen.SubItems.Add(FunNumDru72(HNumD))
        HNumD = HSuLohnanteileAnstellungenIhrAnteil
        LVItemLohnanteileAnstellungen.SubItems.Add(FunNumDru72(HNumD))
        '
        '
20:     LVItemLohnanteileDienstleistungen = ListViewLohnanteileDienstleistungen.Items.Add("E1")
        LVItemLohnanteileDienstleistungen.BackColor = Color.Gainsboro
        LVItemLohnanteileDienstleistungen.ForeColor = Color.Black
        LVItemLohnanteileDienstleistungen.SubItems.Add(vbNullString)
        LVItemLohnanteileDienstleistungen.SubItems.Add("Summe")
        '
        HNumD = HSuLohnanteileDienstleistungenAusgaben
        LVItemLohnanteileDienstleistungen.SubItems.Add(FunNumDru72(HNumD))
        HNumD = HSuLohnanteileDienstleistungenLohnanteil
        LVItemLohnanteileDienstleistungen.SubItems.Add(FunNumDru72(HNumD))
        HNumD = HSuLohnanteileDienstleistungenIhrAnteil
        LVItemLohnanteileDienstleistungen.SubItems.Add(FunNumDru72(HNumD))
        '
        '
40:     LVItemLohnanteileHandwerker = ListViewLohnanteileHandwerker.Items.Add("E1")
        LVItemLohnanteileHandwerker.BackColor = Color.Gainsboro
        LVItemLohnanteileHandwerker.ForeColor = Color.Black
        LVItemLohnanteileHandwerker.SubItems.Add(vbNullString)
        LVItemLohnanteileHandwerker.SubItems.Add("Summe")
        '
        HNumD = HSuLohnanteileHandwerkerAusgaben
        LVItemLohnanteileHandwerker.SubItems.Add(FunNumDru72(HNumD))
        HNumD = HSuLohnanteileHandwerkerLohnanteil
        LVItemLohnanteileHandwerker.SubItems.Add(FunNumDru72(HNumD))
        HNumD = HSuLohnanteileHandwerkerIhrAnteil
        LVItemLohnanteileHandwerker.SubItems.Add(FunNumDru72(HNumD))
        '
        '
        'Routine auf vereinfacht, jetzt alle Typen im Datum Format
        'von JJJJMMTT ! 20140417
        HSortSpalte = 0
        ' Assigning a sorter makes the ListView sort its rows at once, so HSortSpalte is set to 0,
        ' the hidden key column, before the three assignments.
        ListViewLohnanteileAnstellungen.ListViewItemSorter = New CompareByColumnA
        ListViewLohnanteileDienstleistungen.ListViewItemSorter = New CompareByColumnA
        ListViewLohnanteileHandwerker.ListViewItemSorter = New CompareByColumnA
        '
        '
        Exit Sub
        '
FehlerSub:
        '
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".SubAbr4LohnanteileStart !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        ' Same error path as in SubAbr4Woh1: the last label reached (100, 120, 10, 20 or 40) is
        ' reported, all files are closed and the program ends.
        Call SubFehlerMeldung()
        FileClose()
        End
        '
    End Sub
    '
    Private Sub SubAbr4LohnanteileAusgabenAufteilung()
        '
        '06.10.2012
        '
        'Aufteilung der Anteile der vorher schacklhaft in den Kosten
        'einkalkuliert, schöhones Wort, oder ?
        '
        '35aP1_01.Edb
        '
10:     On Error GoTo FehlerSub
        '
        If H35aArt < 2 Or H35aArt > 4 Then
            ' Only 2, 3 and 4 are accepted, one per labour kind; any other value shows a message
            ' and returns before HArbeitIhrAnteil is reset.
            MsgBox("falsche Vorgabe für die Routine SubAbr4LohnanteileAusgabenAufteilung !", _
                   MsgBoxStyle.Critical)
            Exit Sub
        End If
        '
        HArbeitIhrAnteil = 0
        ' Every statement row is scanned; a row counts when its trimmed text in column 0 equals
        ' the trimmed short name TVKtoKurz of the record's account. With no match the share stays
        ' 0; with several, the last match wins because the share is recomputed each time.
        For Z1 = 0 To ListViewNKAbr.Items.Count - 1
            '
            LVItemNKAbr = ListViewNKAbr.Items.Item(Z1)
            HText3 = LVItemNKAbr.SubItems(0).Text
            HText3 = Trim(HText3) 'Text
            '
            HText2 = TVKtoKurz(HZalVKtoNr)            'Text
            HText2 = Trim(HText2)                   'Text
            '
            If HText3 = HText2 Then
                '
                HText1 = LVItemNKAbr.SubItems.Item(6).Text 'Ausgaben
                If IsNumeric(HText1) = True Then
                    ' Column 6 is Betrag EUR according to the headers built in SubAbr4Woh1; text
                    ' that is not numeric counts as 0.
                    Hilf1 = CDec(HText1)
                Else
                    Hilf1 = 0
                End If
                '
                HArbeitIhrAnteil = 0
                ' H35aArt picks the labour part of the current record that belongs to the list
                ' being filled.
                Select Case H35aArt
                    Case 2
                        Hilf2 = HZalArbeit2
                    Case 3
                        Hilf2 = HZalArbeit3
                    Case 4
                        Hilf2 = HZalArbeit4
                End Select
                '
                HArbeitIhrAnteil = Hilf2 / 100 * (Hilf1 * 100 / TVKtoAbr2(HZalVKtoNr, 1))
                ' The formula reduces to labour part × tenant amount ÷ TVKtoAbr2(account, 1), the
                ' labour part scaled by the tenant's proportion of that account total. Example:
                ' labour 300, tenant amount 120, total 1200 give 3 × (12000 / 1200) = 30.00.
                ' Rounding happens per record, so list totals add rounded values.
                HArbeitIhrAnteil = Math.Round(HArbeitIhrAnteil, 2)
                '
            End If
            '
        Next
        'Nächste Ausgabenzeile
        '
        '
        Exit Sub
        '
FehlerSub:
        '
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & _
            ".SubAbr4LohnanteileAusgabenAufteilung !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        ' The only label is 10 at the start, so any error here reports 10; all files are then
        ' closed and the program ends.
        Call SubFehlerMeldung()
        FileClose()
        End
        '
    End Sub

End Class
