' Builds one row of the journal ListView for the second or third text line of a payment from the
' current HZal* fields. The first half of the columns holds ascending sort keys, each followed by
' an empty column for the grid's display text. The second half holds descending keys, made by
' complementing the values: days counted back from HDate2100, and numbers subtracted from 1000 or
' 100. The helper routines exchange values through shared fields, so each input field is set just
' before its call and the output is read right after.
Partial Class H5PJourAlle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects LVItemAnzeige's list, the HZal* fields and HZwSortEndeString (or
    ''' HZwZalEhtNr12SortAuf for ZAL62) to be filled before the call; the final column carries the
    ''' record number.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
        '------------------------------------------------------------------
        ' Routine:      SubListViewAnzeigeAufbauText23
        ' Datum:        26.10.2022
        ' Parameter:    ---
        ' Aufgabe:      Aufbau ListViewAnzeige or 2. und 3.Textzeile 
        '------------------------------------------------------------------
        Try
            ' Datum 1.Zeile Doppelclick Double EditFile
114:        HNumI = DateDiff(DateInterval.Day, HDate1900, HZalDatumDate)
170:        LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI)) ' Datum Double
            LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik

            ' Valuta Ab Monat Double
            HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
            ' Month count since HDate1900 for the value-date month, so rows sort by month and not
            ' by day.
            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
            LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik

            ' Text Allgemein 1208
            LVItemAnzeige.SubItems.Add(HZalText2oder3)

            ' sonstiger Betrag auf
            HSortBetrAuf = Hilf2
            ' SubSortBetrAuf leaves its key in HSortBetrAusgabeStr, which is read at once because
            ' the next call overwrites it.
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik

            ' MMwSt auf
            HSortBetrAuf = HZalMMwSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik

            ' VSt auf
            HSortBetrAuf = HZalAusVSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik

            ' Nummer 1208
            HFunAnz1 = HZalObjNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik

            ' ZwKontoObjNr Nummer 1208 VKtoNr VKtoLang
            If HZalSKZ = "ZAL62" Then
                ' For ZAL62 the combined key prepared beforehand is used; other records get
                ' HZwSortEndeString.
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik
            Else
                LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik
            End If

            ' VKtoNr Nummer 1208 
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(vbNullString) ' Text für Grafik

            ' leer 1208
            LVItemAnzeige.SubItems.Add(vbNullString)

            ' Text
            LVItemAnzeige.SubItems.Add(HZalText1)

            ' VKto Alpha
            LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))

            ' Datum 2.Zeile Double
            HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
            ' Days until HDate2100 shrink as the date grows, so an ascending sort of this key
            ' lists the newest entries first.
            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

            ' Valuta Ab Double
            HNumI = DateDiff(DateInterval.Day, CDate(HZalAbMo), HDate2100)
            LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

            ' AlphaFeldAb Zahlung
            HSortAlphaFeldAbVorgabe = HZalText1
            ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and returns the descending text key
            ' in HSortAlphaFeldAbAusgabe.
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

            ' sonstiger Betrag
            HSortBetrAb = Hilf2
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            ' MMwSt
            HSortBetrAb = HZalMMwSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            ' VSt
            HSortBetrAb = HZalAusVSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

            ' Nummer
            HFunAnz1 = 1000 - H6ObjNr
            ' Complement for descending order: object numbers 5 and 12 give 995 and 988, so 12
            ' sorts ahead of 5.
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

            ' ZwKontoObjNr Nummer
            HFunAnz1 = (1000 - HZalEhtNr1)
            ' The second part is complemented against 100 rather than 1000, matching its smaller
            ' range.
            HFunAnz2 = (100 - HZalEhtNr2)
            HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)

            ' VKtoNr Nummer
            HFunAnz1 = (100 - HZalVKtoNr)
            ' Complement of the account number against 100, where the ascending key above used the
            ' plain value.
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

            ' VKto Alpha
            HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

            ' Nummer 
            HFunAnz1 = (1000 - HZalObjNr)
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

            ' SatzNr für Weiterverarbeitung
            LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

        Catch ex As Exception
            ' Err.Erl gives the last numbered label reached, which shows how far the row was
            ' built.
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name _
                    + ".SubListViewAnzeigeAufbauText23 !" + vbNewLine _
                    + "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlerMeldung()
            ' FileClose with no arguments closes every file opened with FileOpen before End stops
            ' the program.
            FileClose()
            End
        End Try
    End Sub

End Class
