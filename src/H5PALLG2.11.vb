' SubObjForm puts the shared object record held in H5PKonst back to its defaults. Text fields
' become blank strings of fixed widths, counts, amounts and record numbers become 0, and labels
' get numbered default names such as "Zähler 1" or "Zusatz 1". No value is read: every field gets
' a literal, so calling it always gives the same blank state. If any assignment fails, it reports
' the error, closes all open files and ends the program.
Partial Module H5PALLG2

    '************************************************************************************************
    '*  Objekt-Fenster                                                                              *
    '************************************************************************************************
    Sub SubObjForm()

        ' The whole reset sits in one Try block, so a failure partway leaves the earlier fields
        ' reset and the later ones unchanged, but the Catch ends the program anyway.
        Try
200:
            ' The two code fields get fixed literals rather than blanks, so a fresh record never
            ' starts with these empty.
            H5PKonst.HObjSKZ = "OBJ61"
            H5PKonst.HObjEM = "M"
            ' Each text field gets a blank string whose length is its width, e.g. 30 spaces for
            ' the street and 5 for the postcode, so the field is blank but keeps its full length
            ' instead of being empty.
            H5PKonst.HObjStr = Space$(30)
            H5PKonst.HObjPLZ = Space$(5)
            H5PKonst.HObjOrt = Space$(30)

            ' The second group of address fields uses the same widths as the first: 30 for name,
            ' street and town, 5 for postcode, plus a 3-wide country field.
            H5PKonst.HObjEigen1 = Space$(30)
            H5PKonst.HObjEigen2 = Space$(30)
            H5PKonst.HObjEigenLand = Space$(3)
            H5PKonst.HObjEigenStr = Space$(30)
            H5PKonst.HObjEigenPLZ = Space$(5)
            H5PKonst.HObjEigenOrt = Space$(30)

220:
            ' These six fields all get width 10.
            H5PKonst.HObjlNKAbr = Space$(10)
            H5PKonst.HObjlHzAbr = Space$(10)
            H5PKonst.HObjlSich = Space$(10)
            H5PKonst.HObjlSoll = Space$(10)
            H5PKonst.HObjlLast = Space$(10)
            H5PKonst.HObjlZahl = Space$(10)
            H5PKonst.HObjUstIdNr = Space$(16)
            ' Each of the six HObjBemN/HObjTermiN pairs is reset together, with 51 spaces for the
            ' text and 10 for its partner, so the six slots stay aligned.
            H5PKonst.HObjBem1 = Space$(51)
            H5PKonst.HObjTermi1 = Space$(10)
            H5PKonst.HObjBem2 = Space$(51)
            H5PKonst.HObjTermi2 = Space$(10)
            H5PKonst.HObjBem3 = Space$(51)
            H5PKonst.HObjTermi3 = Space$(10)
            H5PKonst.HObjBem4 = Space$(51)
            H5PKonst.HObjTermi4 = Space$(10)
            H5PKonst.HObjBem5 = Space$(51)
            H5PKonst.HObjTermi5 = Space$(10)
            H5PKonst.HObjBem6 = Space$(51)
            H5PKonst.HObjTermi6 = Space$(10)
            ' The currency field is the one plain field in this group that gets a word rather than
            ' blanks.
            H5PKonst.HObjWaehr4 = "EURO"

230:
            ' Bankverbindung 1
            H5PKonst.HObjBkAnf1 = 0
            ' Bank connection 1 uses unsuffixed names (HObjBkBez, HObjBkKtoInh), while connections
            ' 2 to 6 use HObjBkBezN and HObjBkNKtoInh. Match on the exact names when changing any
            ' of the six blocks.
            H5PKonst.HObjBkBez = Space$(30)
            H5PKonst.HObjBkBLZ1 = Space$(8)
            H5PKonst.HObjBkKto1 = Space$(10)
            H5PKonst.HObjBkKtoInh = Space$(27)

            ' Only connection 1 starts with its flag True; connections 2 to 6 all start False.
            H5PKonst.HObjBevBank1JN = True

            ' Each connection has five record-number fields that start at 0.
            H5PKonst.HObjBk1AltZahl1SatzNr = 0
            H5PKonst.HObjBk1AltZahl2SatzNr = 0
            H5PKonst.HObjBk1AltZahl3SatzNr = 0
            H5PKonst.HObjBk1AltZahl4SatzNr = 0
            H5PKonst.HObjBk1AltZahl5SatzNr = 0

            ' Bankverbindung 2
            H5PKonst.HObjBkAnf2 = 0
            ' Connections 2 to 6 repeat connection 1's widths exactly: 30 for the name, 8 for the
            ' bank code, 10 for the account and 27 for the holder.
            H5PKonst.HObjBkBez2 = Space$(30)
            H5PKonst.HObjBkBLZ2 = Space$(8)
            H5PKonst.HObjBkKto2 = Space$(10)
            H5PKonst.HObjBk2KtoInh = Space$(27)

            H5PKonst.HObjBevBank2JN = False

            H5PKonst.HObjBk2AltZahl1SatzNr = 0
            H5PKonst.HObjBk2AltZahl2SatzNr = 0
            H5PKonst.HObjBk2AltZahl3SatzNr = 0
            H5PKonst.HObjBk2AltZahl4SatzNr = 0
            H5PKonst.HObjBk2AltZahl5SatzNr = 0

            ' Bankverbindung 3
            H5PKonst.HObjBkAnf3 = 0
            H5PKonst.HObjBkBez3 = Space$(30)
            H5PKonst.HObjBkBLZ3 = Space$(8)
            H5PKonst.HObjBkKto3 = Space$(10)
            H5PKonst.HObjBk3KtoInh = Space$(27)

            H5PKonst.HObjBevBank3JN = False

            H5PKonst.HObjBk3AltZahl1SatzNr = 0
            H5PKonst.HObjBk3AltZahl2SatzNr = 0
            H5PKonst.HObjBk3AltZahl3SatzNr = 0
            H5PKonst.HObjBk3AltZahl4SatzNr = 0
            H5PKonst.HObjBk3AltZahl5SatzNr = 0

            ' Bankverbindung 4
            H5PKonst.HObjBkAnf4 = 0
            H5PKonst.HObjBkBez4 = Space$(30)
            H5PKonst.HObjBkBLZ4 = Space$(8)
            H5PKonst.HObjBkKto4 = Space$(10)
            H5PKonst.HObjBk4KtoInh = Space$(27)

            H5PKonst.HObjBevBank4JN = False

            H5PKonst.HObjBk4AltZahl1SatzNr = 0
            H5PKonst.HObjBk4AltZahl2SatzNr = 0
            H5PKonst.HObjBk4AltZahl3SatzNr = 0
            H5PKonst.HObjBk4AltZahl4SatzNr = 0
            H5PKonst.HObjBk4AltZahl5SatzNr = 0

            ' Bankverbindung 5
            H5PKonst.HObjBkAnf5 = 0
            H5PKonst.HObjBkBez5 = Space$(30)
            H5PKonst.HObjBkBLZ5 = Space$(8)
            H5PKonst.HObjBkKto5 = Space$(10)
            H5PKonst.HObjBk5KtoInh = Space$(27)

            H5PKonst.HObjBevBank5JN = False

            H5PKonst.HObjBk5AltZahl1SatzNr = 0
            H5PKonst.HObjBk5AltZahl2SatzNr = 0
            H5PKonst.HObjBk5AltZahl3SatzNr = 0
            H5PKonst.HObjBk5AltZahl4SatzNr = 0
            H5PKonst.HObjBk5AltZahl5SatzNr = 0

            ' Bankverbindung 6
            H5PKonst.HObjBkAnf6 = 0
            H5PKonst.HObjBkBez6 = Space$(30)
            H5PKonst.HObjBkBLZ6 = Space$(8)
            H5PKonst.HObjBkKto6 = Space$(10)
            H5PKonst.HObjBk6KtoInh = Space$(27)

            H5PKonst.HObjBevBank6JN = False

            H5PKonst.HObjBk6AltZahl1SatzNr = 0
            H5PKonst.HObjBk6AltZahl2SatzNr = 0
            H5PKonst.HObjBk6AltZahl3SatzNr = 0
            H5PKonst.HObjBk6AltZahl4SatzNr = 0
            H5PKonst.HObjBk6AltZahl5SatzNr = 0

            ' Rücklagen
            H5PKonst.HObjRueckBez1 = "Rücklage"
            ' Reserve 1 gets the bare label "Rücklage", while reserves 2 to 4 get the label with
            ' their number appended. Each reserve's amount starts at 0.
            H5PKonst.HObjRueckAnf1 = 0
            H5PKonst.HObjRueckBez2 = "Rücklage 2"
            H5PKonst.HObjRueckAnf2 = 0
            H5PKonst.HObjRueckBez3 = "Rücklage 3"
            H5PKonst.HObjRueckAnf3 = 0
            H5PKonst.HObjRueckBez4 = "Rücklage 4"
            H5PKonst.HObjRueckAnf4 = 0

260:
            ' Anzahlen
            H5PKonst.HObjEhtAnz = 0
            H5PKonst.HObjGarAnz = 0
            H5PKonst.HObjQM = 0
            H5PKonst.HObjNFl = 0
            H5PKonst.HObjStpAnz = 0

270:
            H5PKonst.HObjGA1 = 0
            ' Share group 1 has no number in its labels, while groups 2 to 5 carry theirs. Each
            ' group has a long name, a short name and a total that starts at 0.
            H5PKonst.HObjGA1Name = "Me-Anteile"
            H5PKonst.HObjGA1Kurz = "Me-Ant"

            ' Weitere Gesamtanteile
            H5PKonst.HObjGA2 = 0
            H5PKonst.HObjGA2Name = "Me-Anteile 2"
            H5PKonst.HObjGA2Kurz = "Me-Ant.2"

            H5PKonst.HObjGA3 = 0
            H5PKonst.HObjGA3Name = "Me-Anteile 3"
            H5PKonst.HObjGA3Kurz = "Me-Ant.3"

            H5PKonst.HObjGA4 = 0
            H5PKonst.HObjGA4Name = "Me-Anteile 4"
            H5PKonst.HObjGA4Kurz = "Me-Ant.4"

            H5PKonst.HObjGA5 = 0
            H5PKonst.HObjGA5Name = "Me-Anteile 5"
            H5PKonst.HObjGA5Kurz = "Me-Ant.5"

280:
            H5PKonst.HObjKBezZ1 = "Zähler 1"
            H5PKonst.HObjKBezZ2 = "Zähler 2"
            H5PKonst.HObjKBezZ3 = "Zähler 3"
            H5PKonst.HObjKBezZ4 = "Zähler 4"
            H5PKonst.HObjKBezZ5 = "Zähler 5"
            ' The three combined labels name sums of three consecutive meters: 1 to 3, 2 to 4 and
            ' 3 to 5.
            H5PKonst.HObjKBezZ123 = "Z. 1+2+3"
            H5PKonst.HObjKBezZ234 = "Z. 2+3+4"
            H5PKonst.HObjKBezZ345 = "Z. 3+4+5"

300:
            ' Each of the seven extra fields is reset as a pair: its value becomes 0 and its label
            ' becomes "Zusatz" plus its number.
            H5PKonst.HObjZus1 = 0
            H5PKonst.HObjKBezZus1 = "Zusatz 1"
            H5PKonst.HObjZus2 = 0
            H5PKonst.HObjKBezZus2 = "Zusatz 2"
            H5PKonst.HObjZus3 = 0
            H5PKonst.HObjKBezZus3 = "Zusatz 3"
            H5PKonst.HObjZus4 = 0
            H5PKonst.HObjKBezZus4 = "Zusatz 4"
            H5PKonst.HObjZus5 = 0
            H5PKonst.HObjKBezZus5 = "Zusatz 5"
            H5PKonst.HObjZus6 = 0
            H5PKonst.HObjKBezZus6 = "Zusatz 6"
            H5PKonst.HObjZus7 = 0
            H5PKonst.HObjKBezZus7 = "Zusatz 7"

330:
            H5PKonst.HObjMahnUeb = Space$(18)
            ' The flag for the three contact lines starts False while the lines themselves are
            ' blanked.
            H5PKonst.HObjIhrAnsprechDruJN = False
            H5PKonst.HObjIhrAnsprechZ1 = Space$(30)
            H5PKonst.HObjIhrAnsprechZ2 = Space$(30)
            H5PKonst.HObjIhrAnsprechZ3 = Space$(30)

            ' Four reserves each have an amount and a second value in this set, and all eight
            ' start at 0.
            H5PKonst.HObjR1AltBetr = 0
            H5PKonst.HObjR2AltBetr = 0
            H5PKonst.HObjR3AltBetr = 0
            H5PKonst.HObjR4AltBetr = 0
            H5PKonst.HObjR1AltVer = 0
            H5PKonst.HObjR2AltVer = 0
            H5PKonst.HObjR3AltVer = 0
            H5PKonst.HObjR4AltVer = 0

            ' The second set of four amount/value pairs mirrors the one above and also starts at
            ' 0.
            H5PKonst.HObjR1WPlaBetr = 0
            H5PKonst.HObjR2WPlaBetr = 0
            H5PKonst.HObjR3WPlaBetr = 0
            H5PKonst.HObjR4WPlaBetr = 0
            H5PKonst.HObjR1WPlaVer = 0
            H5PKonst.HObjR2WPlaVer = 0
            H5PKonst.HObjR3WPlaVer = 0
            H5PKonst.HObjR4WPlaVer = 0

360:
            ' All thirteen multi-line text fields in these three groups are 70 wide.
            H5PKonst.HObjMText1 = Space$(70)
            H5PKonst.HObjMText2 = Space$(70)
            H5PKonst.HObjMText3 = Space$(70)
            H5PKonst.HObjMText4 = Space$(70)
            H5PKonst.HObjMText5 = Space$(70)

370:
            H5PKonst.HObjTextAbrZ1 = Space$(70)
            H5PKonst.HObjTextAbrZ2 = Space$(70)
            H5PKonst.HObjTextAbrZ3 = Space$(70)
            H5PKonst.HObjTextAbrZ4 = Space$(70)

380:
            H5PKonst.HObjTextWPlaZ1 = Space$(70)
            H5PKonst.HObjTextWPlaZ2 = Space$(70)
            H5PKonst.HObjTextWPlaZ3 = Space$(70)
            H5PKonst.HObjTextWPlaZ4 = Space$(70)

400:
            ' The phone and mobile fields are each 25 wide.
            H5PKonst.HObjEigenTele1 = Space$(25)
            H5PKonst.HObjEigenTele2 = Space$(25)
            H5PKonst.HObjEigenHandy1 = Space$(25)
            H5PKonst.HObjEigenHandy2 = Space$(25)
            ' There is one IBAN/BIC pair, not one per bank connection. It sits apart from the six
            ' bank-code/account blocks above.
            H5PKonst.HObjBkIBAN = Space$(30)    '22.09.2008
            H5PKonst.HObjBkBIC = Space$(15)    '22.09.2008

440:
            ' Frei
            H5PKonst.HObjFrei1 = Space$(2812)

        Catch ex As Exception
            ' Err.Erl gives the last numeric label reached before the failure, e.g. 230 if an
            ' assignment in the bank block fails. The message therefore names a section, not an
            ' exact statement.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine SubObjForm" & vbCrLf & "Fehler-Zeile = " & Err.Erl
            SubFehlerMeldung()

            ' FileClose with no arguments closes every file opened through FileOpen, and End then
            ' stops the whole program. So the caller never gets control back after an error here.
            FileSystem.FileClose()
            End
        End Try

    End Sub

End Module
