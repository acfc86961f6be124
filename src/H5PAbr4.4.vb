Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Subroutine zur Erfassung der ObjektDaten mit 2-Ebenen-Gliederung
    ''' Voraussetzung ist die Selektionierung aller Mieter, 
    ''' deren Abrechnung oder Vorauszahlungszeitraum im Abrechnungszeitraum liegt
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()

        ' Lokale Deklarationen
        Dim Bs As Integer
        Dim Gs5 As Long
        Dim KontoVorhanden As Boolean

        ' KT names this routine in the internal error messages below.
        Const KT = "SubListViewEhtNrFuellen"
10:
        Try      ' Fehlererkennung einschalten

            ' Spaltenüberschriften im ListView erzeugen
            HFehlKzEhtNrFuellen = True
            ' Columns are rebuilt on every call. Width 0 hides helper columns that only carry
            ' values and sort keys. Their order must match the order in which each row's subitems
            ' are added.
            Me.ListViewEhtNr.Columns.Clear()        ' vorhandene Spaltenüberschriften löschen
            ' 1 = Sortierkriterium 1. Ebene
            Me.ListViewEhtNr.Columns.Add(Nothing, HW18)
            ' 2 = Sortierkriterium 2. Ebene
            Me.ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ' 3 = Wohnungs- / Eigentümernummer alpha-numerisch sortierbar
            Me.ListViewEhtNr.Columns.Add("HEhtNr1", 0)
            ' 4 = Wohnungs- / Eigentümernummer alpha-numerisch sortierbar
            Me.ListViewEhtNr.Columns.Add("HEhtNr2", 0)
            ' 5 = Mieter-Stamm-Schlüssel
            Me.ListViewEhtNr.Columns.Add("Alpha-Code", HW90 + HW9, HorizontalAlignment.Left)
            ' 6 = Mieter-Name
            Me.ListViewEhtNr.Columns.Add("Mieter", HW280 - HW6, HorizontalAlignment.Left)
            ' 7 = Mieter-Bezeichnung der Wohnlage
            Me.ListViewEhtNr.Columns.Add("Lage", HW105, HorizontalAlignment.Left)
            ' 8 = Mieter-Stammsatz-Nr.
            Me.ListViewEhtNr.Columns.Add("HEhtSatzNr", 0)
            ' 9 = Beginn-Datum Wohnung
            Me.ListViewEhtNr.Columns.Add("von", HW90, HorizontalAlignment.Center)
            ' 10 = Ende-Datum Wohnung
            Me.ListViewEhtNr.Columns.Add("bis", HW90, HorizontalAlignment.Center)
            ' 11 = Anzahl Tage gemäß Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("Tage", HW57, HorizontalAlignment.Right)
            ' 12 = Anzahl aller ausgegebenen Personen Typ 1a in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers1aTT", 0)
            ' 13 = Anzahl aller ausgegebenen Personen Typ 1a
            Me.ListViewEhtNr.Columns.Add("EhtPers1aAnz", 0)
            ' 14 = Anzahl aller ausgegebenen Personen Typ 1b in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers1bTT", 0)
            ' 15 = Anzahl aller ausgegebenen Personen Typ 1b
            Me.ListViewEhtNr.Columns.Add("EhtPers1bAnz", 0)
            ' 16 = Anzahl aller ausgegebenen Personen Typ 1c in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers1cTT", 0)
            ' 17 = Anzahl aller ausgegebenen Personen Typ 1c
            Me.ListViewEhtNr.Columns.Add("EhtPers1cAnz", 0)
            ' 18 = Anzahl aller ausgegebenen Personen Typ 2a in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers2aTT", 0)
            ' 19 = Anzahl aller ausgegebenen Personen Typ 2a
            Me.ListViewEhtNr.Columns.Add("EhtPers2aAnz", 0)
            ' 20 = Anzahl aller ausgegebenen Personen Typ 2b in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers2bTT", 0)
            ' 21 = Anzahl aller ausgegebenen Personen Typ 2b
            Me.ListViewEhtNr.Columns.Add("EhtPers2bAnz", 0)
            ' 22 = Anzahl aller ausgegebenen Personen Typ 2c in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers2cTT", 0)
            ' 23 = Anzahl aller ausgegebenen Personen Typ 2c
            Me.ListViewEhtNr.Columns.Add("EhtPers2cAnz", 0)
            ' 24 = Anzahl aller ausgegebenen Personen Typ 3a in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers3aTT", 0)
            ' 25 = Anzahl aller ausgegebenen Personen Typ 3a
            Me.ListViewEhtNr.Columns.Add("EhtPers3aAnz", 0)
            ' 26 = Anzahl aller ausgegebenen Personen Typ 3b in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers3bTT", 0)
            ' 27 = Anzahl aller ausgegebenen Personen Typ 3b
            Me.ListViewEhtNr.Columns.Add("EhtPers3bAnz", 0)
            ' 28 = Anzahl aller ausgegebenen Personen Typ 3c in allen Tagen im Abrechnungszeitraum
            Me.ListViewEhtNr.Columns.Add("EhtPers3cTT", 0)
            ' 29 = Anzahl aller ausgegebenen Personen Typ 3c
            Me.ListViewEhtNr.Columns.Add("EhtPers3cAnz", 0)
            ' 30 = Ergebnis der NK-Abrechnung nach Saldo
            Me.ListViewEhtNr.Columns.Add("Eht Ergebnis NK-Abr.", 0)
            ' 31 = nicht genutzt
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 32 = Ausgaben vor Sonderwerterstattung
            Me.ListViewEhtNr.Columns.Add("Eht Anteil Ausgaben", 0)
            ' 33 = nicht genutzt
            Me.ListViewEhtNr.Columns.Add("Eht neue Vorauszahlungen", 0)
            ' 34 = nicht genutzt
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 35 = nicht genutzt
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 36 = Sortierhilfe für Ticks ab 1.1.1900 auf Wohnungsnummer
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 37 = Sortierhilfe für Ticks bis 31.12.2100 auf Wohnungsnummer
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 38 = Sortierhilfe für Ticks ab 1.1.1900 auf Mieternummer
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 39 = Sortierhilfe für Ticks bis 31.12.2100 auf Mieternummer
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 40 = Sortierhilfe für Alphafelder auf Wohnungsnummer
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 41 = Sortierhilfe für Alphafelder auf Mieternummer
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)
            ' 42 = Sortierhilfe
            Me.ListViewEhtNr.Columns.Add(Nothing, 0)

            ' LV-Items löschen
            Me.ListViewEhtNr.Items.Clear()

            ' Gesamtwerte für die Sonderwert-Verteilnachweis-Spalten im TabPage2 des TabControl1
            HEhtSuPers1TT = 0
            ' These totals are not local to this routine and are zeroed on every call, so a second
            ' fill does not add onto the first.
            HEhtSuPers2TT = 0
            HEhtSuPers3TT = 0
            HEhtSuZ1Anf = 0
            HEhtSuZ1End = 0
            HEhtSuZ2Anf = 0
            HEhtSuZ2End = 0
            HEhtSuZ3Anf = 0
            HEhtSuZ3End = 0
            HEhtSuZ4Anf = 0
            HEhtSuZ4End = 0
            HEhtSuZ5Anf = 0
            HEhtSuZ5End = 0
            HEhtSuZ123Anf = 0
            HEhtSuZ123End = 0
            HEhtSuZ234Anf = 0
            HEhtSuZ234End = 0
            HEhtSuZ345Anf = 0
            HEhtSuZ345End = 0
            HEhtSuProz1 = 0
            HEhtSuProz2 = 0

            ' Datei für Selektionierung aller Eigentümer / Mieter / Nutzer von Sondereigentum öffnen (= HEDatei)
            ' Dateiattribute: Name = EHTnn, 
            ' Datensatzanzahl ist abhängig von den Objektdaten
            ' Schlüsselfeld-Name: HEhtNr, Typ = numerisch int, Länge = 4, 0 Dez.Stellen
100:        SubEhtOpen()
            ' The EHT record count is file length divided by 10000, truncated, so 255000 bytes
            ' gives 25 records. The file is closed right after. With zero records the routine
            ' returns with an empty list and HFehlKzEhtNrFuellen still True.
            HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)
            FileClose(DNr6Eht)
            'HDatei36 schließen
            If HEhtSatzAnz = 0 Then Exit Sub

            ' Sanduhr einschalten
            Me.Cursor = Cursors.WaitCursor

            ' Index Ehteigentumer ausschalten
            Me.ListViewEhtNr.ListViewItemSorter = Nothing

            ' Ehteigentumer-Datei zeilenweise lesen
            For IndEhtAnf = 1 To HEhtSatzAnz

                ' The loop index is the record number, and it is also written into SubItem 7 as
                ' the tenant master record number.
                HEhtSatzNr = IndEhtAnf

130:            SubEhtOpen()    ' Eigentümer-/Mieterdatei öffnen
                ' The file is opened and closed around every single read. Records without the
                ' EHT61 flag are skipped right after.
                SubEhtGetH()    ' Satz der Eigentümer-/Mieterdatei lesen
                FileClose(DNr6Eht)

                ' Selektion aller Eigentümer / Mieter / Nutzer von Sondereigentum 
                ' Satzkennzeichen = EHT61
                If HEhtSKZ <> "EHT61" Then GoTo CEWN20

                ' Wenn Vor- oder Rückmieter oder Zuzieher/Wegzieher in der Abrechnungsperiode im Objekt existieren

                If IsDate(HEhtVBeg) = False Then
                    ' A record without a valid start date counts from the period start, and one
                    ' without a valid end date runs to the period end. A record with neither
                    ' covers the whole period.
                    HWohAbrVonDatumString = HAbrVonDatumString
                Else
                    HWohAbrVonDatumString = HEhtVBeg
                End If
                If IsDate(HEhtVEnd) = False Then
                    HWohAbrBisDatumString = HAbrBisDatumString
                Else
                    HWohAbrBisDatumString = HEhtVEnd
                End If
                ' A record is listed only if its occupancy overlaps the period, with both ends
                ' counted. A tenant leaving on the first day of the period is still listed, with 1
                ' day.
                If CDate(HWohAbrVonDatumString) <= CDate(HAbrBisDatumString) And
                CDate(HWohAbrBisDatumString) >= CDate(HAbrVonDatumString) Then

                    ' SubItem indexes are one lower than the numbers in the column header comments
                    ' above, so SubItem 8 is column "von" and SubItem 10 is "Tage". Each row gets
                    ' empty item text plus SubItems 1 to 41, in column order. Later code reads
                    ' SubItems 2, 3, 8, 9 and 10 by position.
                    LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)

                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    LVItemEhtNr.SubItems.Add(HText1) ' 1 = Sortierkriterium 1. Ebene
                    LVItemEhtNr.SubItems.Add(HEhtNr1.ToString)  ' 2 = Wohnungs- / Eigentümernummer alpha-numerisch sortierbar
                    LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)  ' 3 = Wohnungs- / Eigentümernummer alpha-numerisch sortierbar
                    LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))  ' 4 = Mieter-Stamm-Schlüssel
                    LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))  ' 5 = Mieter-Name
                    LVItemEhtNr.SubItems.Add(Trim(HEhtLage)) ' 6 = Mieter-Bezeichnung der Wohnlage
                    LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)   ' 7 = Mieter-Stammsatz-Nr.

                    ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                    ' Übergabewerte: keine
                    ' Rückgabewerte: HWohAbrVonDatumString
                    If CDate(HWohAbrVonDatumString) < CDate(HAbrVonDatumString) Then
                        ' Occupancy that began before the period is cut to the period start, so
                        ' the von column and the day count stay inside the period.
                        HWohAbrVonDatumString = HAbrVonDatumString
                    End If
                    LVItemEhtNr.SubItems.Add(HWohAbrVonDatumString)   ' 8 = Beginn-Datum Wohnung
                    ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                    ' Übergabewerte: keine
                    ' Rückgabewerte: HWohAbrBisDatumString
                    If CDate(HWohAbrBisDatumString) > CDate(HAbrBisDatumString) Then
                        ' Occupancy running past the period is cut to the period end, for the same
                        ' reason.
                        HWohAbrBisDatumString = HAbrBisDatumString
                    End If
                    LVItemEhtNr.SubItems.Add(HWohAbrBisDatumString)   ' 9 = Ende-Datum Wohnung
                    ' Berechnung der Anzahl Tage der Vermietung / Selbstnutzung in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HWohAbrVonDatumString, HWohAbrBisDatumString
                    ' Rückgabewerte: HWohAbrTT
                    HWohAbrTT = 1 + DateDiff(DateInterval.Day, CDate(HWohAbrVonDatumString), CDate(HWohAbrBisDatumString))
                    ' HWohAbrTT counts both the first and the last day: 1 March to 31 March gives
                    ' 30 + 1 = 31.
                    HFunAnz1 = HWohAbrTT
                    LVItemEhtNr.SubItems.Add(FunAnz3N(HFunAnz1))  ' 10 = Anzahl Tage gemäß Abrechnungszeitraum


                    ' Personen-Typ 1a erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers1aBeg, HEhtPers1aEnd, HAbrVonDatumString, HAbrBisDatumString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers1aBeg) = False Then
                        ' Missing person dates default to the period bounds, just like the
                        ' occupancy dates. Person ranges are limited to the period, not to the
                        ' occupancy dates of the same record.
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers1aBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers1aBeg)
                    End If
                    If IsDate(HEhtPers1aEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers1aEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers1aEnd)
                    End If
                    If HEhtPers1aAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            ' A person type is shown only if its count is above zero and its dates
                            ' overlap the period. The range is then clipped to the period before
                            ' its days are counted.
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        ' HWohPersTT counts both end days of the clipped range, the same way as
                        ' HWohAbrTT.
                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 11 = Anzahl Personen-Typ 1a gemäß Abrechnungszeitraum
                        ' Person-days are days times persons, so 2 persons for 31 days add 62.
                        ' Types 1a, 1b and 1c all add into HEhtSuPers1TT. Types 2a to 2c add into
                        ' HEhtSuPers2TT, and types 3a to 3c into HEhtSuPers3TT.
                        HEhtSuPers1TT = HEhtSuPers1TT + HWohPersTT * HEhtPers1aAnz
                        ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers1aAnz.ToString)   ' 12 = Datei EHT: Anzahl Typ 1a
                    Else
                        ' The empty branch still adds two subitems so every later column of the
                        ' row keeps its position. Every person-type block must add exactly two,
                        ' whichever branch runs.
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 11 = Anzahl Personen-Typ 1a gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 12 = Datei EHT: Anzahl Typ 1a
                    End If

                    ' Personen-Typ 1b erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers1bBeg, HEhtPers1bEnd, HAbrVonDatumString, HAbrBisDatumString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers1bBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers1bBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers1bBeg)
                    End If
                    If IsDate(HEhtPers1bEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers1bEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers1bEnd)
                    End If
                    If HEhtPers1bAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 13 = Anzahl Personen-Typ 1b gemäß Abrechnungszeitraum
                        HEhtSuPers1TT = HEhtSuPers1TT + HWohPersTT * HEhtPers1bAnz    ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers1bAnz.ToString)   ' 14 = Datei EHT: Anzahl Typ 1b
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 13 = Anzahl Personen-Typ 1b gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 14 = Datei EHT: Anzahl Typ 1b
                    End If

                    ' Personen-Typ 1c erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers1cBeg, HEhtPers1cEnd, HAbrVonDatumString, HAbrBisDatumString, HAbrVonAbMoString, HAbrBisAbMoString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers1cBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers1cBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers1cBeg)
                    End If
                    If IsDate(HEhtPers1cEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers1cEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers1cEnd)
                    End If
                    If HEhtPers1cAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 15 = Anzahl Personen-Typ 1c gemäß Abrechnungszeitraum
                        HEhtSuPers1TT = HEhtSuPers1TT + HWohPersTT * HEhtPers1cAnz    ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers1cAnz.ToString)   ' 16 = Datei EHT: Anzahl Typ 1c
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 15 = Anzahl Personen-Typ 1c gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 16 = Datei EHT: Anzahl Typ 1c
                    End If

                    ' Personen-Typ 2a erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers2aBeg, HEhtPers2aEnd, HAbrVonDatumString, HAbrBisDatumString, HAbrVonAbMoString, HAbrBisAbMoString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers2aBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers2aBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers2aBeg)
                    End If
                    If IsDate(HEhtPers2aEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers2aEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers2aEnd)
                    End If
                    If HEhtPers2aAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 17 = Anzahl Personen-Typ 2a gemäß Abrechnungszeitraum
                        HEhtSuPers2TT = HEhtSuPers2TT + HWohPersTT * HEhtPers2aAnz    ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers2aAnz.ToString)   ' 18 = Datei EHT: Anzahl Typ 2a
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 17 = Anzahl Personen-Typ 2a gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 18 = Datei EHT: Anzahl Typ 2a
                    End If

                    ' Personen-Typ 2b erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers2bBeg, HEhtPers2bEnd, HAbrVonDatumString, HAbrBisDatumString, HAbrVonAbMoString, HAbrBisAbMoString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers2bBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers2bBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers2bBeg)
                    End If
                    If IsDate(HEhtPers2bEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers2bEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers2bEnd)
                    End If
                    If HEhtPers2bAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 19 = Anzahl Personen-Typ 2b gemäß Abrechnungszeitraum
                        HEhtSuPers2TT = HEhtSuPers2TT + HWohPersTT * HEhtPers2bAnz    ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers2bAnz.ToString)   ' 20 = Datei EHT: Anzahl Typ 2b
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 19 = Anzahl Personen-Typ 2b gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 20 = Datei EHT: Anzahl Typ 2b
                    End If

                    ' Personen-Typ 2c erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers2cBeg, HEhtPers2cEnd, HAbrVonDatumString, HAbrBisDatumString, HAbrVonAbMoString, HAbrBisAbMoString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers2cBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers2cBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers2cBeg)
                    End If
                    If IsDate(HEhtPers2cEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers2cEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers2cEnd)
                    End If
                    If HEhtPers2cAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 21 = Anzahl Personen-Typ 2c gemäß Abrechnungszeitraum
                        HEhtSuPers2TT = HEhtSuPers2TT + HWohPersTT * HEhtPers2cAnz
                        ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers2cAnz.ToString)   ' 22 = Datei EHT: Anzahl Typ 2c
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 21 = Anzahl Personen-Typ 2c gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 22 = Datei EHT: Anzahl Typ 2c
                    End If

                    ' Personen-Typ 3a erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers3aBeg, HEhtPers3aEnd, HAbrVonDatumString, HAbrBisDatumString, HAbrVonAbMoString, HAbrBisAbMoString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers3aBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers3aBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers3aBeg)
                    End If
                    If IsDate(HEhtPers3aEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers3aEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers3aEnd)
                    End If
                    If HEhtPers3aAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 23 = Anzahl Personen-Typ 3a gemäß Abrechnungszeitraum
                        HEhtSuPers3TT = HEhtSuPers3TT + HWohPersTT * HEhtPers3aAnz    ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers3aAnz.ToString)   ' 24 = Datei EHT: Anzahl Typ 3a
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 23 = Anzahl Personen-Typ 3a gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 24 = Datei EHT: Anzahl Typ 3a
                    End If

                    ' Personen-Typ 3b erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers3bBeg, HEhtPers3bEnd, HAbrVonDatumString, HAbrBisDatumString, HAbrVonAbMoString, HAbrBisAbMoString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers3bBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers3bBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers3bBeg)
                    End If
                    If IsDate(HEhtPers3bEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers3bEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers3bEnd)
                    End If
                    If HEhtPers3bAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        ' This uses the string dates. They hold the same values as the Date pair,
                        ' because both are always assigned together above.
                        HWohPersTT = 1 + DateDiff(DateInterval.Day, CDate(HWohAbrVonDatumString), CDate(HWohAbrBisDatumString))
                        ' Anzahl Personenausgabe-Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrBisDatumString
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 25 = Anzahl Personen-Typ 3b gemäß Abrechnungszeitraum
                        HEhtSuPers3TT = HEhtSuPers3TT + HWohPersTT * HEhtPers3bAnz    ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers3bAnz.ToString)   ' 26 = Datei EHT: Anzahl Typ 3b
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 25 = Anzahl Personen-Typ 3b gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 26 = Datei EHT: Anzahl Typ 3b
                    End If

                    ' Personen-Typ 3c erfassen

                    ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HEhtPers3cBeg, HEhtPers3cEnd, HAbrVonDatumString, HAbrBisDatumString, HAbrVonAbMoString, HAbrBisAbMoString
                    ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate, HWohAbrBisDatumString, HWohAbrBisDatumDate
                    If IsDate(HEhtPers3cBeg) = False Then
                        HWohAbrVonDatumString = HAbrVonDatumString
                        HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                    Else
                        HWohAbrVonDatumString = HEhtPers3cBeg
                        HWohAbrVonDatumDate = CDate(HEhtPers3cBeg)
                    End If
                    If IsDate(HEhtPers3cEnd) = False Then
                        HWohAbrBisDatumString = HAbrBisDatumString
                        HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                    Else
                        HWohAbrBisDatumString = HEhtPers3cEnd
                        HWohAbrBisDatumDate = CDate(HEhtPers3cEnd)
                    End If
                    If HEhtPers3cAnz > 0 And
                    HWohAbrVonDatumDate <= HAbrBisDatumDate And
                    HWohAbrBisDatumDate >= HAbrVonDatumDate Then
                        'Datum-Felder im LV-setzen
                        ' Überprüfung des Beginn-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        ' Rückgabewerte: HWohAbrVonDatumString, HWohAbrVonDatumDate
                        If HWohAbrVonDatumDate < HAbrVonDatumDate Then
                            HWohAbrVonDatumString = HAbrVonDatumString
                            HWohAbrVonDatumDate = CDate(HAbrVonDatumString)
                        End If
                        ' Überprüfung des Ende-Datums Wohnung / Abrechnungszeitraums
                        ' Übergabewerte: HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohAbrBisDatumString, HWohAbrBisDatumDate
                        If HWohAbrBisDatumDate > HAbrBisDatumDate Then
                            HWohAbrBisDatumString = HAbrBisDatumString
                            HWohAbrBisDatumDate = CDate(HAbrBisDatumString)
                        End If

                        HWohPersTT = 1 + DateDiff(DateInterval.Day, HWohAbrVonDatumDate, HWohAbrBisDatumDate)
                        ' Anzahl Tage
                        ' Berechnung der Anzahl Tage der Ausgabe der Personen in der Wohnung gemäß Abrechnungszeitraum
                        ' Übergabewerte: HWohAbrVonDatumDate, HWohAbrBisDatumDate
                        ' Rückgabewerte: HWohPersTT
                        LVItemEhtNr.SubItems.Add(HWohPersTT.ToString) ' 27 = Anzahl Personen-Typ 3c gemäß Abrechnungszeitraum
                        HEhtSuPers3TT = HEhtSuPers3TT + HWohPersTT * HEhtPers3cAnz    ' Anzahl ausgegebener Personen
                        LVItemEhtNr.SubItems.Add(HEhtPers3cAnz.ToString)   ' 28 = Datei EHT: Anzahl Typ 3c
                    Else
                        LVItemEhtNr.SubItems.Add(vbNullString) ' 27 = Anzahl Personen-Typ 3c gemäß Abrechnungszeitraum
                        LVItemEhtNr.SubItems.Add(vbNullString)   ' 28 = Datei EHT: Anzahl Typ 3c
                    End If

                    ' Restliche Spalten im ListView eintragen - nicht genutzt - Platzhalter
                    LVItemEhtNr.SubItems.Add(vbNullString)

                    HFunAnz1 = HEhtNr1
                    HFunAnz2 = HEhtNr2
                    HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' SubItem 30 repeats the unit number text; it is the column later set as
                    ' HSortSpalte.
                    LVItemEhtNr.SubItems.Add(HText1)
                    ' SubItems 29, 31 and 32 stay empty but must still be added to keep the
                    ' positions that follow.
                    LVItemEhtNr.SubItems.Add(vbNullString)
                    LVItemEhtNr.SubItems.Add(vbNullString)

                    ' Sortierhilfe absteigend auf Einheitennummer
                    HFunAnz1 = 1000 - HEhtNr1
                    HFunAnz2 = 100 - HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2)) ' 33 = Sortierhilfe absteigend auf Einheitennummer
                    ' Sortierhilfe für Aphafelder auf AlphaCode
                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    ' The value goes in through HSortAlphaFeldAbVorgabe and comes back in
                    ' HSortAlphaFeldAbAusgabe right after the call. Each set, call and read must
                    ' stay together, since all three sort keys share these fields.
                    SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe) ' 34 = Sortierhilfe für Aphafelder auf AlphaCode
                    ' Sortierhilfe für Alphafelder auf Mietername
                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                    SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe) ' 35 = Sortierhilfe für Aphafelder auf Mietername
                    ' Sortierhilfe für Alphafelder auf Lagebezeichnung
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe) ' 36 = Sortierhilfe für Aphafelder auf Lagebezeichnung

                    ' Sortierhilfe für Anzahl Tage und Datum
150:                HWohAbrVonDatumString = LVItemEhtNr.SubItems.Item(8).Text
160:                HWohAbrBisDatumString = LVItemEhtNr.SubItems.Item(9).Text
                    ' Berechnung der Anzahl Tage der Vermietung / Selbstnutzung in der Wohnung gemäß Abrechnungszeitraum
                    ' Übergabewerte: HWohAbrVonDatumString, HWohAbrBisDatumString
                    ' Rückgabewerte: Z1
                    Z1 = 1 + DateDiff(DateInterval.Day, CDate(HWohAbrVonDatumString), CDate(HWohAbrBisDatumString))
                    ' The person-type blocks reused HWohAbrVonDatumString and
                    ' HWohAbrBisDatumString, so the occupancy dates were read back from SubItems 8
                    ' and 9 just above. Z1 therefore equals the day count in SubItem 10.
                    ' Subtracting it from 1000 gives longer stays a smaller key: 365 days gives
                    ' 635, 30 days gives 970.
                    HNumI = 1000 - Z1
                    LVItemEhtNr.SubItems.Add(FunNumDru60(HNumI))  ' 37 = Sortierhilfe absteigend auf Anzahl Tage
                    ' Berechnung der Anzahl Tage ab 1.1.1900 in der Wohnung gemäß Beginn-Ende-Datum Wohnung
                    ' Übergabewerte: HWohAbrVonDatumString
                    ' Rückgabewerte: HNumI
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HWohAbrVonDatumString))
170:                HZwZalDatSortAuf = FunNumDru60(HNumI)
                    ' Days since HDate1900 rise with the start date, while the next key, days up
                    ' to HDate2100, falls with it. This gives an ascending and a descending key
                    ' from the same date.
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAuf)    ' 38=Sortierfeld von Datum aufsteigend für Wohnungen
                    ' Berechnung der Anzahl Tage bis 31.12.2100 in der Wohnung gemäß Beginn-Ende-Datum Wohnung
                    ' Übergabewerte: HWohAbrVonDatumString
                    ' Rückgabewerte: HNumI
                    HNumI = DateDiff(DateInterval.Day, CDate(HWohAbrVonDatumString), HDate2100)
                    HZwZalDatSortAb = FunNumDru60(HNumI)
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAb)     ' 39=Sortierfeld von Datum absteigend für Wohnungen

                    ' Berechnung der Anzahl Tage ab 1.1.1900 in der Wohnung gemäß Beginn-Ende-Datum Wohnung
                    ' Übergabewerte: HWohAbrBisDatumString
                    ' Rückgabewerte: HNumI
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HWohAbrBisDatumString))
180:                HZwZalDatSortAuf = FunNumDru60(HNumI)
                    ' This is the same pair of keys, built from the end date of the occupancy.
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAuf)    ' 40=Sortierfeld bis Datum aufsteigend für Wohnungen
                    ' Berechnung der Anzahl Tage bis 31.12.2100 in der Wohnung gemäß Beginn-Ende-Datum Wohnung
                    ' Übergabewerte: HWohAbrBisDatumString
                    ' Rückgabewerte: HNumI
                    HNumI = DateDiff(DateInterval.Day, CDate(HWohAbrBisDatumString), HDate2100)
                    HZwZalDatSortAb = FunNumDru60(HNumI)
                    LVItemEhtNr.SubItems.Add(HZwZalDatSortAb)     ' 41=Sortierfeld bis Datum absteigend für Wohnungen

                    ' Zählerstände je Mieter prüfen und aufsummieren

                    ' Prüfen auf die im Abrechnungs-Zeitraum vorhandenen Endstände
                    If TVerArt(22) = 1 Or TVerArt(61) = 1 Then
                        If HEhtZ1End < HEhtZ1Anf Then
                            HFehlText = "Endstand " & HObjKBezZ1 & " für Mieter " & HEhtNr1 & "/" & HEhtNr2 & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                            ' HFehlKzEhtNrFuellen starts True and is never set back to True within
                            ' the routine. One failed check anywhere leaves it False.
                            HFehlKzEhtNrFuellen = False
                        End If
                    End If
                    ' Start and end readings are added to the totals for every listed row, whether
                    ' or not the meter check above is active.
                    HEhtSuZ1Anf = HEhtSuZ1Anf + HEhtZ1Anf
                    HEhtSuZ1End = HEhtSuZ1End + HEhtZ1End

                    ' Prüfen auf die im Abrechnungs-Zeitraum vorhandenen Endstände
                    If TVerArt(23) = 1 Or TVerArt(61) = 1 Or TVerArt(62) = 1 Then
                        If HEhtZ2End < HEhtZ2Anf Then
                            HFehlText = "Endstand " & HObjKBezZ2 & " für Mieter " & HEhtNr1 & "/" & HEhtNr2 & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                            HFehlKzEhtNrFuellen = False
                        End If
                    End If
                    HEhtSuZ2Anf = HEhtSuZ2Anf + HEhtZ2Anf
                    HEhtSuZ2End = HEhtSuZ2End + HEhtZ2End

                    ' Prüfen auf die im Abrechnungs-Zeitraum vorhandenen Endstände
                    If TVerArt(24) = 1 Or TVerArt(61) = 1 Or TVerArt(62) = 1 Or TVerArt(63) = 1 Then
                        If HEhtZ3End < HEhtZ3Anf Then
                            HFehlText = "Endstand " & HObjKBezZ3 & " für Mieter " & HEhtNr1 & "/" & HEhtNr2 & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                            HFehlKzEhtNrFuellen = False
                        End If
                    End If
                    HEhtSuZ3Anf = HEhtSuZ3Anf + HEhtZ3Anf
                    HEhtSuZ3End = HEhtSuZ3End + HEhtZ3End

                    ' Prüfen auf die im Abrechnungs-Zeitraum vorhandenen Endstände
                    If TVerArt(25) = 1 Or TVerArt(62) = 1 Or TVerArt(63) = 1 Then
                        If HEhtZ4End < HEhtZ4Anf Then
                            HFehlText = "Endstand " & HObjKBezZ4 & " für Mieter " & HEhtNr1 & "/" & HEhtNr2 & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                            HFehlKzEhtNrFuellen = False
                        End If
                    End If
                    HEhtSuZ4Anf = HEhtSuZ4Anf + HEhtZ4Anf
                    HEhtSuZ4End = HEhtSuZ4End + HEhtZ4End

                    ' Prüfen auf die im Abrechnungs-Zeitraum vorhandenen Endstände
                    If TVerArt(26) = 1 Or TVerArt(63) = 1 Then
                        If HEhtZ5End < HEhtZ5Anf Then
                            HFehlText = "Endstand " & HObjKBezZ5 & " für Mieter " & HEhtNr1 & "/" & HEhtNr2 & " berichtigen !"
                            SubAbr4FehlerAusgabe()
                            HFehlKzEhtNrFuellen = False
                        End If
                    End If
                    HEhtSuZ5Anf = HEhtSuZ5Anf + HEhtZ5Anf
                    HEhtSuZ5End = HEhtSuZ5End + HEhtZ5End

                    ' Prozentanteile je Mieter nach Daten der EHT aufsummieren
                    ' da es Billing-Objekte geben kann, z.B. Pachtobjekte
                    ' Gesamtwerte für die Sonderwert-Verteilnachweis-Spalten im TabPage2 des TabControl1
                    HEhtSuProz1 = HEhtSuProz1 + HEhtProz1
                    HEhtSuProz2 = HEhtSuProz2 + HEhtProz2

                End If

CEWN20:         ' hier geht es nach Beendigung der Suchkrieterien weiter bei der Bearbeitung über For Next IndEhtAnf

            Next IndEhtAnf
            Me.Cursor = Cursors.Default

            ' With no rows, the day, share, meter and payment steps are all skipped and no sorter
            ' is attached.
            If Me.ListViewEhtNr.Items.Count = 0 Then Exit Sub

            ' Abrechnungstage je Wohnung prüfen
440:        Z1 = 1
            ' Unit numbers 1 to 999 are checked. All rows with the same HEhtNr1 add their
            ' days together, whatever their HEhtNr2. CShort raises on a non-numeric SubItem 2, and
            ' the handler then ends the application.
            Do
                Gs5 = 0
450:            Bs = Me.ListViewEhtNr.Items.Count - 1
                For Z2 = 0 To Bs
452:                LVItemEhtNr = Me.ListViewEhtNr.Items.Item(Z2)
                    ' Tage der Mieter dieser Wohnung aufsummieren
                    If Z1 = CShort(LVItemEhtNr.SubItems.Item(2).Text) Then
454:                    Gs5 = Gs5 + CLng(LVItemEhtNr.SubItems.Item(10).Text)
                    End If
                Next Z2
                ' Gs5 = 0 means no row carries this unit number, so unused numbers are not
                ' reported. Take a 365-day period: one tenant from 1 January to 30 June (181 days)
                ' and the next from 1 July to 31 December (184 days) add up to 365 and pass. Any
                ' overlap or gap between them changes the sum and is reported.
                If Gs5 <> 0 And Gs5 <> HObjAbrTT Then
                    HFehlText = "Abrechnungstage in den Wohnungen prüfen !" & Chr(13) & Chr(10) &
                    "Für alle Mieter der Wohnung der Nr. " & Z1 & " werden " &
                    Gs5 & " Tage abgerechnet," & Chr(13) & Chr(10) &
                    "aber der Abrechnungszeitraum umfasst " & HObjAbrTT & " Tage !"
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
                Z1 = Z1 + 1
            Loop Until Z1 > 999

            ' Pflicht-Eingaben prüfen
            ' Prozentanteile an dem Billing-Objekt gefüllt
            HText1 = " in einem HausM-Konto, jedoch fehlen Angaben in den Mieter-Stammdaten !"
            ' HText1 now holds the message tail for the checks that follow. With distribution type
            ' 8 or 9 active, the matching share total over all listed rows must not be zero.
            If TVerArt(8) = 1 Then
                ' Gesamtwerte für die Sonderwert-Verteilnachweis-Spalten im TabPage2 des TabControl1
                If HEhtSuProz1 = 0 Then
                    HFehlText = Trim(TVerText(8)) & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(9) = 1 Then
                ' Gesamtwerte für die Sonderwert-Verteilnachweis-Spalten im TabPage2 des TabControl1
                If HEhtSuProz2 = 0 Then
                    HFehlText = Trim(TVerText(9)) & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            ' Personentage auf mindestens einer Wohnungseinheit gefüllt
            If TVerArt(5) = 1 Then
                ' With person-based distribution type 5, 6 or 7 active, the matching person-day
                ' total over all listed rows must not be zero.
                If HEhtSuPers1TT = 0 Then
                    HFehlText = Trim(TVerText(5)) & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(6) = 1 Then
                If HEhtSuPers2TT = 0 Then
                    HFehlText = Trim(TVerText(6)) & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(7) = 1 Then
                If HEhtSuPers3TT = 0 Then
                    HFehlText = Trim(TVerText(7)) & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            ' Prüfen auf die im Abrechnungs-Zeitraum vorhandenen Endstände 
            HText1 = " die Anfangs- und Endstände aller Mieter vergleichen !"
            If TVerArt(22) = 1 Then
                ' Not End > Anf also catches equal totals, so a meter whose readings show no
                ' consumption across all tenants is reported.
                If Not HEhtSuZ1End > HEhtSuZ1Anf Then
                    HFehlText = "Bei " & HObjKBezZ1 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(23) = 1 Then
                If Not HEhtSuZ2End > HEhtSuZ2Anf Then
                    HFehlText = "Bei " & HObjKBezZ2 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(24) = 1 Then
                If Not HEhtSuZ3End > HEhtSuZ3Anf Then
                    HFehlText = "Bei " & HObjKBezZ3 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(25) = 1 Then
                If Not HEhtSuZ4End > HEhtSuZ4Anf Then
                    HFehlText = "Bei " & HObjKBezZ4 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(26) = 1 Then
                If Not HEhtSuZ5End > HEhtSuZ5Anf Then
                    HFehlText = "Bei " & HObjKBezZ5 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If

            ' Abrechnungsvarianten prüfen
            HEhtSuZ123Anf = HEhtSuZ1Anf + HEhtSuZ2Anf + HEhtSuZ3Anf
            HEhtSuZ123End = HEhtSuZ1End + HEhtSuZ2End + HEhtSuZ3End
            HEhtSuZ234Anf = HEhtSuZ2Anf + HEhtSuZ3Anf + HEhtSuZ4Anf
            HEhtSuZ234End = HEhtSuZ2End + HEhtSuZ3End + HEhtSuZ4End
            HEhtSuZ345Anf = HEhtSuZ3Anf + HEhtSuZ4Anf + HEhtSuZ5Anf
            HEhtSuZ345End = HEhtSuZ3End + HEhtSuZ4End + HEhtSuZ5End

            ' Types 61, 62 and 63 check the sums of meters 1 to 3, 2 to 4 and 3 to 5. Only the
            ' group sum must rise here; each single meter in the group was already checked per row
            ' above.
            If TVerArt(61) = 1 Then
                If Not HEhtSuZ123End > HEhtSuZ123Anf Then
                    HFehlText = "Bei " & HObjKBezZ123 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(62) = 1 Then
                If Not HEhtSuZ234End > HEhtSuZ234Anf Then
                    HFehlText = "Bei " & HObjKBezZ234 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If
            If TVerArt(63) = 1 Then
                If Not HEhtSuZ345End > HEhtSuZ345Anf Then
                    HFehlText = "Bei " & HObjKBezZ345 & HText1
                    SubAbr4FehlerAusgabe()
                    HFehlKzEhtNrFuellen = False
                End If
            End If

            ' Array der Einheiten füllen
            ReDim TWohZalSatzNr(500, 1002)
            ' Untergliederungsart feststellen
            '    1 = Einheit Nr. bis 999, 0 = nicht belegt 
            For Z1 = 0 To Me.ListViewEhtNr.Items.Count - 1
470:            LVItemEhtNr = Me.ListViewEhtNr.Items.Item(Z1)
480:            HText1 = LVItemEhtNr.SubItems.Item(2).Text     ' Einheiten-Nr. 1 dimensionieren
                ' A non-numeric unit number shows an internal error and leaves the routine before
                ' any payment is linked and before the sorter is attached.
                If Not IsNumeric(HText1) Then
                    MsgBox("interner Fehler in Routine " & KT & " für HEhtNr1 !",
                    MsgBoxStyle.Critical Or
                    MsgBoxStyle.OkOnly,
                    HProgBez)
                    Exit Sub
                End If
                ' IsNumeric was checked just before, so the implicit conversion of the text into
                ' ZEhtNr1 holds.
                ZEhtNr1 = HText1
490:            HText1 = LVItemEhtNr.SubItems.Item(3).Text     ' Einheiten-Nr. 2 dimensionieren
                If Not IsNumeric(HText1) Then
                    MsgBox("interner Fehler in Routine " & KT & " für HEhtNr2!",
                    MsgBoxStyle.Critical Or
                    MsgBoxStyle.OkOnly,
                    HProgBez)
                    Exit Sub
                End If
                ZEhtNr2 = HText1
                ' Spalten 1001 und 1002 durchgehen und Reihenfolge der Einheiten merken
                For Z2 = 1 To 500
                    If TWohZalSatzNr(Z2, 1001) = 0 Then   ' 0 = noch nicht belegt
                        TWohZalSatzNr(Z2, 1001) = ZEhtNr1   ' Einheiten-Nr. 1 merken
                        TWohZalSatzNr(Z2, 1002) = ZEhtNr2   ' Einheiten-Nr. 2 merken
                        Exit For
                    End If
                Next Z2
            Next Z1
500:        Me.Cursor = Cursors.WaitCursor
            ' Zahlungsdatei öffnen  
            ' Berechnung der Gesamtsatzanzahl der Datei: die Dateilänge wird durch die Satzlänge 500 dividiert
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
            ' Datensätze der Datei zal lesen
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf
                SubZalOpen()  ' Zahlungsdatei öffnen
                SubZalGetH() ' Zahlungssatz lesen
                FileClose(DNr6Zal)
                ' Records are skipped if they belong to another object, carry a record flag other
                ' than ZAL62, or have a booking month outside HAbrVonAbMoDate to HAbrBisAbMoDate,
                ' both ends included.
                If HZalObjNr <> H6ObjNr Then Continue For
                If HZalSKZ <> "ZAL62" Then Continue For
                ' CDate raises on an unconvertible HZalAbMo, and the handler then ends the
                ' application.
                HZalAbMoDate = CDate(HZalAbMo)
                ' Überprüfung, ob Buchungsdatum im Abrechnungszeitraum liegt
                If HZalAbMoDate < HAbrVonAbMoDate Then Continue For
                If HZalAbMoDate > HAbrBisAbMoDate Then Continue For
                ' Wenn HausM-Konto im aktuellen Zahlungssatz nicht existiert
                ' wenn HausM-Kontoart nicht bearbeitbar
                If TVKto51(HZalVKtoNr) = False Then
                    MsgBox("Konto Nr. " & HZalVKtoNr & " fehlt !" & Chr(13) & Chr(10) &
                    "siehe >Stammdaten Häuser .../HausM-Konten< bearbeiten!" & Chr(13) & Chr(10) & "keine Abrechnung für diesen Mieter möglich !",
                    MsgBoxStyle.Critical Or
                       MsgBoxStyle.OkOnly,
                       HProgBez)
                    KontoVorhanden = False
                Else
                    ' HVKtoVer is the processing type of the payment's account and drives the
                    ' range check and the type-32 test below.
                    HVKtoVer = TVKtoVer(HZalVKtoNr)
                End If
                ' Processing types outside 1 to 63 are reported with a message, and that payment
                ' is not linked.
                If HVKtoVer < 1 Or HVKtoVer > 63 Then
                    MsgBox("Falsche Verarbeitungsart im HausM-Konto Nr. " & HZalVKtoNr & Chr(13) & Chr(10) &
                    "siehe >Stammdaten Häuser .../HausM-Konten< bearbeiten!" & Chr(13) & Chr(10) & "keine Abrechnung für diesen Mieter möglich !",
                    MsgBoxStyle.Exclamation Or
                            MsgBoxStyle.OkOnly,
                            HProgBez)
                Else
                    ' Only payments with processing type 32 are linked to a unit; all others are
                    ' read and passed over.
                    If HVKtoVer = 32 Then
                        For Z1 = 1 To 500
                            ' A payment goes to the first slot whose two unit numbers both match;
                            ' if none matches, it is not linked. Its record number goes into the
                            ' first free column of that slot, up to 1000 payments per unit.
                            If TWohZalSatzNr(Z1, 1001) = HZalEhtNr1 And
                            TWohZalSatzNr(Z1, 1002) = HZalEhtNr2 Then
                                For Z2 = 1 To 1000
                                    If TWohZalSatzNr(Z1, Z2) = 0 Then   ' 0 = noch nicht belegt
                                        ' HZalSatzNr is the record number of the payment just
                                        ' read, taken from the loop index.
                                        TWohZalSatzNr(Z1, Z2) = HZalSatzNr ' Zalsatznummer merken
                                        Exit For
                                    End If
                                Next Z2
                                Exit For
                            End If
                        Next Z1
                    End If
                End If
            Next IndZalAnf

520:        Me.Cursor = Cursors.Default

            ' Sortierspalte setzen
            HSortSpalte = 30
            ' SubItem 30 holds the unit number text added for each row. HSortSpalte is set before
            ' the sorter is attached, because assigning ListViewItemSorter sorts the list at once.
            Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            ' Sort den ListViewA aufsteigend nach Wohnungs-Nr.
            ' Sortierpfeil
            Me.ListViewEhtNr.Columns(1).Text = Me.ListViewEhtNr.Columns(1).Text & "▲"

            ' Sortierpfeil zurück setzen
            For Z1 = 2 To Me.ListViewEhtNr.Columns.Count - 1
                ' Sortierhilfe von Spaltenname lösen
                HText1 = Me.ListViewEhtNr.Columns(Z1).Text
                ' Sortierpfeil erkennen
                If Microsoft.VisualBasic.Right(HText1, 1) = "▲" Then
                    ' Sortierpfeil abtrennen
                    HText1 = Microsoft.VisualBasic.Left(HText1, Len(HText1) - 1)
                    ' Only column 1 keeps the ▲ marker; a marker on any other header is cut off
                    ' here.
                    Me.ListViewEhtNr.Columns(Z1).Text = HText1
                End If
            Next Z1

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed before the exception (10, 100,
            ' 130, 150, 160, 170, 180, 440, 450, 452, 454, 470, 480, 490, 500, 520). These labels
            ' must stay in place so the message points at the failing step. After the message, all
            ' files opened with FileOpen are closed and End stops the whole application, not just
            ' this routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & Chr(13) & Chr(10) &
            "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
