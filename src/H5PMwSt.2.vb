' Builds one row of the display list view from the current entry's fields. The item starts from an
' ascending sort key, then subitems are added in a fixed column order: first the ascending forms
' of date, text, amounts and account, then descending forms of the same values. Sort helpers take
' their input and return their output through shared form fields. Any exception shows an error
' message, closes open files and stops the program.
Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    Private Sub SubListViewAnzeigeAufbauText23()
        Try
            ' Each subitem's position sets the column it fills, so adding or removing one shifts
            ' every later column.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf) 'SortBeginn
            LVItemAnzeige.SubItems.Add(vbNullString) 'TextKursiv
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf) 'AbMon
            LVItemAnzeige.SubItems.Add(vbNullString) 'Kennz1
            LVItemAnzeige.SubItems.Add(HZalText2oder3) 'Text
            HSortBetrAuf = Hilf2 'SollHaben1
            ' The helper's formatted result is read from HSortBetrAusgabeStr on the next line,
            ' before the following call overwrites it.
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Hilf1
            LVItemAnzeige.SubItems.Add(vbNullString) 'Hilf2
            HSortBetrAuf = HZalMMwSt 'Betrag vortragen Feld 10
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Betrag vortragen Feld 10
            LVItemAnzeige.SubItems.Add(vbNullString) 'Hilf4
            LVItemAnzeige.SubItems.Add(vbNullString) 'VorjIstNA
            LVItemAnzeige.SubItems.Add(vbNullString) 'Kennz2
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf) 'EheNr
            LVItemAnzeige.SubItems.Add(vbNullString) 'Kennz6
            LVItemAnzeige.SubItems.Add(vbNullString) 'SollHabenPKZ
            LVItemAnzeige.SubItems.Add(vbNullString) 'BkTr
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1)) 'VKtoNr
            LVItemAnzeige.SubItems.Add(vbNullString) 'VKtoNrHilf
            LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr)) 'VKtoText
            LVItemAnzeige.SubItems.Add(vbNullString) 'Kennz3
            LVItemAnzeige.SubItems.Add(HZalText1) 'Text1
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAb) 'SortEnd
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb) 'BisMon
            ' SubSortAlphaFeldAb takes no argument; it reads HSortAlphaFeldAbVorgabe, so that
            ' field must be set first.
            HSortAlphaFeldAbVorgabe = HZalText1 'SortFeldAlphaAb
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'AlphaFeldSortAb
            HSortBetrAb = Hilf2 'SollHaben2
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Hilf1
            HSortBetrAb = HZalMMwSt 'Betrag rückvortragen Feld 10
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr) 'Betrag rückvortragen Feld 10
            LVItemAnzeige.SubItems.Add(vbNullString) 'Hilf5
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb) 'EhtNrBis
            LVItemAnzeige.SubItems.Add(vbNullString) 'Kennz7
            ' Stores the account number mirrored against 100 to reverse its order. For example, 7
            ' becomes 93 and 12 becomes 88.
            HFunAnz1 = 100 - HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1)) 'VKtoNr
            HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe) 'AlphaFeldBis
            LVItemAnzeige.SubItems.Add(vbNullString) 'Kennz8
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeAufbauText23 !" & vbCrLf & "Fehlerzeile = " & (Err.Erl)
            SubFehlerMeldung()
            ' FileClose with no arguments closes every open file, and End then terminates the
            ' application.
            FileClose()
            End
        End Try
    End Sub

End Class
