''' <summary>
''' Manages the single house record of the administration program. SubObjOpen checks the house
''' number H6ObjNr and opens that house's data file as a random-access file with 6000-byte records.
''' SubObjPutH copies the module-wide H-prefixed fields into the record structure H6DObjSatz and
''' writes it as record 1. SubZahlVergleichObj is used during payment entry and checks whether the
''' house has a zero for the quantity that the code in HVKtoVer refers to. SubObjOpen must run
''' before SubObjPutH, because the write uses the file number DNr6Obj that the open stores. All data
''' passes through shared module-level variables, and each error handler reports the routine and
''' Err.Erl through SubFehlerMeldung, closes every open file and ends the program.
''' </summary>
Module H5PALLG2
    'Testprogramm Haus-Verwaltung (Eigentümer)
    'Datum der letzten Änderung    : 01.01.2017

    Public Sub SubObjOpen()
        'Öffnen der Objekt-Datei
100:    On Error GoTo PErr7
        ' House numbers outside 1 to 999 are rejected before any file work, so no file is opened
        ' and DNr6Obj keeps whatever value it had before; a caller must not go on to SubObjPutH
        ' after this message.
        If H6ObjNr < 1 Or H6ObjNr > 999 Then
            MsgBox("Haus Nr. von 1 - 999 !" + vbCrLf + "Fehler in der Routine SubObjOpen !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If
        ' HDatei1 receives the house number and FunDatei6Name derives the file name from it; the
        ' full path is the prefix HausMDatenLw, that name and the suffix OBT.
        HDatei1 = H6ObjNr
        HDatei36 = FunDatei6Name(HDatei1)
        ' FreeFile returns the next unused file number, which is kept in the shared DNr6Obj so
        ' that later FilePut calls address this file.
        DNr6Obj = FreeFile()
        ' In Random mode with record length 6000 every record takes 6000 bytes, so H6DObjSatz must
        ' fit into that length or FilePut raises an error; ReadWrite access lets the same handle
        ' be read and rewritten.
        FileOpen(DNr6Obj, HausMDatenLw + HDatei36 + "OBT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, 6000)
        ' Exit Sub keeps normal execution from falling through into the PErr7 handler below.
        Exit Sub
PErr7:
        ' Err.Erl gives the last numbered label before the failing statement, and only label 100
        ' exists here, so any error in this routine reports 100.
        HSubFehlerText1 = "Fehler in der Routine SubObjOpen !" + vbCrLf + "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        ' FileClose without arguments closes every file opened through FileOpen, not only DNr6Obj,
        ' before End stops the whole program.
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Moves the current house data from the shared H-variables into H6DObjSatz and overwrites
    ''' record 1 of the file opened by SubObjOpen. Every field is written on each call, so any
    ''' H-variable not loaded before the call is saved with whatever value it holds at that moment.
    ''' </summary>
    Public Sub SubObjPutH()
        'Datei-Satz auf die Platte schreiben
        On Error GoTo PErr8

20:     H6DObjSatz.ObjSKZ = "OBJ61"
        ' ObjSKZ and ObjEM get the fixed values OBJ61 and M on every write, independent of any
        ' H-variable, so each stored record carries them.
        H6DObjSatz.ObjEM = "M"
        H6DObjSatz.ObjStr = HObjStr
        H6DObjSatz.ObjPLZ = HObjPLZ
        H6DObjSatz.ObjOrt = HObjOrt
        H6DObjSatz.ObjEigen1 = HObjEigen1
        H6DObjSatz.ObjEigen2 = HObjEigen2
        H6DObjSatz.ObjEigenLand = HObjEigenLand
        H6DObjSatz.ObjEigenStr = HObjEigenStr
        H6DObjSatz.ObjEigenPLZ = HObjEigenPLZ
        H6DObjSatz.ObjEigenOrt = HObjEigenOrt
        H6DObjSatz.ObjlNKAbr = HObjlNKAbr
        H6DObjSatz.ObjlHzAbr = HObjlHzAbr
        H6DObjSatz.ObjlSich = HObjlSich
        H6DObjSatz.ObjlSoll = HObjlSoll
        H6DObjSatz.ObjlLast = HObjlLast
        H6DObjSatz.ObjlZahl = HObjlZahl
        H6DObjSatz.ObjUStIdNr = HObjUstIdNr
        H6DObjSatz.ObjBem1 = HObjBem1
        H6DObjSatz.ObjTermi1 = HObjTermi1
        H6DObjSatz.ObjBem2 = HObjBem2
        H6DObjSatz.ObjTermi2 = HObjTermi2
        H6DObjSatz.ObjBem3 = HObjBem3
        H6DObjSatz.ObjTermi3 = HObjTermi3
        H6DObjSatz.ObjBem4 = HObjBem4
        H6DObjSatz.ObjTermi4 = HObjTermi4
        H6DObjSatz.ObjBem5 = HObjBem5
        H6DObjSatz.ObjTermi5 = HObjTermi5
        H6DObjSatz.ObjBem6 = HObjBem6
        H6DObjSatz.ObjTermi6 = HObjTermi6
        H6DObjSatz.ObjWaehr4 = HObjWaehr4
        ' Bank blocks 1 to 6 repeat the same group: six fields for the bank and account, followed
        ' by five AltZahl SatzNr fields.
        H6DObjSatz.ObjBkAnf1 = HObjBkAnf1
        H6DObjSatz.ObjBkBez = HObjBkBez
        H6DObjSatz.ObjBkBLZ1 = HObjBkBLZ1
        H6DObjSatz.ObjBkKto1 = HObjBkKto1
        H6DObjSatz.ObjBkKtoInh = HObjBkKtoInh
        H6DObjSatz.ObjBevBank1JN = HObjBevBank1JN
        H6DObjSatz.ObjBk1AltZahl1SatzNr = HObjBk1AltZahl1SatzNr
        H6DObjSatz.ObjBk1AltZahl2SatzNr = HObjBk1AltZahl2SatzNr
        H6DObjSatz.ObjBk1AltZahl3SatzNr = HObjBk1AltZahl3SatzNr
        H6DObjSatz.ObjBk1AltZahl4SatzNr = HObjBk1AltZahl4SatzNr
        H6DObjSatz.ObjBk1AltZahl5SatzNr = HObjBk1AltZahl5SatzNr
        H6DObjSatz.ObjBkAnf2 = HObjBkAnf2
        H6DObjSatz.ObjBkBez2 = HObjBkBez2
        H6DObjSatz.ObjBkBLZ2 = HObjBkBLZ2
        H6DObjSatz.ObjBkKto2 = HObjBkKto2
        H6DObjSatz.ObjBk2KtoInh = HObjBk2KtoInh
        H6DObjSatz.ObjBevBank2JN = HObjBevBank2JN
        H6DObjSatz.ObjBk2AltZahl1SatzNr = HObjBk2AltZahl1SatzNr
        H6DObjSatz.ObjBk2AltZahl2SatzNr = HObjBk2AltZahl2SatzNr
        H6DObjSatz.ObjBk2AltZahl3SatzNr = HObjBk2AltZahl3SatzNr
        H6DObjSatz.ObjBk2AltZahl4SatzNr = HObjBk2AltZahl4SatzNr
        H6DObjSatz.ObjBk2AltZahl5SatzNr = HObjBk2AltZahl5SatzNr
        H6DObjSatz.ObjBkAnf3 = HObjBkAnf3
        H6DObjSatz.ObjBkBez3 = HObjBkBez3
        H6DObjSatz.ObjBkBLZ3 = HObjBkBLZ3
        H6DObjSatz.ObjBkKto3 = HObjBkKto3
        H6DObjSatz.ObjBk3KtoInh = HObjBk3KtoInh
        H6DObjSatz.ObjBevBank3JN = HObjBevBank3JN
        H6DObjSatz.ObjBk3AltZahl1SatzNr = HObjBk3AltZahl1SatzNr
        H6DObjSatz.ObjBk3AltZahl2SatzNr = HObjBk3AltZahl2SatzNr
        H6DObjSatz.ObjBk3AltZahl3SatzNr = HObjBk3AltZahl3SatzNr
        H6DObjSatz.ObjBk3AltZahl4SatzNr = HObjBk3AltZahl4SatzNr
        H6DObjSatz.ObjBk3AltZahl5SatzNr = HObjBk3AltZahl5SatzNr
        H6DObjSatz.ObjBkAnf4 = HObjBkAnf4
        H6DObjSatz.ObjBkBez4 = HObjBkBez4
        H6DObjSatz.ObjBkBLZ4 = HObjBkBLZ4
        H6DObjSatz.ObjBkKto4 = HObjBkKto4
        H6DObjSatz.ObjBk4KtoInh = HObjBk4KtoInh
        H6DObjSatz.ObjBevBank4JN = HObjBevBank4JN
        H6DObjSatz.ObjBk4AltZahl1SatzNr = HObjBk4AltZahl1SatzNr
        H6DObjSatz.ObjBk4AltZahl2SatzNr = HObjBk4AltZahl2SatzNr
        H6DObjSatz.ObjBk4AltZahl3SatzNr = HObjBk4AltZahl3SatzNr
        H6DObjSatz.ObjBk4AltZahl4SatzNr = HObjBk4AltZahl4SatzNr
        H6DObjSatz.ObjBk4AltZahl5SatzNr = HObjBk4AltZahl5SatzNr
        H6DObjSatz.ObjBkAnf5 = HObjBkAnf5
        H6DObjSatz.ObjBkBez5 = HObjBkBez5
        H6DObjSatz.ObjBkBLZ5 = HObjBkBLZ5
        H6DObjSatz.ObjBkKto5 = HObjBkKto5
        H6DObjSatz.ObjBk5KtoInh = HObjBk5KtoInh
        H6DObjSatz.ObjBevBank5JN = HObjBevBank5JN
        H6DObjSatz.ObjBk5AltZahl1SatzNr = HObjBk5AltZahl1SatzNr
        H6DObjSatz.ObjBk5AltZahl2SatzNr = HObjBk5AltZahl2SatzNr
        H6DObjSatz.ObjBk5AltZahl3SatzNr = HObjBk5AltZahl3SatzNr
        H6DObjSatz.ObjBk5AltZahl4SatzNr = HObjBk5AltZahl4SatzNr
        H6DObjSatz.ObjBk5AltZahl5SatzNr = HObjBk5AltZahl5SatzNr
        H6DObjSatz.ObjBkAnf6 = HObjBkAnf6
        H6DObjSatz.ObjBkBez6 = HObjBkBez6
        H6DObjSatz.ObjBkBLZ6 = HObjBkBLZ6
        H6DObjSatz.ObjBkKto6 = HObjBkKto6
        H6DObjSatz.ObjBk6KtoInh = HObjBk6KtoInh
        H6DObjSatz.ObjBevBank6JN = HObjBevBank6JN
        H6DObjSatz.ObjBk6AltZahl1SatzNr = HObjBk6AltZahl1SatzNr
        H6DObjSatz.ObjBk6AltZahl2SatzNr = HObjBk6AltZahl2SatzNr
        H6DObjSatz.ObjBk6AltZahl3SatzNr = HObjBk6AltZahl3SatzNr
        H6DObjSatz.ObjBk6AltZahl4SatzNr = HObjBk6AltZahl4SatzNr
        H6DObjSatz.ObjBk6AltZahl5SatzNr = HObjBk6AltZahl5SatzNr
        H6DObjSatz.ObjRueckBez1 = HObjRueckBez1
        H6DObjSatz.ObjRueckAnf1 = HObjRueckAnf1
        H6DObjSatz.ObjRueckBez2 = HObjRueckBez2
        H6DObjSatz.ObjRueckAnf2 = HObjRueckAnf2
        H6DObjSatz.ObjRueckBez3 = HObjRueckBez3
        H6DObjSatz.ObjRueckAnf3 = HObjRueckAnf3
        H6DObjSatz.ObjRueckBez4 = HObjRueckBez4
        H6DObjSatz.ObjRueckAnf4 = HObjRueckAnf4
        H6DObjSatz.ObjEhtAnz = HObjEhtAnz
        H6DObjSatz.ObjGarAnz = HObjGarAnz
        H6DObjSatz.ObjQM = HObjQM
        H6DObjSatz.ObjNFl = HObjNFl
        H6DObjSatz.ObjStpAnz = HObjStpAnz
        H6DObjSatz.ObjGA1 = HObjGA1
        H6DObjSatz.ObjGA1Name = HObjGA1Name
        H6DObjSatz.ObjGA1Kurz = HObjGA1Kurz
        H6DObjSatz.ObjGA2 = HObjGA2
        H6DObjSatz.ObjGA2Name = HObjGA2Name
        H6DObjSatz.ObjGA2Kurz = HObjGA2Kurz
        H6DObjSatz.ObjGA3 = HObjGA3
        H6DObjSatz.ObjGA3Name = HObjGA3Name
        H6DObjSatz.ObjGA3Kurz = HObjGA3Kurz
        H6DObjSatz.ObjGA4 = HObjGA4
        H6DObjSatz.ObjGA4Name = HObjGA4Name
        H6DObjSatz.ObjGA4Kurz = HObjGA4Kurz
        H6DObjSatz.ObjGA5 = HObjGA5
        H6DObjSatz.ObjGA5Name = HObjGA5Name
        H6DObjSatz.ObjGA5Kurz = HObjGA5Kurz
        H6DObjSatz.ObjKBezZ1 = HObjKBezZ1
        H6DObjSatz.ObjKBezZ2 = HObjKBezZ2
        H6DObjSatz.ObjKBezZ3 = HObjKBezZ3
        H6DObjSatz.ObjKBezZ4 = HObjKBezZ4
        H6DObjSatz.ObjKBezZ5 = HObjKBezZ5
        H6DObjSatz.ObjKBezZ123 = HObjKBezZ123
        H6DObjSatz.ObjKBezZ234 = HObjKBezZ234
        H6DObjSatz.ObjKBezZ345 = HObjKBezZ345
        H6DObjSatz.ObjZus1 = HObjZus1
        H6DObjSatz.ObjKBezZus1 = HObjKBezZus1
        H6DObjSatz.ObjZus2 = HObjZus2
        H6DObjSatz.ObjKBezZus2 = HObjKBezZus2
        H6DObjSatz.ObjZus3 = HObjZus3
        H6DObjSatz.ObjKBezZus3 = HObjKBezZus3
        H6DObjSatz.ObjZus4 = HObjZus4
        H6DObjSatz.ObjKBezZus4 = HObjKBezZus4
        H6DObjSatz.ObjZus5 = HObjZus5
        H6DObjSatz.ObjKBezZus5 = HObjKBezZus5
        H6DObjSatz.ObjZus6 = HObjZus6
        H6DObjSatz.ObjKBezZus6 = HObjKBezZus6
        H6DObjSatz.ObjZus7 = HObjZus7
        H6DObjSatz.ObjKBezZus7 = HObjKBezZus7
        H6DObjSatz.ObjMahnUeb = HObjMahnUeb
        H6DObjSatz.ObjIhrAnsprechDruJN = HObjIhrAnsprechDruJN
        H6DObjSatz.ObjIhrAnsprechZ1 = HObjIhrAnsprechZ1
        H6DObjSatz.ObjIhrAnsprechZ2 = HObjIhrAnsprechZ2
        H6DObjSatz.ObjIhrAnsprechZ3 = HObjIhrAnsprechZ3
        H6DObjSatz.ObjR1AltBetr = HObjR1AltBetr
        H6DObjSatz.ObjR2AltBetr = HObjR2AltBetr
        H6DObjSatz.ObjR3AltBetr = HObjR3AltBetr
        H6DObjSatz.ObjR4AltBetr = HObjR4AltBetr
        H6DObjSatz.ObjR1AltVer = HObjR1AltVer
        H6DObjSatz.ObjR2AltVer = HObjR2AltVer
        H6DObjSatz.ObjR3AltVer = HObjR3AltVer
        H6DObjSatz.ObjR4AltVer = HObjR4AltVer
        H6DObjSatz.ObjR1WPlaBetr = HObjR1WPlaBetr
        H6DObjSatz.ObjR2WPlaBetr = HObjR2WPlaBetr
        H6DObjSatz.ObjR3WPlaBetr = HObjR3WPlaBetr
        H6DObjSatz.ObjR4WPlaBetr = HObjR4WPlaBetr
        H6DObjSatz.ObjR1WPlaVer = HObjR1WPlaVer
        H6DObjSatz.ObjR2WPlaVer = HObjR2WPlaVer
        H6DObjSatz.ObjR3WPlaVer = HObjR3WPlaVer
        H6DObjSatz.ObjR4WPlaVer = HObjR4WPlaVer
        H6DObjSatz.ObjMText1 = HObjMText1
        H6DObjSatz.ObjMText2 = HObjMText2
        H6DObjSatz.ObjMText3 = HObjMText3
        H6DObjSatz.ObjMText4 = HObjMText4
        H6DObjSatz.ObjMText5 = HObjMText5
        H6DObjSatz.ObjTextAbrZ1 = HObjTextAbrZ1
        H6DObjSatz.ObjTextAbrZ2 = HObjTextAbrZ2
        H6DObjSatz.ObjTextAbrZ3 = HObjTextAbrZ3
        H6DObjSatz.ObjTextAbrZ4 = HObjTextAbrZ4
        H6DObjSatz.ObjTextWPlaZ1 = HObjTextWPlaZ1
        H6DObjSatz.ObjTextWPlaZ2 = HObjTextWPlaZ2
        H6DObjSatz.ObjTextWPlaZ3 = HObjTextWPlaZ3
        H6DObjSatz.ObjTextWPlaZ4 = HObjTextWPlaZ4
        H6DObjSatz.ObjEigenTele1 = HObjEigenTele1
        H6DObjSatz.ObjEigenTele2 = HObjEigenTele2
        H6DObjSatz.ObjEigenHandy1 = HObjEigenHandy1
        H6DObjSatz.ObjEigenHandy2 = HObjEigenHandy2
        ' IBAN and BIC are stored once per house, separate from the six numbered bank blocks
        ' above.
        H6DObjSatz.ObjBkIBAN = HObjBkIBAN
        H6DObjSatz.ObjBkBIC = HObjBkBIC
        H6DObjSatz.ObjFrei1 = HObjFrei1

30:     FilePut(DNr6Obj, H6DObjSatz, 1)
        ' FilePut passes record number 1 explicitly, so every save overwrites the same record and
        ' the house data lives only in the first record of the file.
        Exit Sub

PErr8:
        ' Err.Erl is 20 when one of the field copies failed and 30 when FilePut itself failed,
        ' which separates a field problem from a disk write problem.
        HSubFehlerText1 = "Fehler in der Routine SubObjPutH" + vbCrLf + "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        ' Because all files are closed and End follows, a failed write never returns to the
        ' caller; the program terminates.
        FileClose()
        End
    End Sub


    ''' <summary>
    ''' Sets HFehlKzSubZahlVergleichObj to False and fills HFehlText with a warning when the house
    ''' quantity that belongs to the code in HVKtoVer is zero. It shows no message and saves nothing
    ''' itself; the warning text only tells the user that the payment is still saved.
    ''' </summary>
    Public Sub SubZahlVergleichObj()
        'Rückfragen bei offenen Daten bei der Zahlungs-Eingabe
100:    On Error GoTo PErr15
        ' The flag starts True, so codes without a check and checks that pass both leave it True.
        ' HFehlText is not cleared, so callers should read it only when the flag is False.
        HFehlKzSubZahlVergleichObj = True
        'Testmeldungen bei offenen Zahlungsdaten
        If HVKtoVer = 1 And HObjEhtAnz = 0 Then
            ' Codes 1 to 4 map to the number of dwellings, the number of garages, square metres
            ' and usable area. HVKtoVer holds one value, so at most one of the checks below can
            ' fire.
            HFehlText = "Warnung ! Wohnungsanzahl fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 2 And HObjGarAnz = 0 Then
            HFehlText = "Warnung ! Garagenanzahl fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 3 And HObjQM = 0 Then
            HFehlText = "Warnung ! QM-Fläche fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 4 And HObjNFl = 0 Then
            HFehlText = "Warnung ! Nutzfläche fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 15 And HObjZus1 = 0 Then
            ' For codes 15 to 21 the additional quantities HObjZus1 to HObjZus7 are checked, and
            ' the message uses their labels HObjKBezZus1 to HObjKBezZus7. For example, HVKtoVer =
            ' 16, HObjZus2 = 0 and HObjKBezZus2 = Aufzug give Warnung ! Aufzug fehlt im Haus !
            HFehlText = "Warnung ! " & HObjKBezZus1 & " fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 16 And HObjZus2 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus2 & " fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 17 And HObjZus3 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus3 & " fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 18 And HObjZus4 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus4 & " fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 19 And HObjZus5 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus5 & " fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 20 And HObjZus6 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus6 & " fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        If HVKtoVer = 21 And HObjZus7 = 0 Then
            HFehlText = "Warnung ! " & HObjKBezZus7 & " fehlt im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        ' Code 28 checks parking spaces. Codes 5 to 14, 22 to 27 and anything above 28 have no
        ' check and return with the flag still True.
        If HVKtoVer = 28 And HObjStpAnz = 0 Then
            HFehlText = "Warnung ! Stellplätze fehlen im Haus !" + vbCrLf _
            + "Zahlung wird gespeichert !"
            HFehlKzSubZahlVergleichObj = False
        End If
        ' Exit Sub keeps the checks from running into the PErr15 handler.
        Exit Sub

PErr15:
        ' Only label 100 exists in this routine, so any error reports Err.Erl 100.
        HSubFehlerText1 = "Fehler in der Routine SubZahlVergleichObj !" + vbCrLf + "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        ' As in the other routines, the handler ends the program instead of returning the flag to
        ' the caller.
        FileClose()
        End
    End Sub

End Module
