' Loads the first record of the object file into module-level HObj variables and, for records
' whose key is OBJ61, repairs out-of-range or blank fields in place. SubObjGetH reads the record
' with FileGet into H6DObjSatz, copies its fields into their HObj counterparts, then checks some
' of those copies. HSatzSpeichern records whether any repair happened, and SubObjPutH is called
' only when it did, after every check has run. Any exception builds an error text with the routine
' name, H6ObjNr and the last numeric label reached, shows it, closes open files and ends the
' application.
Partial Module H5PALLG2
    ''' <summary>
    ''' The caller must have opened DNr6Obj for record access beforehand, because the routine reads
    ''' from it but never opens it; after a normal return the HObj variables hold record 1, repaired
    ''' if the key was OBJ61.
    ''' </summary>
    Sub SubObjGetH()

        ' The local True is the second Case value in the six flag checks below, so a flag matching
        ' neither False nor this value falls through to Case Else and is reset.
        Dim IBoolTrue As Boolean = True

        ' The FileGet read and every assignment sit inside the Try, so a failed read or conversion
        ' never returns to the caller; it always ends in the error path at the bottom.
        Try

30:         '*Objekt holen
40:         FileGet(DNr6Obj, H6DObjSatz, 1)

42:         HObjSKZ = H6DObjSatz.ObjSKZ
            ' HObjEM is not taken from the record: every load forces it to M, whatever the stored
            ' data holds.
            HObjEM = "M"
            HObjStr = H6DObjSatz.ObjStr
            HObjPLZ = H6DObjSatz.ObjPLZ
            HObjOrt = H6DObjSatz.ObjOrt
            HObjEigen1 = H6DObjSatz.ObjEigen1
            HObjEigen2 = H6DObjSatz.ObjEigen2
            HObjEigenLand = H6DObjSatz.ObjEigenLand
            HObjEigenStr = H6DObjSatz.ObjEigenStr
            HObjEigenPLZ = H6DObjSatz.ObjEigenPLZ
            HObjEigenOrt = H6DObjSatz.ObjEigenOrt

50:         HObjlNKAbr = H6DObjSatz.ObjlNKAbr
            ' The fields from here on are plain copies; only StpAnz, TextAbrZ1, the six BevBank
            ' flags and the KBez labels are checked again further down.
            HObjlHzAbr = H6DObjSatz.ObjlHzAbr
            HObjlSich = H6DObjSatz.ObjlSich
            HObjlSoll = H6DObjSatz.ObjlSoll
            HObjlLast = H6DObjSatz.ObjlLast
            HObjlZahl = H6DObjSatz.ObjlZahl
            HObjUstIdNr = H6DObjSatz.ObjUStIdNr
            HObjBem1 = H6DObjSatz.ObjBem1
            HObjTermi1 = H6DObjSatz.ObjTermi1
            HObjBem2 = H6DObjSatz.ObjBem2
            HObjTermi2 = H6DObjSatz.ObjTermi2
            HObjBem3 = H6DObjSatz.ObjBem3
            HObjTermi3 = H6DObjSatz.ObjTermi3
            HObjBem4 = H6DObjSatz.ObjBem4
            HObjTermi4 = H6DObjSatz.ObjTermi4
            HObjBem5 = H6DObjSatz.ObjBem5
            HObjTermi5 = H6DObjSatz.ObjTermi5
            HObjBem6 = H6DObjSatz.ObjBem6
            HObjTermi6 = H6DObjSatz.ObjTermi6
            HObjWaehr4 = H6DObjSatz.ObjWaehr4
            ' The bank data comes as six slots with the same field group (Anf, Bez, BLZ, Kto,
            ' KtoInh, BevBank flag, five AltZahl SatzNr values); slot 1 uses the names Bez and
            ' KtoInh without a digit, while slots 2 to 6 carry their number in the name.
            HObjBkAnf1 = H6DObjSatz.ObjBkAnf1
            HObjBkBez = H6DObjSatz.ObjBkBez
            HObjBkBLZ1 = H6DObjSatz.ObjBkBLZ1
            HObjBkKto1 = H6DObjSatz.ObjBkKto1
            HObjBkKtoInh = H6DObjSatz.ObjBkKtoInh
            HObjBevBank1JN = H6DObjSatz.ObjBevBank1JN
            HObjBk1AltZahl1SatzNr = H6DObjSatz.ObjBk1AltZahl1SatzNr
            HObjBk1AltZahl2SatzNr = H6DObjSatz.ObjBk1AltZahl2SatzNr
            HObjBk1AltZahl3SatzNr = H6DObjSatz.ObjBk1AltZahl3SatzNr
            HObjBk1AltZahl4SatzNr = H6DObjSatz.ObjBk1AltZahl4SatzNr
            HObjBk1AltZahl5SatzNr = H6DObjSatz.ObjBk1AltZahl5SatzNr
            HObjBkAnf2 = H6DObjSatz.ObjBkAnf2
            HObjBkBez2 = H6DObjSatz.ObjBkBez2
            HObjBkBLZ2 = H6DObjSatz.ObjBkBLZ2
            HObjBkKto2 = H6DObjSatz.ObjBkKto2
            HObjBk2KtoInh = H6DObjSatz.ObjBk2KtoInh
            HObjBevBank2JN = H6DObjSatz.ObjBevBank2JN
            HObjBk2AltZahl1SatzNr = H6DObjSatz.ObjBk2AltZahl1SatzNr
            HObjBk2AltZahl2SatzNr = H6DObjSatz.ObjBk2AltZahl2SatzNr
            HObjBk2AltZahl3SatzNr = H6DObjSatz.ObjBk2AltZahl3SatzNr
            HObjBk2AltZahl4SatzNr = H6DObjSatz.ObjBk2AltZahl4SatzNr
            HObjBk2AltZahl5SatzNr = H6DObjSatz.ObjBk2AltZahl5SatzNr
            HObjBkAnf3 = H6DObjSatz.ObjBkAnf3
            HObjBkBez3 = H6DObjSatz.ObjBkBez3
            HObjBkBLZ3 = H6DObjSatz.ObjBkBLZ3
            HObjBkKto3 = H6DObjSatz.ObjBkKto3
            HObjBk3KtoInh = H6DObjSatz.ObjBk3KtoInh
            HObjBevBank3JN = H6DObjSatz.ObjBevBank3JN
            HObjBk3AltZahl1SatzNr = H6DObjSatz.ObjBk3AltZahl1SatzNr
            HObjBk3AltZahl2SatzNr = H6DObjSatz.ObjBk3AltZahl2SatzNr
            HObjBk3AltZahl3SatzNr = H6DObjSatz.ObjBk3AltZahl3SatzNr
            HObjBk3AltZahl4SatzNr = H6DObjSatz.ObjBk3AltZahl4SatzNr
            HObjBk3AltZahl5SatzNr = H6DObjSatz.ObjBk3AltZahl5SatzNr
            HObjBkAnf4 = H6DObjSatz.ObjBkAnf4
            HObjBkBez4 = H6DObjSatz.ObjBkBez4
            HObjBkBLZ4 = H6DObjSatz.ObjBkBLZ4
            HObjBkKto4 = H6DObjSatz.ObjBkKto4
            HObjBk4KtoInh = H6DObjSatz.ObjBk4KtoInh
            HObjBevBank4JN = H6DObjSatz.ObjBevBank4JN
            HObjBk4AltZahl1SatzNr = H6DObjSatz.ObjBk4AltZahl1SatzNr
            HObjBk4AltZahl2SatzNr = H6DObjSatz.ObjBk4AltZahl2SatzNr
            HObjBk4AltZahl3SatzNr = H6DObjSatz.ObjBk4AltZahl3SatzNr
            HObjBk4AltZahl4SatzNr = H6DObjSatz.ObjBk4AltZahl4SatzNr
            HObjBk4AltZahl5SatzNr = H6DObjSatz.ObjBk4AltZahl5SatzNr
            HObjBkAnf5 = H6DObjSatz.ObjBkAnf5
            HObjBkBez5 = H6DObjSatz.ObjBkBez5
            HObjBkBLZ5 = H6DObjSatz.ObjBkBLZ5
            HObjBkKto5 = H6DObjSatz.ObjBkKto5
            HObjBk5KtoInh = H6DObjSatz.ObjBk5KtoInh
            HObjBevBank5JN = H6DObjSatz.ObjBevBank5JN
            HObjBk5AltZahl1SatzNr = H6DObjSatz.ObjBk5AltZahl1SatzNr
            HObjBk5AltZahl2SatzNr = H6DObjSatz.ObjBk5AltZahl2SatzNr
            HObjBk5AltZahl3SatzNr = H6DObjSatz.ObjBk5AltZahl3SatzNr
            HObjBk5AltZahl4SatzNr = H6DObjSatz.ObjBk5AltZahl4SatzNr
            HObjBk5AltZahl5SatzNr = H6DObjSatz.ObjBk5AltZahl5SatzNr
            HObjBkAnf6 = H6DObjSatz.ObjBkAnf6
            HObjBkBez6 = H6DObjSatz.ObjBkBez6
            HObjBkBLZ6 = H6DObjSatz.ObjBkBLZ6
            HObjBkKto6 = H6DObjSatz.ObjBkKto6
            HObjBk6KtoInh = H6DObjSatz.ObjBk6KtoInh
            HObjBevBank6JN = H6DObjSatz.ObjBevBank6JN
            HObjBk6AltZahl1SatzNr = H6DObjSatz.ObjBk6AltZahl1SatzNr
            HObjBk6AltZahl2SatzNr = H6DObjSatz.ObjBk6AltZahl2SatzNr
            HObjBk6AltZahl3SatzNr = H6DObjSatz.ObjBk6AltZahl3SatzNr
            HObjBk6AltZahl4SatzNr = H6DObjSatz.ObjBk6AltZahl4SatzNr
            HObjBk6AltZahl5SatzNr = H6DObjSatz.ObjBk6AltZahl5SatzNr
            ' The Rueck fields come as four Bez and Anf pairs, numbered 1 to 4 and copied
            ' unchecked.
            HObjRueckBez1 = H6DObjSatz.ObjRueckBez1
            HObjRueckAnf1 = H6DObjSatz.ObjRueckAnf1
            HObjRueckBez2 = H6DObjSatz.ObjRueckBez2
            HObjRueckAnf2 = H6DObjSatz.ObjRueckAnf2
            HObjRueckBez3 = H6DObjSatz.ObjRueckBez3
            HObjRueckAnf3 = H6DObjSatz.ObjRueckAnf3
            HObjRueckBez4 = H6DObjSatz.ObjRueckBez4
            HObjRueckAnf4 = H6DObjSatz.ObjRueckAnf4
            HObjEhtAnz = H6DObjSatz.ObjEhtAnz
            HObjGarAnz = H6DObjSatz.ObjGarAnz
            HObjQM = H6DObjSatz.ObjQM
            HObjNFl = H6DObjSatz.ObjNFl
            HObjStpAnz = H6DObjSatz.ObjStpAnz
            HObjGA1 = H6DObjSatz.ObjGA1
            HObjGA1Name = H6DObjSatz.ObjGA1Name
            HObjGA1Kurz = H6DObjSatz.ObjGA1Kurz
            HObjGA2 = H6DObjSatz.ObjGA2
            HObjGA2Name = H6DObjSatz.ObjGA2Name
            HObjGA2Kurz = H6DObjSatz.ObjGA2Kurz
            HObjGA3 = H6DObjSatz.ObjGA3
            HObjGA3Name = H6DObjSatz.ObjGA3Name
            HObjGA3Kurz = H6DObjSatz.ObjGA3Kurz
            HObjGA4 = H6DObjSatz.ObjGA4
            HObjGA4Name = H6DObjSatz.ObjGA4Name
            HObjGA4Kurz = H6DObjSatz.ObjGA4Kurz
            HObjGA5 = H6DObjSatz.ObjGA5
            HObjGA5Name = H6DObjSatz.ObjGA5Name
            HObjGA5Kurz = H6DObjSatz.ObjGA5Kurz
            ' These eight KBezZ labels and the seven KBezZus labels below are the ones the OBJ61
            ' block refills with default names when they are all blank.
            HObjKBezZ1 = H6DObjSatz.ObjKBezZ1
            HObjKBezZ2 = H6DObjSatz.ObjKBezZ2
            HObjKBezZ3 = H6DObjSatz.ObjKBezZ3
            HObjKBezZ4 = H6DObjSatz.ObjKBezZ4
            HObjKBezZ5 = H6DObjSatz.ObjKBezZ5
            HObjKBezZ123 = H6DObjSatz.ObjKBezZ123
            HObjKBezZ234 = H6DObjSatz.ObjKBezZ234
            HObjKBezZ345 = H6DObjSatz.ObjKBezZ345
            HObjZus1 = H6DObjSatz.ObjZus1
            HObjKBezZus1 = H6DObjSatz.ObjKBezZus1
            HObjZus2 = H6DObjSatz.ObjZus2
            HObjKBezZus2 = H6DObjSatz.ObjKBezZus2
            HObjZus3 = H6DObjSatz.ObjZus3
            HObjKBezZus3 = H6DObjSatz.ObjKBezZus3
            HObjZus4 = H6DObjSatz.ObjZus4
            HObjKBezZus4 = H6DObjSatz.ObjKBezZus4
            HObjZus5 = H6DObjSatz.ObjZus5
            HObjKBezZus5 = H6DObjSatz.ObjKBezZus5
            HObjZus6 = H6DObjSatz.ObjZus6
            HObjKBezZus6 = H6DObjSatz.ObjKBezZus6
            HObjZus7 = H6DObjSatz.ObjZus7
            HObjKBezZus7 = H6DObjSatz.ObjKBezZus7
            HObjMahnUeb = H6DObjSatz.ObjMahnUeb
            HObjIhrAnsprechDruJN = H6DObjSatz.ObjIhrAnsprechDruJN
            HObjIhrAnsprechZ1 = H6DObjSatz.ObjIhrAnsprechZ1
            HObjIhrAnsprechZ2 = H6DObjSatz.ObjIhrAnsprechZ2
            HObjIhrAnsprechZ3 = H6DObjSatz.ObjIhrAnsprechZ3
            ' The R values form four parallel groups (AltBetr, AltVer, WPlaBetr, WPlaVer), each
            ' indexed 1 to 4 in the same order.
            HObjR1AltBetr = H6DObjSatz.ObjR1AltBetr
            HObjR2AltBetr = H6DObjSatz.ObjR2AltBetr
            HObjR3AltBetr = H6DObjSatz.ObjR3AltBetr
            HObjR4AltBetr = H6DObjSatz.ObjR4AltBetr
            HObjR1AltVer = H6DObjSatz.ObjR1AltVer
            HObjR2AltVer = H6DObjSatz.ObjR2AltVer
            HObjR3AltVer = H6DObjSatz.ObjR3AltVer
            HObjR4AltVer = H6DObjSatz.ObjR4AltVer
            HObjR1WPlaBetr = H6DObjSatz.ObjR1WPlaBetr
            HObjR2WPlaBetr = H6DObjSatz.ObjR2WPlaBetr
            HObjR3WPlaBetr = H6DObjSatz.ObjR3WPlaBetr
            HObjR4WPlaBetr = H6DObjSatz.ObjR4WPlaBetr
            HObjR1WPlaVer = H6DObjSatz.ObjR1WPlaVer
            HObjR2WPlaVer = H6DObjSatz.ObjR2WPlaVer
            HObjR3WPlaVer = H6DObjSatz.ObjR3WPlaVer
            HObjR4WPlaVer = H6DObjSatz.ObjR4WPlaVer
            HObjMText1 = H6DObjSatz.ObjMText1
            HObjMText2 = H6DObjSatz.ObjMText2
            HObjMText3 = H6DObjSatz.ObjMText3
            HObjMText4 = H6DObjSatz.ObjMText4
            HObjMText5 = H6DObjSatz.ObjMText5
            ' Of the text lines, only TextAbrZ1 is inspected later; Z2 to Z4 and the four WPla
            ' lines keep whatever the record holds.
            HObjTextAbrZ1 = H6DObjSatz.ObjTextAbrZ1
            HObjTextAbrZ2 = H6DObjSatz.ObjTextAbrZ2
            HObjTextAbrZ3 = H6DObjSatz.ObjTextAbrZ3
            HObjTextAbrZ4 = H6DObjSatz.ObjTextAbrZ4
            HObjTextWPlaZ1 = H6DObjSatz.ObjTextWPlaZ1
            HObjTextWPlaZ2 = H6DObjSatz.ObjTextWPlaZ2
            HObjTextWPlaZ3 = H6DObjSatz.ObjTextWPlaZ3
            HObjTextWPlaZ4 = H6DObjSatz.ObjTextWPlaZ4
            HObjEigenTele1 = H6DObjSatz.ObjEigenTele1
            HObjEigenTele2 = H6DObjSatz.ObjEigenTele2
            HObjEigenHandy1 = H6DObjSatz.ObjEigenHandy1
            HObjEigenHandy2 = H6DObjSatz.ObjEigenHandy2
            ' HObjBkIBAN and HObjBkBIC are a single pair and are not repeated per slot like the
            ' numbered bank fields above.
            HObjBkIBAN = H6DObjSatz.ObjBkIBAN
            HObjBkBIC = H6DObjSatz.ObjBkBIC
            HObjFrei1 = H6DObjSatz.ObjFrei1

60:
62:         If HObjSKZ = "OBJ61" Then
                ' The flag is cleared first so that it reflects only repairs made in this call;
                ' every fix below sets it to True and none sets it back.
                HSatzSpeichern = False
                ' Values beyond plus or minus 9,999,999.99 are replaced by 0. For example,
                ' 12,000,000.00 becomes 0 and marks the record for saving, while 9,999,999.99
                ' itself passes unchanged.
                If HObjStpAnz < -9999999.99D Or HObjStpAnz > 9999999.99D Then
                    HObjStpAnz = 0
                    HSatzSpeichern = True
                End If
                ' Only the first seven characters are tested, so a line that starts with seven
                ' spaces gets the placeholder text even when later characters hold something.
                If Left(HObjTextAbrZ1, 7) = Space(7) Then
                    HObjTextAbrZ1 = "evtl. 4 Zeilen Text unter der Abrechnung eingeben !"
                    HSatzSpeichern = True
                End If
                ' A value that is neither False nor True is normalised, and for bank slot 1 the
                ' default is True; slots 2 to 6 below default to False instead.
                Select Case HObjBevBank1JN
                    Case False
                    Case IBoolTrue
                    Case Else
                        HObjBevBank1JN = True
                        HSatzSpeichern = True
                End Select
                ' Each of the flags for slots 2 to 6 gets the same check as slot 1, but a value
                ' that matches neither case is reset to False.
                Select Case HObjBevBank2JN
                    Case False
                    Case IBoolTrue
                    Case Else
                        HObjBevBank2JN = False
                        HSatzSpeichern = True
                End Select
                Select Case HObjBevBank3JN
                    Case False
                    Case IBoolTrue
                    Case Else
                        HObjBevBank3JN = False
                        HSatzSpeichern = True
                End Select
                Select Case HObjBevBank4JN
                    Case False
                    Case IBoolTrue
                    Case Else
                        HObjBevBank4JN = False
                        HSatzSpeichern = True
                End Select
                Select Case HObjBevBank5JN
                    Case False
                    Case IBoolTrue
                    Case Else
                        HObjBevBank5JN = False
                        HSatzSpeichern = True
                End Select
                Select Case HObjBevBank6JN
                    Case False
                    Case IBoolTrue
                    Case Else
                        HObjBevBank6JN = False
                        HSatzSpeichern = True
                End Select

                ' The comparison is an exact match against eight spaces. A label of eight spaces
                ' becomes Zusatz 1 and marks the record for saving, while a label of seven spaces
                ' or one with any visible character is left unchanged.
                If HObjKBezZus1 = Space(8) Then HSatzSpeichern = True : HObjKBezZus1 = "Zusatz 1"
                If HObjKBezZus2 = Space(8) Then HSatzSpeichern = True : HObjKBezZus2 = "Zusatz 2"
                If HObjKBezZus3 = Space(8) Then HSatzSpeichern = True : HObjKBezZus3 = "Zusatz 3"
                If HObjKBezZus4 = Space(8) Then HSatzSpeichern = True : HObjKBezZus4 = "Zusatz 4"
                If HObjKBezZus5 = Space(8) Then HSatzSpeichern = True : HObjKBezZus5 = "Zusatz 5"
                If HObjKBezZus6 = Space(8) Then HSatzSpeichern = True : HObjKBezZus6 = "Zusatz 6"
                If HObjKBezZus7 = Space(8) Then HSatzSpeichern = True : HObjKBezZus7 = "Zusatz 7"

                ' The counter labels follow the same rule with their own defaults.
                If HObjKBezZ1 = Space(8) Then HSatzSpeichern = True : HObjKBezZ1 = "Zähler 1"
                If HObjKBezZ2 = Space(8) Then HSatzSpeichern = True : HObjKBezZ2 = "Zähler 2"
                If HObjKBezZ3 = Space(8) Then HSatzSpeichern = True : HObjKBezZ3 = "Zähler 3"
                If HObjKBezZ4 = Space(8) Then HSatzSpeichern = True : HObjKBezZ4 = "Zähler 4"
                If HObjKBezZ5 = Space(8) Then HSatzSpeichern = True : HObjKBezZ5 = "Zähler 5"
                ' The three combined labels get defaults that name the counters they join, for
                ' example Z. 1+2+3 for KBezZ123.
                If HObjKBezZ123 = Space(8) Then HSatzSpeichern = True : HObjKBezZ123 = "Z. 1+2+3"
                If HObjKBezZ234 = Space(8) Then HSatzSpeichern = True : HObjKBezZ234 = "Z. 2+3+4"
                If HObjKBezZ345 = Space(8) Then HSatzSpeichern = True : HObjKBezZ345 = "Z. 3+4+5"

                ' SubObjPutH runs once, after every check, so any code it runs against the HObj
                ' variables sees all repairs together; without a repair it is not called at all.
                If HSatzSpeichern Then SubObjPutH()
            End If

        Catch ex As Exception
            ' Erl reports the last numeric label reached before the exception, so 40 points at the
            ' FileGet read and 62 at the OBJ61 checks.
            HSubFehlerText1 = "Fehler in der Routine SubObjGetH, Haus Nr. " & H6ObjNr & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened through FileOpen before the
            ' application is ended on the next line.
            FileClose()
            End ' Anwendung wird beendet
        End Try
    End Sub

End Module
