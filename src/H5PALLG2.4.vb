' Cross-checks the unit master records of one house. It reads every fixed-length record of the
' unit file and collects each unit number's allocation values in a local table. When a later
' record for the same unit carries different values, it warns by message box. It then totals those
' values over all units and compares each total with the matching house total held in module-level
' fields. It also checks that percentage shares add up to 100 and reports units with no current
' tenant or with several. Record data arrives through shared module-level fields filled by
' SubEhtGetH, and any exception ends the whole program after an error report.
Partial Module H5PALLG2

    ''' <summary>
    ''' Only shows warnings and writes nothing back to the files. The totals are left behind in the
    ''' module-level HEhtSu fields after return. When the unit file is missing or empty, the routine
    ''' returns without any message and without touching those totals.
    ''' </summary>
    Public Sub SubEhtPruefenSummen()

        'Letzte Zeilen-Nr. vor Fehler: 1100 und Errornummer: 120

120:    Try

            ' Text pieces shared by all sum-mismatch messages further down. They are set once,
            ' after the totals have been built.
            Dim HEhtSumZ1, HEhtSumZ2 As String

1100:       Dim HEhtFeh(999, 28) As Decimal
            '(1) = Wohnungsanzahl , (2) = Garagenanzahl , (3) = QM , (4) = Nutzfläche
            '(5) = aktueller Mieter , (6) = Anzahl aktueller Mieter
            '(7) = Steigerungsanzahl, entfällt
            '(8) = Prozentsatz 1 , (9) = Prozentsatz 2
            '(10-14) = Sonderfelder alt ZLlP1-ZLlp5, entfällt
            '(15-21) = Zusatzsatzfelder
            '(22-27) = Zusatzsatzfelder, entfällt
            '(28) = Stellplätze

            For ZEht1 = 1 To 999
                For ZVKto1 = 1 To 28
                    ' Rows are unit numbers, columns are the slots listed above, and the loops
                    ' leave row 0 and column 0 unused. -1 means nothing has been stored yet: the
                    ' first record of a unit replaces it, and later records are compared against
                    ' that stored value.
                    HEhtFeh(ZEht1, ZVKto1) = -1
                Next
            Next

            ' The path is built from two module-level path parts plus the fixed suffix EHT.
            Dim HEhtDatei1 As New System.IO.FileInfo(HausMDatenLw + HDatei36 + "EHT")
            ' A missing or zero-length file means there is nothing to check. The routine leaves
            ' silently and the sum fields keep the values of an earlier call.
            If HEhtDatei1.Exists = False Then
                Exit Sub
            Else
                If HEhtDatei1.Length = 0 Then
                    Exit Sub
                End If
            End If

            ' Records are 10,000 bytes long, and Int drops a trailing partial record. For example,
            ' a file length of 25,000 gives 2.5 and therefore 2 records.
            HEhtSatzAnz = Int(HEhtDatei1.Length / 1.0E+04)

            ' CShort overflows above 32,767 records. That lands in the Catch block and ends the
            ' program.
            Dim EEhtZz As Short = CShort(HEhtSatzAnz)

            ' Records are read by 1-based number in file order. So the first EHT61 record of a
            ' unit in file order becomes the reference for all later records of that unit.
            For IndEhtAnf = 1 To EEhtZz

                ' On each pass the file is opened, one record is read into the shared HEht fields,
                ' and the file is closed again. This way it is not held open while the check
                ' routines and message boxes below run.
                SubEhtOpen()

                HEhtSatzNr = IndEhtAnf
                ' SubEhtGetH reads the record whose number is in HEhtSatzNr, so that number has to
                ' be set before the call.
                SubEhtGetH()

                FileClose(DNr6Eht)

                ' Only records with this key are processed. Any other record in the file is
                ' skipped completely, including the table updates and the tenant counting.
                If HEhtSKZ = "EHT61" Then

                    'Einheitenstammsätze prüfen
                    SubEhtPruefenAllg()
                    ' Each check routine reports through its own flag. False means it left its
                    ' text in HFehlText, which is shown here, and processing then goes on with the
                    ' next check anyway.
                    If HFehlKzSubEhtPruefenAllg = False Then
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If

                    'Einheitenstammsätze prüfen - Zuordnung zu Steigerungssätze
                    SubEhtPruefenZ15()
                    If HFehlKzSubEhtPruefenZ15 = False Then
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If

                    'Einheitenstammsätze prüfen - Personenstammsätze
                    SubEhtPruefenPers()
                    If HFehlKzSubEhtPruefenPers = False Then
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                    End If

                    '(1) = Wohnungsanzahl
                    If HEhtFeh(HEhtNr1, 1) = -1 Then
                        ' First record for this unit: its value becomes the reference. The same
                        ' store-or-compare pattern repeats for every slot below.
                        HEhtFeh(HEhtNr1, 1) = HEhtEhtAnz
                    Else
                        ' A differing value in a later record only triggers a warning. The stored
                        ' reference is not updated, so every later record is compared with the
                        ' first one, not with its predecessor.
                        If HEhtFeh(HEhtNr1, 1) <> HEhtEhtAnz Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld Wohnungsanzahl nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(2) = Garagenanzahl
                    If HEhtFeh(HEhtNr1, 2) = -1 Then
                        HEhtFeh(HEhtNr1, 2) = HEhtGarAnz
                    Else
                        If HEhtFeh(HEhtNr1, 2) <> HEhtGarAnz Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld Garagenanzahl nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(3) = QM-Fläche
                    If HEhtFeh(HEhtNr1, 3) = -1 Then
                        HEhtFeh(HEhtNr1, 3) = HEhtQM
                    Else
                        If HEhtFeh(HEhtNr1, 3) <> HEhtQM Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld QM-Fläche nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(4) = Nutzfläche
                    If HEhtFeh(HEhtNr1, 4) = -1 Then
                        HEhtFeh(HEhtNr1, 4) = HEhtNFl
                    Else
                        If HEhtFeh(HEhtNr1, 4) <> HEhtNFl Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld Nutzfläche nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(8) = Prozentsatz 1
                    If HEhtFeh(HEhtNr1, 8) = -1 Then
                        HEhtFeh(HEhtNr1, 8) = HEhtProz1
                    Else
                        If HEhtFeh(HEhtNr1, 8) <> HEhtProz1 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld Prozentsatz-1 nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(9) = Prozentsatz 2
                    If HEhtFeh(HEhtNr1, 9) = -1 Then
                        HEhtFeh(HEhtNr1, 9) = HEhtProz2
                    Else
                        If HEhtFeh(HEhtNr1, 9) <> HEhtProz2 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld Prozentsatz-2 nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(15) = Zusatzfeld 1
                    If HEhtFeh(HEhtNr1, 15) = -1 Then
                        HEhtFeh(HEhtNr1, 15) = HEhtZus1
                    Else
                        If HEhtFeh(HEhtNr1, 15) <> HEhtZus1 Then
                            ' For the extra fields, the warning uses the house-level label
                            ' HObjKBezZus1 to HObjKBezZus7 as the field name. The sum messages
                            ' further down use the same labels.
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld " + HObjKBezZus1 + " nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(16) = Zusatzfeld 2
                    If HEhtFeh(HEhtNr1, 16) = -1 Then
                        HEhtFeh(HEhtNr1, 16) = HEhtZus2
                    Else
                        If HEhtFeh(HEhtNr1, 16) <> HEhtZus2 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                     "Feld " + HObjKBezZus2 + " nach Mieterwechsel in der Wohnung" + vbCrLf + _
                             "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(17) = Zusatzfeld 3
                    If HEhtFeh(HEhtNr1, 17) = -1 Then
                        HEhtFeh(HEhtNr1, 17) = HEhtZus3
                    Else
                        If HEhtFeh(HEhtNr1, 17) <> HEhtZus3 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                     "Feld " + HObjKBezZus3 + " nach Mieterwechsel in der Wohnung" + vbCrLf + _
                             "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(18) = Zusatzfeld 4
                    If HEhtFeh(HEhtNr1, 18) = -1 Then
                        HEhtFeh(HEhtNr1, 18) = HEhtZus4
                    Else
                        If HEhtFeh(HEhtNr1, 18) <> HEhtZus4 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                     "Feld " + HObjKBezZus4 + " nach Mieterwechsel in der Wohnung" + vbCrLf + _
                             "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(19) = Zusatzfeld 5
                    If HEhtFeh(HEhtNr1, 19) = -1 Then
                        HEhtFeh(HEhtNr1, 19) = HEhtZus5
                    Else
                        If HEhtFeh(HEhtNr1, 19) <> HEhtZus5 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                     "Feld " + HObjKBezZus5 + " nach Mieterwechsel in der Wohnung" + vbCrLf + _
                             "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(20) = Zusatzfeld 6
                    If HEhtFeh(HEhtNr1, 20) = -1 Then
                        HEhtFeh(HEhtNr1, 20) = HEhtZus6
                    Else
                        If HEhtFeh(HEhtNr1, 20) <> HEhtZus6 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                     "Feld " + HObjKBezZus6 + " nach Mieterwechsel in der Wohnung" + vbCrLf + _
                             "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(21) = Zusatzfeld 7
                    If HEhtFeh(HEhtNr1, 21) = -1 Then
                        HEhtFeh(HEhtNr1, 21) = HEhtZus7
                    Else
                        If HEhtFeh(HEhtNr1, 21) <> HEhtZus7 Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                     "Feld " + HObjKBezZus7 + " nach Mieterwechsel in der Wohnung" + vbCrLf + _
                             "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(28) = Stellplätze
                    If HEhtFeh(HEhtNr1, 28) = -1 Then
                        HEhtFeh(HEhtNr1, 28) = HEhtStpAnz
                    Else
                        If HEhtFeh(HEhtNr1, 28) <> HEhtStpAnz Then
                            HFehlText = "Warnung !" + vbCrLf + _
                                    "Feld Stellplätze nach Mieterwechsel in der Wohnung" + vbCrLf + _
                                    "der Nr. " + CStr(CInt(HEhtNr1)) + " verändert !"
                            MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                        End If
                    End If

                    '(5) = aktueller Mieter
                    HEhtFeh(HEhtNr1, 5) = 1

                    '(6) = Anzahl aktuelle Mieter
                    If IsDate(HEhtVEnd) = False Then
                        ' The counter starts at -1 and goes up once per record whose end date is
                        ' not a valid date. Example: unit 4 has three records, two of them without
                        ' a valid end date, so the counter goes -1 → 0 → 1. The unit is later
                        ' reported as having several current tenants. Exactly 0 means one current
                        ' tenant.
                        HEhtFeh(HEhtNr1, 6) = HEhtFeh(HEhtNr1, 6) + 1
                    End If

                End If

            Next

            ' The totals are module-level fields and are reset here so that an earlier call does
            ' not carry over. This reset only happens when the file has records.
            HEhtSuEhtAnz = 0
            HEhtSuQM = 0
            HEhtSuNFl = 0
            HEhtSuGarAnz = 0
            HEhtSuStpAnz = 0
            HEhtSuProz1 = 0
            HEhtSuProz2 = 0
            HEhtSuZus1 = 0
            HEhtSuZus2 = 0
            HEhtSuZus3 = 0
            HEhtSuZus4 = 0
            HEhtSuZus5 = 0
            HEhtSuZus6 = 0
            HEhtSuZus7 = 0

            For Z1 = 1 To 999
                For Z2 = 1 To 28
                    ' Cells still at -1 were never filled and are skipped. Slots 5 and 6, the
                    ' presence flag and the tenant counter, have no Case and are never added to
                    ' any total.
                    If HEhtFeh(Z1, Z2) <> -1 Then
                        Select Case Z2
                            Case 1 'Wohnungsanzahl
                                HEhtSuEhtAnz = HEhtSuEhtAnz + HEhtFeh(Z1, Z2)
                            Case 2 'Garagenanzahl
                                HEhtSuGarAnz = HEhtSuGarAnz + HEhtFeh(Z1, Z2)
                            Case 3 'QM-Fläche
                                HEhtSuQM = HEhtSuQM + HEhtFeh(Z1, Z2)
                            Case 4 'Nutzfläche
                                HEhtSuNFl = HEhtSuNFl + HEhtFeh(Z1, Z2)
                            ' Slots 10 to 14 are matched but add nothing. No record ever fills
                            ' them, so their cells stay -1 in any case.
                            Case 10 'Zus1-Zus5
                            Case 11
                            Case 12
                            Case 13
                            Case 14
                            Case 8 'Prozent-1
                                HEhtSuProz1 = HEhtSuProz1 + HEhtFeh(Z1, Z2)
                            Case 9 'Prozent-2
                                HEhtSuProz2 = HEhtSuProz2 + HEhtFeh(Z1, Z2)

                            Case 15 'Zus1-Zus7
                                HEhtSuZus1 = HEhtSuZus1 + HEhtFeh(Z1, Z2)
                            Case 16
                                HEhtSuZus2 = HEhtSuZus2 + HEhtFeh(Z1, Z2)
                            Case 17
                                HEhtSuZus3 = HEhtSuZus3 + HEhtFeh(Z1, Z2)
                            Case 18
                                HEhtSuZus4 = HEhtSuZus4 + HEhtFeh(Z1, Z2)
                            Case 19
                                HEhtSuZus5 = HEhtSuZus5 + HEhtFeh(Z1, Z2)
                            Case 20
                                HEhtSuZus6 = HEhtSuZus6 + HEhtFeh(Z1, Z2)
                            Case 21
                                HEhtSuZus7 = HEhtSuZus7 + HEhtFeh(Z1, Z2)

                            Case 28 'Stellplätze
                                HEhtSuStpAnz = HEhtSuStpAnz + HEhtFeh(Z1, Z2)
                        End Select
                    End If
                Next
            Next

            HEhtSumZ1 = "Summe der Mieter-"
            HEhtSumZ2 = "Vergleichen Sie die Haus-Summe mit den Eingaben bei den " + _
                        "aktuellen Mietern über den Aufruf >Stammdaten Mieter / Summen " + _
                        "der Verteilerschlüssel<  !"

            ' Each total must equal the house total exactly. Because both are compared as numbers,
            ' 120.50 against 120.5 passes, while 120.49 against 120.5 raises the warning.
            If HEhtSuEhtAnz <> HObjEhtAnz Then
                HFehlText = HEhtSumZ1 + "Wohnungsanzahl = " + CStr(HEhtSuEhtAnz) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjEhtAnz) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuGarAnz <> HObjGarAnz Then
                HFehlText = HEhtSumZ1 + "Garagenanzahl = " + CStr(HEhtSuGarAnz) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjGarAnz) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuQM <> HObjQM Then
                HFehlText = HEhtSumZ1 + "QM-Fläche = " + CStr(HEhtSuQM) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjQM) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuNFl <> HObjNFl Then
                HFehlText = HEhtSumZ1 + "Nutzfläche = " + CStr(HEhtSuNFl) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjNFl) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            ' The percentage shares are checked only when their sum is above zero, and there is no
            ' house value to compare against. Units with 60 and 40 pass, 60 and 30 warn, and all
            ' zero skips the check.
            If HEhtSuProz1 > 0 And HEhtSuProz1 <> 100 Then
                HFehlText = HEhtSumZ1 + "Prozentsätze-1" + " ist nicht 100% !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuProz2 > 0 And HEhtSuProz2 <> 100 Then
                HFehlText = HEhtSumZ1 + "Prozentsätze-2" + " ist nicht 100% !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            ' The extra-field totals are compared with HObjZus1 to HObjZus7, and the message names
            ' each field by its house label.
            If HEhtSuZus1 <> HObjZus1 Then
                HFehlText = HEhtSumZ1 + HObjKBezZus1 + " = " + CStr(HEhtSuZus1) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjZus1) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus2 <> HObjZus2 Then
                HFehlText = HEhtSumZ1 + HObjKBezZus2 + " = " + CStr(HEhtSuZus2) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjZus2) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus3 <> HObjZus3 Then
                HFehlText = HEhtSumZ1 + HObjKBezZus3 + " = " + CStr(HEhtSuZus3) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjZus3) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus4 <> HObjZus4 Then
                HFehlText = HEhtSumZ1 + HObjKBezZus4 + " = " + CStr(HEhtSuZus4) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjZus4) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus5 <> HObjZus5 Then
                HFehlText = HEhtSumZ1 + HObjKBezZus5 + " = " + CStr(HEhtSuZus5) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjZus5) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus6 <> HObjZus6 Then
                HFehlText = HEhtSumZ1 + HObjKBezZus6 + " = " + CStr(HEhtSuZus6) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjZus6) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuZus7 <> HObjZus7 Then
                HFehlText = HEhtSumZ1 + HObjKBezZus7 + " = " + CStr(HEhtSuZus7) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjZus7) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            If HEhtSuStpAnz <> HObjStpAnz Then
                HFehlText = HEhtSumZ1 + "Stellplätze = " + CStr(HEhtSuStpAnz) + vbCrLf + _
                            "aber Haus-Summe = " + CStr(HObjStpAnz) + " !" + vbCrLf + vbCrLf + _
                            HEhtSumZ2
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
            End If

            ' Only units whose slot 5 flag shows at least one EHT61 record are checked for their
            ' current tenant.
            For ZEht1 = 1 To 999

                If HEhtFeh(ZEht1, 5) = 1 Then

                    ' -1 means every record of this unit had a valid end date, so no current
                    ' tenant exists.
                    If HEhtFeh(ZEht1, 6) = -1 Then

                        HFehlText = "Für Wohnung-Nr. " + CStr(CInt(ZEht1)) + _
                                    " fehlt der aktuelle Mieter," + vbCrLf + _
                                    "d.h. ein Mieter ohne bis-Datum !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)

                    End If

                    ' Above 0 means at least two records without a valid end date. A counter of
                    ' exactly 0 passes both tests.
                    If HEhtFeh(ZEht1, 6) > 0 Then

                        HFehlText = "Für Wohnung-Nr. " + CStr(CInt(ZEht1)) + _
                                    " gibt es mehrere aktuelle Mieter," + vbCrLf + _
                                    "d.h. Mieter ohne bis-Datum !"
                        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)

                    End If

                End If

            Next

            ' Array.Clear sets every cell to 0, the Decimal default, not back to -1.
            Array.Clear(HEhtFeh, 0, HEhtFeh.Length)

        Catch ex As Exception

            ' Err.Erl gives the last numeric line label passed before the exception. Any error
            ' raised after the table declaration therefore reports 1100, and anything earlier
            ' reports 120.
            HSubFehlerText1 = "Fehler in der Routine SubEhtPruefenSummen !" + vbCrLf + _
                              "Fehlerzeile = " + CStr(Err.Erl)
            SubFehlerMeldung()

            ' FileClose without arguments closes every file opened with FileOpen, including
            ' DNr6Eht if the error struck between opening and closing it. End then terminates the
            ' whole application, so no caller regains control after an error.
            FileClose()
            End

        End Try

    End Sub

End Module
