' Builds a tenant list for a house picked in ListViewObjNr and fills ListViewAnzeige with it. For
' each selected house it reads the house record and refuses anything that is not a rental. It then
' rebuilds the columns and scans every record of the EHT file, keeping only EHT61 records with a
' valid contract start. In the current-tenant mode it also drops records that already have an end
' date. Each kept tenant becomes a block of rows: a main row, optional rows for the second name,
' street, phones, mobiles and e-mails, a postal row and a blank spacer, all carrying the same
' hidden sort keys. Finally a CompareByColumnA sorter is attached and the first visible header
' gets a ▲ mark; any exception is reported with the last section number, all files are closed and
' the program ends.
Imports H30Test.H5PKonst
Imports H30Test.H5PALLG2

Partial Class H5PAnzSt
    Inherits Form

    '*****************************************************************************************
    '*****************************************************************************************
    Private Sub SubListeMieterAktAlle()
        ' ZeilenNr is a breadcrumb set to a new value before each section (40, 50, 60, 100, 130,
        ' 170 …), so the error text in the Catch block names the last section that started; a
        ' failure while reading an EHT record, for example, is reported as 130.
        Dim ZeilenNr As Int32 = 20
        Try
            ' With no houses in the list, or none selected, the routine leaves before touching
            ' colours or clearing ListViewAnzeige, so the previous display stays as it was.
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            ' The current-tenant radio button takes the background colour of a label on
            ' HausMStart, so it is marked on every run that gets past the selection checks,
            ' whichever of the two modes is checked.
            RadioAnzStMieterAkt.BackColor = HausMStart.LblColorEnter.BackColor

            ' The display is emptied before the house loop, so a run that stops at one of the
            ' checks below leaves an empty list rather than stale rows.
            ListViewAnzeige.Items.Clear()

            ' Each selected house is handled in turn; subitem 1 of the selection row holds the
            ' house number that drives the reads below.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems

                ' The house number goes into the shared field H6ObjNr in H5PKonst, where the range
                ' check below and the house read that follows find it.
                H5PKonst.H6ObjNr = LVItemObjNr.SubItems(1).Text

                ZeilenNr = 40
                ' Only 1 to 999 is accepted, so 0 or 1000 shows the message and ends the whole
                ' routine, not just this house. Or evaluates both comparisons, which is harmless
                ' here because neither has side effects.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)

                    Exit Sub
                End If

                '---------------------------------------------------
                ' 6Obj lesen 
                ZeilenNr = 50
                ' The house file is opened, its header is read into the shared fields (HObjEM
                ' among them), and it is closed again at once; the check below relies on that
                ' header having been read first.
                SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)

                '--------------------------------------------------------------
                ' Ist Haus Mietobjekt ? 
                ZeilenNr = 60
                ' Only a house whose HObjEM is exactly "M" goes on; any other value, including
                ' blank, shows the message naming the current-tenant option and ends the routine.
                If HObjEM <> "M" Then

                    MsgBox("Der Aufruf " & RadioAnzStMieterAkt.Text &
                                " gilt nur für Mietshäuser!", MsgBoxStyle.Critical, HProgBez)

                    Exit Sub
                End If

                ' The heading text comes from whichever radio button is checked; if neither is
                ' checked, HTextUeb1 keeps the value it had from earlier use.
                If RadioAnzStMieterAkt.Checked = True Then
                    HTextUeb1 = RadioAnzStMieterAkt.Text
                End If

                If RadioAnzStMieterAlle.Checked = True Then
                    HTextUeb1 = RadioAnzStMieterAlle.Text
                End If


                ' The chosen heading is shown above the list.
                LblAnzStUeb2.Text = HTextUeb1

                ' Für Ausdruck 
                HDruBlattAnfObj = True

                ' Columns are rebuilt on every pass, so the layout does not depend on what an
                ' earlier display left behind.
                ListViewAnzeige.Columns.Clear()
                ' Column 0 is zero-width and receives the item text, which is the ascending flat
                ' key; the final sort runs on this column, so all rows of one tenant share the
                ' same value there.
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' Ausgeblendete Sortspalte 
                ListViewAnzeige.Columns.Add("Woh. ", HW75, HorizontalAlignment.Right)
                ListViewAnzeige.Columns.Add("Alpha-Code ", HW111, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Name ", HW300, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Lage ", HW126, HorizontalAlignment.Left)
                ListViewAnzeige.Columns.Add("Mieter ab ", HW126, HorizontalAlignment.Left)

                ' ausgeblendete Spalten 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 6
                ' Columns 6 to 14 are zero-width and hold the hidden values of each row. By what
                ' is actually added, index 6 gets the alpha code, 7 the location and 8 the
                ' ascending start key. Index 9 gets the descending flat key, 10 to 12 the
                ' processed alpha code, name and location, 13 the descending start key and 14 the
                ' first name.
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 7 Alpha-Code 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 8 Lage 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 9 MV Ab 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 10 Name 1 Name2
                '---------------------------------------------------
                '---------- Vertragsende oder leer sortieren 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 11 
                ' The hidden columns carry the same values on every row of a tenant's block, so
                ' sorting on any of them moves the whole block together instead of splitting its
                ' address lines apart.
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 12 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 13 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 14
                '-----------------------------------
                ListViewAnzeige.Columns.Add("Mieter bis ", HW126, HorizontalAlignment.Left)
                ' Column 15 is the visible "Mieter bis" column. Indices 16 and 17 are zero-width
                ' and receive the ascending and descending end-date keys.
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 17  spätestes Vertragsende 
                ListViewAnzeige.Columns.Add(Nothing, 0)    ' 18  spätestes Vertragsende 
                ''---------------------------------------------------

                ListViewAnzeige.Items.Clear()

                ' Sub ListeNormal Items sortieren 
                ListViewAnzeige.ListViewItemSorter = Nothing

                '--------------------------------------------------------------
                ' EHTSATz öffnen zum Anzeigen 
                ZeilenNr = 100
                ' The EHT file is opened only to measure it. Its length divided by 10000 and
                ' truncated gives the number of records to scan, so a file of 35000 bytes yields 3
                ' and any partial block at the end is ignored. The file is closed again before the
                ' loop.
                SubEhtOpen()

                ' Anzahl der ZählSätze im Bestand holen         
                HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)

                ' Gebe alle EHTSätze zum Anzeigen frei
                FileClose(DNr6Eht)
                '-----------------------------------------

                ' Cursor auf warte 
                Me.Cursor = Cursors.WaitCursor

                '-------------------- Schleife ab hier -------------------------------
                For IndEhtAnf = 1 To HEhtSatzAnz                ' Anfang

                    ' EhtNr 
                    ' Satzübergabe an LL
                    HEhtSatzNr = IndEhtAnf

                    ' Lesen der Struktur
                    ZeilenNr = 130

                    ' Each pass opens the file, reads one record and closes it. The record is the
                    ' one in HEhtSatzNr, set from the loop index just above, and its fields land
                    ' in the shared HEht… variables used by everything that follows in the pass.
                    SubEhtOpen()

                    ' From here to the end of the pass, every HEht… field refers to this record,
                    ' until the next pass overwrites them.
                    SubEhtGetH()

                    ' The file is closed before any filtering, so a record skipped with Continue
                    ' For leaves no open file behind.
                    FileClose(DNr6Eht)
                    '----------------------------------------------------------------------
                    ' Hier Bedingungen ob der EhtSatz ausgegeben wird, ausserdem muss 
                    ' der Satz in die Sortdatei gestellt werden. 

                    ' Die Sortierung erfolgt dann später in der Arbeitsdatei 
                    ' Sortierkriterien  
                    ' 1. Vertragsbeginn aufsteigend dann 2. Wohnungsnummer aufsteigend 
                    ' 3. Alle Mieter ausgeben 

                    ' Sätze filtern 
                    ' Nur EHT61 Sätze kommen zur Auswertung 
                    If HEhtSKZ <> "EHT61" Then
                        ' Records of any other kind than EHT61 produce no rows at all.
                        Continue For

                        ' Vertragsdatum nicht leer 
                    ElseIf IsDate(HEhtVBeg) = False Then
                        ' A record whose contract start is blank or not a date is skipped; every
                        ' key below passes HEhtVBeg through CDate, which would fail on such a
                        ' value.
                        Continue For

                        ' Alle Auswertungen benötgen einen Mieter mit einem 
                        ' gültigen Vertragsdatum 

                        'Nur aktuelle 
                    ElseIf RadioAnzStMieterAkt.Checked = True AndAlso IsDate(HEhtVEnd) = True Then
                        ' In current-tenant mode any record with a valid end date is dropped,
                        ' whether that date is past or future. In all-tenants mode this branch
                        ' never fires, so ended tenancies are kept.
                        Continue For
                    End If

                    '------------------------------------------------------------
                    ' Wohnungsnummer von - bis aufbereiten lassen 
                    ' sie steht dann sortiert in HZwStaEhtNr12Sort 
                    ' Parameterübergabe 
                    HFunAnz1 = HEhtNr1
                    ' FunAnzEhtNr12 takes its two inputs through HFunAnz1 and HFunAnz2, so both
                    ' must be set immediately before each call. This first call builds the
                    ' ascending flat key used as item text and shown under "Woh.".
                    HFunAnz2 = HEhtNr2
                    ' Funktionsaufruf in 
                    HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    ' Umsortieren  
                    HFunAnz1 = 1000 - HEhtNr1
                    ' This is the descending flat key. The numbers are inverted before formatting,
                    ' so ascending order of the result is descending order of the flat. Flat 5/2
                    ' becomes 995/97 and flat 7/1 becomes 993/98, so 7 sorts before 5. Results
                    ' stay non-negative only while HEhtNr1 is at most 1000 and HEhtNr2 at most
                    ' 99. The parameters set for the previous call are overwritten here, so this
                    ' call must come after that one.
                    HFunAnz2 = 99 - HEhtNr2

                    ' Funktionsaufruf in 
                    HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)

                    '-----------------------------------------------------------------------
                    ' Zwischenwert Vertragsbeginn sortieren Auf- als Zahl 
                    ' Erster gültiger-Tag ist der 01.01.1900, das ist Tag 1 
                    ' Datum mit dem Zähler 
                    HNumI = DateAndTime.DateDiff(DateInterval.Day, HDate1900, CDate(HEhtVBeg))
                    ' Funktionsaufruf
                    HZwEhtVBegSortAuf = FunNumDru60(HNumI)

                    ' Datum mit dem Zähler 
                    HNumI = DateAndTime.DateDiff(DateInterval.Day, CDate(HEhtVBeg), HDate2100)
                    ' Funktionsaufruf
                    HZwEhtVBegSortAb = FunNumDru60(HNumI)

                    '-----------------------------------------------------------------------
                    ' Zwischenwert Vertragsende   bei Datum als Zahl sortieren 
                    ' Vertragsende <> leer 
                    If IsDate(HEhtVEnd) = True Then
                        ' Datum mit dem Zähler 
                        HNumI = DateAndTime.DateDiff(DateInterval.Day, HDate1900, CDate(HEhtVEnd))
                        ' Funktionsaufruf
                        HZwEhtVEndSortAuf = FunNumDru60(HNumI)

                        ' Datum mit dem Zähler 
                        HNumI = DateAndTime.DateDiff(DateInterval.Day, CDate(HEhtVEnd), HDate2100)
                        ' Funktionsaufruf
                        HZwEhtVEndSortAb = FunNumDru60(HNumI)

                    Else
                        ' Für Sortierung 
                        HZwEhtVEndSortAuf = HZwSortEndeString
                        ' Without a valid end date, both end keys get the fixed HZwSortEndeString,
                        ' so all open tenancies carry the same end key.
                        HZwEhtVEndSortAb = HZwSortEndeString
                    End If
                    '-----------------------------------------------------------------------
                    ' Alpha-Code aufbereiten 

                    ' Parameterübergabe 
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    ' Funktionsaufruf
                    SubSortAlphaFeldAb()
                    ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and leaves its result in
                    ' HSortAlphaFeldAbAusgabe. The result is copied out at once because the next
                    ' call for name and location overwrites it.
                    HZwEhtAlphaCodeSortAb = HSortAlphaFeldAbAusgabe

                    '-----------------------------------------------------------------------
                    ' Name 1 aufbereiten 

                    ' Parameterübergabe 
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1)
                    ' Funktionsaufruf
                    SubSortAlphaFeldAb()
                    ' Same pattern for the first name: set the input, call, then copy the output
                    ' before the next field reuses the shared variables.
                    HZwEhtName1SortAb = HSortAlphaFeldAbAusgabe

                    '-----------------------------------------------------------------------
                    ' Lage aufbereiten 

                    ' Parameterübergabe 
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    ' Funktionsaufruf
                    SubSortAlphaFeldAb()
                    ' The location key is the last of the three processed text keys; all three go
                    ' into hidden columns 10 to 12.
                    HZwEhtLageSortAb = HSortAlphaFeldAbAusgabe

                    '------------------------------------------------------------
                    ' Ausgabe 1 Zeile 
                    ZeilenNr = 170
                    ' Main row of the tenant block. The item text is the ascending flat key, which
                    ' both fills hidden column 0 and is what the final sort on column 0 compares.
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                    ' The trailing numbers on these Add calls run one above the real column index,
                    ' because the item text already occupies index 0: the value marked 2 lands in
                    ' column 1 "Woh.", and the one marked 16 lands in column 15 "Mieter bis".
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)       ' 2 
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 3
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 4
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 5
                    ' The contract start is shown as stored; only the hidden keys hold its numeric
                    ' form.
                    LVItemAnzeige.SubItems.Add(HEhtVBeg)                   ' 6
                    '-----------------------------------
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                    LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                    LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                    LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                    LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                    LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                    ' The first name is repeated in hidden column 14, the last value that is the
                    ' same in both modes.
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                    ' The end date is shown in "Mieter bis" only in all-tenants mode and only when
                    ' it is a valid date. In current-tenant mode the filter already removed
                    ' records with a date, so the column stays blank either way.
                    If RadioAnzStMieterAlle.Checked = True Then
                        If IsDate(HEhtVEnd) = False Then
                            LVItemAnzeige.SubItems.Add(vbNullString)            ' 16
                        Else
                            LVItemAnzeige.SubItems.Add(HEhtVEnd)           ' 16
                        End If
                    Else
                        ' Current-tenant mode always leaves the visible end column empty.
                        LVItemAnzeige.SubItems.Add(vbNullString)            ' 16
                    End If
                    '----------------------------------------------
                    '----------------------------------------------
                    If RadioAnzStMieterAlle.Checked = True Then
                        ' Hidden column 16 gets the ascending end key only in all-tenants mode
                        ' with a real end date; every other case gets HZwSortEndeString, so in
                        ' current-tenant mode all rows share one value here.
                        If IsDate(HEhtVEnd) = False Then
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        Else
                            LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                        End If
                    Else
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                    End If
                    '----------------------------------------------
                    '----------------------------------------------
                    If RadioAnzStMieterAlle.Checked = True Then
                        ' Hidden column 17 follows the same rule with the descending end key.
                        If IsDate(HEhtVEnd) = False Then
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        Else
                            LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                        End If
                    Else
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                    End If

                    '--------------------------------------------------------------
                    ' Name 2 
                    ZeilenNr = 174
                    ' Zählen alphanumerische Felder von Feldposition 20 bis 30 
                    ' Parameter setzen 
                    HZwAlphaFeld = Trim(HEhtName2)
                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then

                        ' A second-name row is added only when FunAlphaFeldPruefen accepts the
                        ' trimmed field. It shows the name in column 3 and blanks in the other
                        ' visible columns, but carries the same hidden keys as the main row.
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtName2))       ' 4
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                        '-----------------------------------
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                        LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                        LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                        LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                        ' Continuation rows always leave "Mieter bis" blank, so the end date
                        ' appears once per block, on the main row.
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        End If
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        End If

                    End If
                    '------------------------------------------------------------
                    ' Postadresse 2 Zeilen 
                    ZeilenNr = 176

                    ' The postal row is added for every tenant, even with no postcode or town; in
                    ' that case its text is a single space. Postcode and town are trimmed and
                    ' joined with one space.
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                    LVItemAnzeige.SubItems.Add(Trim(HEhtPLZ) & Space(1) & Trim(HEhtOrt))       ' 4
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                    '-----------------------------------
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                    LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                    LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                    LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                    LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                    LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                    '----------------------------------------------
                    '----------------------------------------------
                    If RadioAnzStMieterAlle.Checked = True Then
                        If IsDate(HEhtVEnd) = False Then
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        Else
                            LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                        End If
                    Else
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                    End If
                    '----------------------------------------------
                    '----------------------------------------------
                    If RadioAnzStMieterAlle.Checked = True Then
                        If IsDate(HEhtVEnd) = False Then
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        Else
                            LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                        End If
                    Else
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                    End If

                    '--------------------------------------------------------------
                    ' Straße 
                    ZeilenNr = 180
                    ' Zählen alphanumerische Felder von Feldposition 20 bis 30 
                    ' Parameter setzen 
                    HZwAlphaFeld = Trim(HEhtStr)
                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then

                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                        ' The street row follows the same rule as the second name: it appears only
                        ' when the check accepts the trimmed street field.
                        LVItemAnzeige.SubItems.Add(Trim(HEhtStr))       ' 4
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                        '-----------------------------------
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                        LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                        LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                        LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        End If
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        End If

                    End If


                    '--------------------------------------------------------------
                    ' TelNr 
                    ZeilenNr = 190
                    ' Telefone anders handeln wie normale Adressdaten 

                    ' Zählen in Zähler sortieren 
                    ' Telefon soll gleich voll mit Zähler ausgegeben werden. 
                    ' alle Zähler auswerten und eingabe in Zähler 
                    ZTele = 0

                    ' Zählen alphanumerische Felder von Feldposition 20 bis 30 
                    ' Parameter setzen 
                    HZwAlphaFeld = Trim(HEhtTele1)
                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        ' ZTele counts how many of the two phone fields the check accepts, so one
                        ' row is written when either is filled. With only the second number
                        ' filled, ZTele is 1 and the shown text starts with the two joining
                        ' spaces.
                        ZTele = ZTele + 1
                    End If

                    ' Zählen alphanumerische Felder von Feldposition 20 bis 30 
                    ' Parameter setzen 
                    HZwAlphaFeld = Trim(HEhtTele2)
                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        ' The second phone field adds to the same counter; a count of 2 still
                        ' produces one row with both numbers side by side.
                        ZTele = ZTele + 1
                    End If

                    ' Only a count above zero produces the phone row; both numbers are shown
                    ' trimmed, joined by two spaces.
                    If ZTele > 0 Then
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtTele1) & Space(2) & Trim(HEhtTele2))       ' 4
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                        '-----------------------------------
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                        LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                        LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                        LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        End If
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        End If

                    End If
                    '------------------------------------------------------------
                    ' HandyNr 
                    ZeilenNr = 210
                    ' Handy anders handeln wie normale Adressdaten 

                    ' Zählen in Zähler sortieren 
                    ' Handy soll gleich voll mit Zähler ausgegeben werden. 
                    ' alle Zähler auswerten und eingabe in Zähler 
                    ZHandy = 0

                    ' Zählen alphanumerische Felder von Feldposition 20 bis 30 
                    ' Parameter setzen 
                    HZwAlphaFeld = Trim(HEhtHandy1)
                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        ' Mobile numbers are counted exactly like the phones, in a separate
                        ' counter, and are shown together in a single row.
                        ZHandy = ZHandy + 1
                    End If

                    ' Zählen alphanumerische Felder von Feldposition 20 bis 30 
                    ' Parameter setzen 
                    HZwAlphaFeld = Trim(HEhtHandy2)
                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                        ZHandy = ZHandy + 1
                    End If

                    ' As with the phones, one accepted mobile field is enough for the row. If only
                    ' the second is filled, the text begins with the two joining spaces.
                    If ZHandy > 0 Then
                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtHandy1) & Space(2) & Trim(HEhtHandy2))       ' 4
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                        '-----------------------------------
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                        LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                        LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                        LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        End If
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        End If

                    End If
                    '------------------------------------------------------------
                    ' E-Mail 1 
                    ZeilenNr = 220
                    ' The first e-mail gets its own row when the check accepts it; the row shows
                    ' the trimmed address in column 3.
                    HZwAlphaFeld = HEhtEMail1

                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then

                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtEMail1))       ' 4
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                        '-----------------------------------
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                        LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                        LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                        LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        End If
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        End If

                    End If


                    '------------------------------------------------------------
                    ' E-Mail 2 
                    ZeilenNr = 225
                    ' The second e-mail is checked and shown independently of the first, so a
                    ' block can have zero, one or two e-mail rows.
                    HZwAlphaFeld = HEhtEMail2

                    ' ob geladen auswerten 
                    If FunAlphaFeldPruefen(HZwAlphaFeld) Then

                        LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtEMail2))       ' 4
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                        '-----------------------------------
                        LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                        LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                        LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                        LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                        LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                        LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                        LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                        LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                        LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        End If
                        '----------------------------------------------
                        '----------------------------------------------
                        If RadioAnzStMieterAlle.Checked = True Then
                            If IsDate(HEhtVEnd) = False Then
                                LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                            Else
                                LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                            End If
                        Else
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        End If

                    End If


                    '------------------------------------------------------------
                    ' Abstand 

                    ZeilenNr = 230
                    ' A spacer row with all visible columns blank closes every tenant block. It
                    ' carries the same keys, so it sorts into the same group instead of gathering
                    ' at one end of the list.
                    LVItemAnzeige = ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)      ' Aufsteigend sortieren durch Positionierung 
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 2 
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 3 
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 4
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 5
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 6
                    '-----------------------------------
                    LVItemAnzeige.SubItems.Add(Trim(HEhtAlphaCode))        ' 7 
                    LVItemAnzeige.SubItems.Add(Trim(HEhtLage))             ' 8 
                    LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAuf)          ' 9 
                    LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)        ' 10 
                    LVItemAnzeige.SubItems.Add(HZwEhtAlphaCodeSortAb)      ' 11 
                    LVItemAnzeige.SubItems.Add(HZwEhtName1SortAb)          ' 12
                    LVItemAnzeige.SubItems.Add(HZwEhtLageSortAb)           ' 13
                    LVItemAnzeige.SubItems.Add(HZwEhtVBegSortAb)           ' 14
                    LVItemAnzeige.SubItems.Add(Trim(HEhtName1))            ' 15 
                    LVItemAnzeige.SubItems.Add(vbNullString)           ' 16
                    '----------------------------------------------
                    '----------------------------------------------
                    If RadioAnzStMieterAlle.Checked = True Then
                        If IsDate(HEhtVEnd) = False Then
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                        Else
                            LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAuf)      ' 17  spätestes Vertragsende 
                        End If
                    Else
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 17  spätestes Vertragsende 
                    End If
                    '----------------------------------------------
                    '----------------------------------------------
                    If RadioAnzStMieterAlle.Checked = True Then
                        If IsDate(HEhtVEnd) = False Then
                            LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                        Else
                            LVItemAnzeige.SubItems.Add(HZwEhtVEndSortAb)      ' 18  spätestes Vertragsende 
                        End If
                    Else
                        LVItemAnzeige.SubItems.Add(HZwSortEndeString)      ' 18  spätestes Vertragsende 
                    End If

                Next IndEhtAnf   ' Ende
            Next LVItemObjNr
            ' 
            ' Listview sortieren 
            ' Gibt Umsortierung durch Icomparer nach Spalte 
            ZeilenNr = 240
            ' HSortSpalte is set before the sorter is attached, because assigning
            ' ListViewItemSorter on a ListView sorts the items at once.
            HSortSpalte = 0
            ' sortieren nach letzter Sortierspalte 
            ' Spaltennind und sets die . auf , in Zahlen

            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ' 
            ' Tagerkennung der ListviewSpalte mit ▲ 
            ' letzter Tag sichtbar 
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & "▲"
            ' The ▲ has already been appended to the "Woh." header, which shows the same ascending
            ' flat key as the sorted column 0.
            ZeilenNr = 260

            '---------------

            ' Cursor auf default 
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' The message names the form, this routine and the last breadcrumb reached. An error
            ' while building the rows of a record's main line, for example, reports 170.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & " " &
               "SubListeMieterAktAlle" & " !" & vbNewLine &
               "FehlerZeile = " & ZeilenNr
            ' SubFehlerMeldung is called after HSubFehlerText1 is filled, so the text is in place
            ' when that routine runs.
            SubFehlerMeldung()

            ' FileClose with no argument closes every file opened with FileOpen, including an EHT
            ' or house file left open by a failing read. The End statement that follows then
            ' terminates the whole application, not just this display.
            FileClose()
            End
        End Try

    End Sub


End Class
