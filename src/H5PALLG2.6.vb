Partial Module H5PALLG2
    ''' <summary>
    ''' Reads record number HEhtSatzNr from file DNr6Eht into the record buffer and copies it field
    ''' by field into the working fields. Records with the key EHT61 are then range-checked, and any
    ''' correction is saved at once. Any exception ends the whole program after an error message, so
    ''' callers never see a failed load return.
    ''' </summary>
    Public Sub SubEhtGetH()
        '++++++++++++++++++++++++++
        '++Diese Routine uebertraegt die Satzdaten der Datei Eht.plm++
        '++aus dem Satzpuffer in die Arbeitsfelder des Programmes    ++
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Try
100:        'Satzpuffer-Record
            ' DNr6Eht must already be open for random access, and HEhtSatzNr is the 1-based record
            ' position. The buffer is then overwritten in full, so nothing from an earlier record
            ' stays in it.
            FileGet(DNr6Eht, H6DEhtSatz, HEhtSatzNr)
102:        'Datenuebertragung vom Satzpuffer in die Felder
104:        HEhtSKZ = H6DEhtSatz.EhtSKZ
            ' Every working field is global and is set only by its own line here. A record field
            ' with no copy line keeps whatever value the previous record left in its working
            ' field.
            HEhtNr1 = H6DEhtSatz.EhtNr1
            HEhtNr2 = H6DEhtSatz.EhtNr2
            HEhtLage = H6DEhtSatz.EhtLage
            ' HEhtArt is copied raw here and limited to 0 to 3 only later, and only for records
            ' whose key passes the EHT61 test. A caller that reads HEhtArt after loading a record
            ' with another key can therefore see any stored value, negative ones included.
            HEhtArt = H6DEhtSatz.EhtArt
            ' HEhtLeerJN passes through untouched. No check below reads it, so whatever text the
            ' file holds, blank included, is what callers get.
            HEhtLeerJN = H6DEhtSatz.EhtLeerJN
            HEhtEM = H6DEhtSatz.EhtEM
            ' The name, street, country, postal code and place fields are copied as they stand.
            ' Unlike HEhtAlphaCode they are neither trimmed nor uppercased, so code that compares
            ' against them must allow for any blanks or mixed case stored in the file.
            HEhtName1 = H6DEhtSatz.EhtName1
            HEhtName2 = H6DEhtSatz.EhtName2
            HEhtStr = H6DEhtSatz.EhtStr
            HEhtLand = H6DEhtSatz.EhtLand
            HEhtPLZ = H6DEhtSatz.EhtPLZ
            HEhtOrt = H6DEhtSatz.EhtOrt
            ' The fields from HEhtAnrede1 down to HEhtEMail2 come in pairs numbered 1 and 2, and
            ' each member of a pair has its own copy line. A new third member would need both a
            ' record field and a line here.
            HEhtAnrede1 = H6DEhtSatz.EhtAnrede1
            HEhtAnrede2 = H6DEhtSatz.EhtAnrede2
            HEhtTele1 = H6DEhtSatz.EhtTele1
            HEhtTele2 = H6DEhtSatz.EhtTele2
            HEhtHandy1 = H6DEhtSatz.EhtHandy1
            HEhtHandy2 = H6DEhtSatz.EhtHandy2
            HEhtEMail1 = H6DEhtSatz.EhtEMail1
            HEhtEMail2 = H6DEhtSatz.EhtEMail2
            ' The raw code is copied first and normalised on the following lines. If this copy
            ' moved below the LTrim or UCase line, HEhtAlphaCode would keep the stored form and
            ' the normalisation would be lost.
            HEhtAlphaCode = H6DEhtSatz.EhtAlphaCode
            ' Only leading blanks are removed, so trailing padding from the fixed-length field
            ' stays. This trimming and uppercasing does not set HSatzSpeichern, so the stored code
            ' keeps its old form unless another check below triggers a save.
            HEhtAlphaCode = LTrim(HEhtAlphaCode)
            ' UCase works on the value that LTrim has already trimmed, and the two steps give the
            ' same result in either order. A stored value of "  ab " becomes "AB ", with the
            ' trailing blank kept.
            HEhtAlphaCode = UCase(HEhtAlphaCode)
            ' HEhtVBeg is read again by the rent-period check further down, so this copy must stay
            ' ahead of the checks.
            HEhtVBeg = H6DEhtSatz.EhtVBeg
            ' HEhtVEnd is copied without any check. The code never compares it with HEhtVBeg, so
            ' an end that comes before the begin is accepted as stored.
            HEhtVEnd = H6DEhtSatz.EhtVEnd
            ' HEhtEVermJN, HEhtEVermMKurz and HEhtMVermEKurz are copied unchanged. No later step
            ' derives any of them from another field.
            HEhtEVermJN = H6DEhtSatz.EhtEVermJN
            HEhtEVermMKurz = H6DEhtSatz.EhtEVermMKurz
            HEhtMVermEKurz = H6DEhtSatz.EhtMVermEKurz
            ' The HEhtBem and HEhtTermi fields alternate in this list. Each assignment is
            ' independent of the others, so the order of these lines has no effect on the result.
            HEhtBem1 = H6DEhtSatz.EhtBem1
            HEhtTermi1 = H6DEhtSatz.EhtTermi1
            HEhtBem2 = H6DEhtSatz.EhtBem2
            HEhtTermi2 = H6DEhtSatz.EhtTermi2
            ' HEhtLastLfdJN, HEhtLastAbrJN and HEhtLast0405 are copied raw, and none of the checks
            ' below tests them.
            HEhtLastLfdJN = H6DEhtSatz.EhtLastLfdJN
            HEhtLastAbrJN = H6DEhtSatz.EhtLastAbrJN
            HEhtLast0405 = H6DEhtSatz.EhtLast0405
            ' These bank fields, like HEhtLastBkIBAN and HEhtLastBkBIC near the end of the list,
            ' are copied without validation. No length, format or check-digit test is made here.
            HEhtLastBkBez = H6DEhtSatz.EhtLastBkBez
            HEhtBkBLZ = H6DEhtSatz.EhtBkBLZ
            HEhtBkKto = H6DEhtSatz.EhtBkKto
            HEhtLastBkInh = H6DEhtSatz.EhtLastBkInh
            ' Neither HEhtMahnJN nor HEhtMahnGeb is range-checked, unlike the rent amounts further
            ' down. A negative or very large HEhtMahnGeb reaches callers as stored.
            HEhtMahnJN = H6DEhtSatz.EhtMahnJN
            HEhtMahnGeb = H6DEhtSatz.EhtMahnGeb
            ' HEhtKautAkt also escapes the 0 to 9999999.99 rule. Only the fields named in the
            ' check block are ever corrected.
            HEhtKautAkt = H6DEhtSatz.EhtKautAkt
            ' HEhtEVWGeld and HEhtEVHz, and after the blank line HEhtELWGeld and HEhtELHz, are
            ' copied without any range test.
            HEhtEVWGeld = H6DEhtSatz.EhtEVWGeld
            HEhtEVHz = H6DEhtSatz.EhtEVHz

            HEhtELWGeld = H6DEhtSatz.EhtELWGeld
            HEhtELHz = H6DEhtSatz.EhtELHz
            ' HEhtESondUm and the two JN fields that follow pass through as stored. No later check
            ' looks at them.
            HEhtESondUm = H6DEhtSatz.EhtESondUm
            HEhtEGewerbeVStJN = H6DEhtSatz.EhtEGewerbeVStJN
            ' The fields from HEhtMVKGSMiete to HEhtMUmlAusf are copied unchanged, and none of
            ' them appears among the corrections.
            HEhtMVKGSMiete = H6DEhtSatz.EhtMVKGSMiete
            HEhtMVNK = H6DEhtSatz.EhtMVNK
            HEhtMVHz = H6DEhtSatz.EhtMVHz
            HEhtMLNK = H6DEhtSatz.EhtMLNK
            HEhtMLHz = H6DEhtSatz.EhtMLHz
            HEhtMUmlAusf = H6DEhtSatz.EhtMUmlAusf
            HEhtMGewerbeMwStJN = H6DEhtSatz.EhtMGewerbeMwStJN
            ' Each of the five rent periods takes five consecutive fields: von, bis, and three
            ' amounts whose names contain K, G and S. The von fields feed the IsDate test below.
            ' The bis fields are never checked, not even against the von of their own period.
            HEhtMMiete1von = H6DEhtSatz.EhtMMiete1von
            HEhtMMiete1bis = H6DEhtSatz.EhtMMiete1bis
            ' The K, G and S amounts of period 1 copied here are each held to the range 0 to
            ' 9999999.99 by the checks below.
            HEhtMKMiete1 = H6DEhtSatz.EhtMKMiete1
            HEhtMGMiete1 = H6DEhtSatz.EhtMGMiete1
            HEhtMSMiete1 = H6DEhtSatz.EhtMSMiete1
            ' Period 2 repeats the layout of period 1. Its amounts are checked whether or not
            ' HEhtMMiete2von holds a valid date, so a period that is not in use still has its
            ' amounts corrected.
            HEhtMMiete2von = H6DEhtSatz.EhtMMiete2von
            HEhtMMiete2bis = H6DEhtSatz.EhtMMiete2bis
            HEhtMKMiete2 = H6DEhtSatz.EhtMKMiete2
            HEhtMGMiete2 = H6DEhtSatz.EhtMGMiete2
            HEhtMSMiete2 = H6DEhtSatz.EhtMSMiete2
            ' Period 3 follows the same pattern. Nothing in this routine ties a period's amounts
            ' to its dates.
            HEhtMMiete3von = H6DEhtSatz.EhtMMiete3von
            HEhtMMiete3bis = H6DEhtSatz.EhtMMiete3bis
            HEhtMKMiete3 = H6DEhtSatz.EhtMKMiete3
            HEhtMGMiete3 = H6DEhtSatz.EhtMGMiete3
            HEhtMSMiete3 = H6DEhtSatz.EhtMSMiete3
            ' Period 4 is copied in the same five-field order as the periods before it.
            HEhtMMiete4von = H6DEhtSatz.EhtMMiete4von
            HEhtMMiete4bis = H6DEhtSatz.EhtMMiete4bis
            HEhtMKMiete4 = H6DEhtSatz.EhtMKMiete4
            HEhtMGMiete4 = H6DEhtSatz.EhtMGMiete4
            HEhtMSMiete4 = H6DEhtSatz.EhtMSMiete4
            ' Period 5 is the last rent period, and it is also the last von field that the IsDate
            ' test below looks at.
            HEhtMMiete5von = H6DEhtSatz.EhtMMiete5von
            HEhtMMiete5bis = H6DEhtSatz.EhtMMiete5bis
            HEhtMKMiete5 = H6DEhtSatz.EhtMKMiete5
            HEhtMGMiete5 = H6DEhtSatz.EhtMGMiete5
            HEhtMSMiete5 = H6DEhtSatz.EhtMSMiete5
            ' HEhtEhtAnz, HEhtGarAnz, HEhtQM and HEhtNFl are copied without checks. Of the counts
            ' in this group, HEhtStpAnz is the only one range-checked later.
            HEhtEhtAnz = H6DEhtSatz.EhtEhtAnz
            HEhtGarAnz = H6DEhtSatz.EhtGarAnz
            HEhtQM = H6DEhtSatz.EhtQM
            HEhtNFl = H6DEhtSatz.EhtNFl
            HEhtStpAnz = H6DEhtSatz.EhtStpAnz
            ' HEhtProz1 and HEhtProz2 are not held to any range here, so a value below 0 or above
            ' 100 is kept as stored.
            HEhtProz1 = H6DEhtSatz.EhtProz1
            HEhtProz2 = H6DEhtSatz.EhtProz2
            ' HEhtGA1 to HEhtGA5 are five independent copies with no checks attached.
            HEhtGA1 = H6DEhtSatz.EhtGA1
            HEhtGA2 = H6DEhtSatz.EhtGA2
            HEhtGA3 = H6DEhtSatz.EhtGA3
            HEhtGA4 = H6DEhtSatz.EhtGA4
            HEhtGA5 = H6DEhtSatz.EhtGA5
            ' The five groups HEhtZ1 to HEhtZ5 each hold Nr, Anf and End. All fifteen values are
            ' copied raw, and no test compares an Anf with its End.
            HEhtZ1Nr = H6DEhtSatz.EhtZ1Nr
            HEhtZ1Anf = H6DEhtSatz.EhtZ1Anf
            HEhtZ1End = H6DEhtSatz.EhtZ1End
            HEhtZ2Nr = H6DEhtSatz.EhtZ2Nr
            HEhtZ2Anf = H6DEhtSatz.EhtZ2Anf
            HEhtZ2End = H6DEhtSatz.EhtZ2End
            HEhtZ3Nr = H6DEhtSatz.EhtZ3Nr
            HEhtZ3Anf = H6DEhtSatz.EhtZ3Anf
            HEhtZ3End = H6DEhtSatz.EhtZ3End
            HEhtZ4Nr = H6DEhtSatz.EhtZ4Nr
            HEhtZ4Anf = H6DEhtSatz.EhtZ4Anf
            HEhtZ4End = H6DEhtSatz.EhtZ4End
            HEhtZ5Nr = H6DEhtSatz.EhtZ5Nr
            HEhtZ5Anf = H6DEhtSatz.EhtZ5Anf
            HEhtZ5End = H6DEhtSatz.EhtZ5End
            ' Nine person groups, 1a through 3c, each carry Anz, Beg and End. The later checks
            ' touch only the Anz of the three c groups, so the a and b counts and every Beg and
            ' End value pass through unchanged.
            HEhtPers1aAnz = H6DEhtSatz.EhtPers1aAnz
            HEhtPers1aBeg = H6DEhtSatz.EhtPers1aBeg
            HEhtPers1aEnd = H6DEhtSatz.EhtPers1aEnd
            HEhtPers1bAnz = H6DEhtSatz.EhtPers1bAnz
            HEhtPers1bBeg = H6DEhtSatz.EhtPers1bBeg
            HEhtPers1bEnd = H6DEhtSatz.EhtPers1bEnd
            ' HEhtPers1cAnz, copied here, is one of the three counts that may be reset to 0
            ' further down.
            HEhtPers1cAnz = H6DEhtSatz.EhtPers1cAnz
            HEhtPers1cBeg = H6DEhtSatz.EhtPers1cBeg
            HEhtPers1cEnd = H6DEhtSatz.EhtPers1cEnd
            HEhtPers2aAnz = H6DEhtSatz.EhtPers2aAnz
            HEhtPers2aBeg = H6DEhtSatz.EhtPers2aBeg
            HEhtPers2aEnd = H6DEhtSatz.EhtPers2aEnd
            HEhtPers2bAnz = H6DEhtSatz.EhtPers2bAnz
            HEhtPers2bBeg = H6DEhtSatz.EhtPers2bBeg
            HEhtPers2bEnd = H6DEhtSatz.EhtPers2bEnd
            HEhtPers2cAnz = H6DEhtSatz.EhtPers2cAnz
            HEhtPers2cBeg = H6DEhtSatz.EhtPers2cBeg
            HEhtPers2cEnd = H6DEhtSatz.EhtPers2cEnd
            HEhtPers3aAnz = H6DEhtSatz.EhtPers3aAnz
            HEhtPers3aBeg = H6DEhtSatz.EhtPers3aBeg
            HEhtPers3aEnd = H6DEhtSatz.EhtPers3aEnd
            HEhtPers3bAnz = H6DEhtSatz.EhtPers3bAnz
            HEhtPers3bBeg = H6DEhtSatz.EhtPers3bBeg
            HEhtPers3bEnd = H6DEhtSatz.EhtPers3bEnd
            HEhtPers3cAnz = H6DEhtSatz.EhtPers3cAnz
            HEhtPers3cBeg = H6DEhtSatz.EhtPers3cBeg
            HEhtPers3cEnd = H6DEhtSatz.EhtPers3cEnd
            ' HEhtZus1 through HEhtZus7 are copied without checks and are not read again in this
            ' routine.
            HEhtZus1 = H6DEhtSatz.EhtZus1
            HEhtZus2 = H6DEhtSatz.EhtZus2
            HEhtZus3 = H6DEhtSatz.EhtZus3
            HEhtZus4 = H6DEhtSatz.EhtZus4
            HEhtZus5 = H6DEhtSatz.EhtZus5
            HEhtZus6 = H6DEhtSatz.EhtZus6
            HEhtZus7 = H6DEhtSatz.EhtZus7
            ' Ten groups, HEhtKautAlt01 to HEhtKautAlt10, follow, each with KZ, Dat, Betr and
            ' Bank. All forty values are copied raw, and none of the Betr fields is held to the
            ' range used for the rent amounts.
            HEhtKautAlt01KZ = H6DEhtSatz.EhtKautAlt01KZ
            HEhtKautAlt01Dat = H6DEhtSatz.EhtKautAlt01Dat
            HEhtKautAlt01Betr = H6DEhtSatz.EhtKautAlt01Betr
            HEhtKautAlt01Bank = H6DEhtSatz.EhtKautAlt01Bank
            HEhtKautAlt02KZ = H6DEhtSatz.EhtKautAlt02KZ
            HEhtKautAlt02Dat = H6DEhtSatz.EhtKautAlt02Dat
            HEhtKautAlt02Betr = H6DEhtSatz.EhtKautAlt02Betr
            HEhtKautAlt02Bank = H6DEhtSatz.EhtKautAlt02Bank
            HEhtKautAlt03KZ = H6DEhtSatz.EhtKautAlt03KZ
            HEhtKautAlt03Dat = H6DEhtSatz.EhtKautAlt03Dat
            HEhtKautAlt03Betr = H6DEhtSatz.EhtKautAlt03Betr
            HEhtKautAlt03Bank = H6DEhtSatz.EhtKautAlt03Bank
            HEhtKautAlt04KZ = H6DEhtSatz.EhtKautAlt04KZ
            HEhtKautAlt04Dat = H6DEhtSatz.EhtKautAlt04Dat
            HEhtKautAlt04Betr = H6DEhtSatz.EhtKautAlt04Betr
            HEhtKautAlt04Bank = H6DEhtSatz.EhtKautAlt04Bank
            HEhtKautAlt05KZ = H6DEhtSatz.EhtKautAlt05KZ
            HEhtKautAlt05Dat = H6DEhtSatz.EhtKautAlt05Dat
            HEhtKautAlt05Betr = H6DEhtSatz.EhtKautAlt05Betr
            HEhtKautAlt05Bank = H6DEhtSatz.EhtKautAlt05Bank
            HEhtKautAlt06KZ = H6DEhtSatz.EhtKautAlt06KZ
            HEhtKautAlt06Dat = H6DEhtSatz.EhtKautAlt06Dat
            HEhtKautAlt06Betr = H6DEhtSatz.EhtKautAlt06Betr
            HEhtKautAlt06Bank = H6DEhtSatz.EhtKautAlt06Bank
            HEhtKautAlt07KZ = H6DEhtSatz.EhtKautAlt07KZ
            HEhtKautAlt07Dat = H6DEhtSatz.EhtKautAlt07Dat
            HEhtKautAlt07Betr = H6DEhtSatz.EhtKautAlt07Betr
            HEhtKautAlt07Bank = H6DEhtSatz.EhtKautAlt07Bank
            HEhtKautAlt08KZ = H6DEhtSatz.EhtKautAlt08KZ
            HEhtKautAlt08Dat = H6DEhtSatz.EhtKautAlt08Dat
            HEhtKautAlt08Betr = H6DEhtSatz.EhtKautAlt08Betr
            HEhtKautAlt08Bank = H6DEhtSatz.EhtKautAlt08Bank
            HEhtKautAlt09KZ = H6DEhtSatz.EhtKautAlt09KZ
            HEhtKautAlt09Dat = H6DEhtSatz.EhtKautAlt09Dat
            HEhtKautAlt09Betr = H6DEhtSatz.EhtKautAlt09Betr
            HEhtKautAlt09Bank = H6DEhtSatz.EhtKautAlt09Bank
            HEhtKautAlt10KZ = H6DEhtSatz.EhtKautAlt10KZ
            HEhtKautAlt10Dat = H6DEhtSatz.EhtKautAlt10Dat
            HEhtKautAlt10Betr = H6DEhtSatz.EhtKautAlt10Betr
            HEhtKautAlt10Bank = H6DEhtSatz.EhtKautAlt10Bank
            ' The HEhtManAAbrB and HEhtManAAbrV pairs run from 01 to 99 in strict alternation,
            ' which makes 198 copy lines. None of them is checked, and a wrong suffix on either
            ' side of one assignment would be hard to spot among so many near-identical lines.
            HEhtManAAbrB01 = H6DEhtSatz.EhtManAAbrB01
            HEhtManAAbrV01 = H6DEhtSatz.EhtManAAbrV01
            HEhtManAAbrB02 = H6DEhtSatz.EhtManAAbrB02
            HEhtManAAbrV02 = H6DEhtSatz.EhtManAAbrV02
            HEhtManAAbrB03 = H6DEhtSatz.EhtManAAbrB03
            HEhtManAAbrV03 = H6DEhtSatz.EhtManAAbrV03
            HEhtManAAbrB04 = H6DEhtSatz.EhtManAAbrB04
            HEhtManAAbrV04 = H6DEhtSatz.EhtManAAbrV04
            HEhtManAAbrB05 = H6DEhtSatz.EhtManAAbrB05
            HEhtManAAbrV05 = H6DEhtSatz.EhtManAAbrV05
            HEhtManAAbrB06 = H6DEhtSatz.EhtManAAbrB06
            HEhtManAAbrV06 = H6DEhtSatz.EhtManAAbrV06
            HEhtManAAbrB07 = H6DEhtSatz.EhtManAAbrB07
            HEhtManAAbrV07 = H6DEhtSatz.EhtManAAbrV07
            HEhtManAAbrB08 = H6DEhtSatz.EhtManAAbrB08
            HEhtManAAbrV08 = H6DEhtSatz.EhtManAAbrV08
            HEhtManAAbrB09 = H6DEhtSatz.EhtManAAbrB09
            HEhtManAAbrV09 = H6DEhtSatz.EhtManAAbrV09
            HEhtManAAbrB10 = H6DEhtSatz.EhtManAAbrB10
            HEhtManAAbrV10 = H6DEhtSatz.EhtManAAbrV10
            HEhtManAAbrB11 = H6DEhtSatz.EhtManAAbrB11
            HEhtManAAbrV11 = H6DEhtSatz.EhtManAAbrV11
            HEhtManAAbrB12 = H6DEhtSatz.EhtManAAbrB12
            HEhtManAAbrV12 = H6DEhtSatz.EhtManAAbrV12
            HEhtManAAbrB13 = H6DEhtSatz.EhtManAAbrB13
            HEhtManAAbrV13 = H6DEhtSatz.EhtManAAbrV13
            HEhtManAAbrB14 = H6DEhtSatz.EhtManAAbrB14
            HEhtManAAbrV14 = H6DEhtSatz.EhtManAAbrV14
            HEhtManAAbrB15 = H6DEhtSatz.EhtManAAbrB15
            HEhtManAAbrV15 = H6DEhtSatz.EhtManAAbrV15
            HEhtManAAbrB16 = H6DEhtSatz.EhtManAAbrB16
            HEhtManAAbrV16 = H6DEhtSatz.EhtManAAbrV16
            HEhtManAAbrB17 = H6DEhtSatz.EhtManAAbrB17
            HEhtManAAbrV17 = H6DEhtSatz.EhtManAAbrV17
            HEhtManAAbrB18 = H6DEhtSatz.EhtManAAbrB18
            HEhtManAAbrV18 = H6DEhtSatz.EhtManAAbrV18
            HEhtManAAbrB19 = H6DEhtSatz.EhtManAAbrB19
            HEhtManAAbrV19 = H6DEhtSatz.EhtManAAbrV19
            HEhtManAAbrB20 = H6DEhtSatz.EhtManAAbrB20
            HEhtManAAbrV20 = H6DEhtSatz.EhtManAAbrV20
            HEhtManAAbrB21 = H6DEhtSatz.EhtManAAbrB21
            HEhtManAAbrV21 = H6DEhtSatz.EhtManAAbrV21
            HEhtManAAbrB22 = H6DEhtSatz.EhtManAAbrB22
            HEhtManAAbrV22 = H6DEhtSatz.EhtManAAbrV22
            HEhtManAAbrB23 = H6DEhtSatz.EhtManAAbrB23
            HEhtManAAbrV23 = H6DEhtSatz.EhtManAAbrV23
            HEhtManAAbrB24 = H6DEhtSatz.EhtManAAbrB24
            HEhtManAAbrV24 = H6DEhtSatz.EhtManAAbrV24
            ' Nothing in this block is normalised. Every B and V value arrives exactly as FileGet
            ' placed it in the buffer.
            HEhtManAAbrB25 = H6DEhtSatz.EhtManAAbrB25
            HEhtManAAbrV25 = H6DEhtSatz.EhtManAAbrV25
            HEhtManAAbrB26 = H6DEhtSatz.EhtManAAbrB26
            HEhtManAAbrV26 = H6DEhtSatz.EhtManAAbrV26
            HEhtManAAbrB27 = H6DEhtSatz.EhtManAAbrB27
            HEhtManAAbrV27 = H6DEhtSatz.EhtManAAbrV27
            HEhtManAAbrB28 = H6DEhtSatz.EhtManAAbrB28
            HEhtManAAbrV28 = H6DEhtSatz.EhtManAAbrV28
            HEhtManAAbrB29 = H6DEhtSatz.EhtManAAbrB29
            HEhtManAAbrV29 = H6DEhtSatz.EhtManAAbrV29
            HEhtManAAbrB30 = H6DEhtSatz.EhtManAAbrB30
            HEhtManAAbrV30 = H6DEhtSatz.EhtManAAbrV30
            HEhtManAAbrB31 = H6DEhtSatz.EhtManAAbrB31
            HEhtManAAbrV31 = H6DEhtSatz.EhtManAAbrV31
            HEhtManAAbrB32 = H6DEhtSatz.EhtManAAbrB32
            HEhtManAAbrV32 = H6DEhtSatz.EhtManAAbrV32
            HEhtManAAbrB33 = H6DEhtSatz.EhtManAAbrB33
            HEhtManAAbrV33 = H6DEhtSatz.EhtManAAbrV33
            HEhtManAAbrB34 = H6DEhtSatz.EhtManAAbrB34
            HEhtManAAbrV34 = H6DEhtSatz.EhtManAAbrV34
            HEhtManAAbrB35 = H6DEhtSatz.EhtManAAbrB35
            HEhtManAAbrV35 = H6DEhtSatz.EhtManAAbrV35
            HEhtManAAbrB36 = H6DEhtSatz.EhtManAAbrB36
            HEhtManAAbrV36 = H6DEhtSatz.EhtManAAbrV36
            HEhtManAAbrB37 = H6DEhtSatz.EhtManAAbrB37
            HEhtManAAbrV37 = H6DEhtSatz.EhtManAAbrV37
            HEhtManAAbrB38 = H6DEhtSatz.EhtManAAbrB38
            HEhtManAAbrV38 = H6DEhtSatz.EhtManAAbrV38
            HEhtManAAbrB39 = H6DEhtSatz.EhtManAAbrB39
            HEhtManAAbrV39 = H6DEhtSatz.EhtManAAbrV39
            HEhtManAAbrB40 = H6DEhtSatz.EhtManAAbrB40
            HEhtManAAbrV40 = H6DEhtSatz.EhtManAAbrV40
            HEhtManAAbrB41 = H6DEhtSatz.EhtManAAbrB41
            HEhtManAAbrV41 = H6DEhtSatz.EhtManAAbrV41
            HEhtManAAbrB42 = H6DEhtSatz.EhtManAAbrB42
            HEhtManAAbrV42 = H6DEhtSatz.EhtManAAbrV42
            HEhtManAAbrB43 = H6DEhtSatz.EhtManAAbrB43
            HEhtManAAbrV43 = H6DEhtSatz.EhtManAAbrV43
            HEhtManAAbrB44 = H6DEhtSatz.EhtManAAbrB44
            HEhtManAAbrV44 = H6DEhtSatz.EhtManAAbrV44
            HEhtManAAbrB45 = H6DEhtSatz.EhtManAAbrB45
            HEhtManAAbrV45 = H6DEhtSatz.EhtManAAbrV45
            HEhtManAAbrB46 = H6DEhtSatz.EhtManAAbrB46
            HEhtManAAbrV46 = H6DEhtSatz.EhtManAAbrV46
            HEhtManAAbrB47 = H6DEhtSatz.EhtManAAbrB47
            HEhtManAAbrV47 = H6DEhtSatz.EhtManAAbrV47
            HEhtManAAbrB48 = H6DEhtSatz.EhtManAAbrB48
            HEhtManAAbrV48 = H6DEhtSatz.EhtManAAbrV48
            HEhtManAAbrB49 = H6DEhtSatz.EhtManAAbrB49
            HEhtManAAbrV49 = H6DEhtSatz.EhtManAAbrV49
            HEhtManAAbrB50 = H6DEhtSatz.EhtManAAbrB50
            HEhtManAAbrV50 = H6DEhtSatz.EhtManAAbrV50
            HEhtManAAbrB51 = H6DEhtSatz.EhtManAAbrB51
            HEhtManAAbrV51 = H6DEhtSatz.EhtManAAbrV51
            HEhtManAAbrB52 = H6DEhtSatz.EhtManAAbrB52
            HEhtManAAbrV52 = H6DEhtSatz.EhtManAAbrV52
            HEhtManAAbrB53 = H6DEhtSatz.EhtManAAbrB53
            HEhtManAAbrV53 = H6DEhtSatz.EhtManAAbrV53
            HEhtManAAbrB54 = H6DEhtSatz.EhtManAAbrB54
            HEhtManAAbrV54 = H6DEhtSatz.EhtManAAbrV54
            HEhtManAAbrB55 = H6DEhtSatz.EhtManAAbrB55
            HEhtManAAbrV55 = H6DEhtSatz.EhtManAAbrV55
            HEhtManAAbrB56 = H6DEhtSatz.EhtManAAbrB56
            HEhtManAAbrV56 = H6DEhtSatz.EhtManAAbrV56
            HEhtManAAbrB57 = H6DEhtSatz.EhtManAAbrB57
            HEhtManAAbrV57 = H6DEhtSatz.EhtManAAbrV57
            HEhtManAAbrB58 = H6DEhtSatz.EhtManAAbrB58
            HEhtManAAbrV58 = H6DEhtSatz.EhtManAAbrV58
            HEhtManAAbrB59 = H6DEhtSatz.EhtManAAbrB59
            HEhtManAAbrV59 = H6DEhtSatz.EhtManAAbrV59
            HEhtManAAbrB60 = H6DEhtSatz.EhtManAAbrB60
            HEhtManAAbrV60 = H6DEhtSatz.EhtManAAbrV60
            HEhtManAAbrB61 = H6DEhtSatz.EhtManAAbrB61
            HEhtManAAbrV61 = H6DEhtSatz.EhtManAAbrV61
            HEhtManAAbrB62 = H6DEhtSatz.EhtManAAbrB62
            HEhtManAAbrV62 = H6DEhtSatz.EhtManAAbrV62
            HEhtManAAbrB63 = H6DEhtSatz.EhtManAAbrB63
            HEhtManAAbrV63 = H6DEhtSatz.EhtManAAbrV63
            HEhtManAAbrB64 = H6DEhtSatz.EhtManAAbrB64
            HEhtManAAbrV64 = H6DEhtSatz.EhtManAAbrV64
            HEhtManAAbrB65 = H6DEhtSatz.EhtManAAbrB65
            HEhtManAAbrV65 = H6DEhtSatz.EhtManAAbrV65
            HEhtManAAbrB66 = H6DEhtSatz.EhtManAAbrB66
            HEhtManAAbrV66 = H6DEhtSatz.EhtManAAbrV66
            HEhtManAAbrB67 = H6DEhtSatz.EhtManAAbrB67
            HEhtManAAbrV67 = H6DEhtSatz.EhtManAAbrV67
            HEhtManAAbrB68 = H6DEhtSatz.EhtManAAbrB68
            HEhtManAAbrV68 = H6DEhtSatz.EhtManAAbrV68
            HEhtManAAbrB69 = H6DEhtSatz.EhtManAAbrB69
            HEhtManAAbrV69 = H6DEhtSatz.EhtManAAbrV69
            HEhtManAAbrB70 = H6DEhtSatz.EhtManAAbrB70
            HEhtManAAbrV70 = H6DEhtSatz.EhtManAAbrV70
            HEhtManAAbrB71 = H6DEhtSatz.EhtManAAbrB71
            HEhtManAAbrV71 = H6DEhtSatz.EhtManAAbrV71
            HEhtManAAbrB72 = H6DEhtSatz.EhtManAAbrB72
            HEhtManAAbrV72 = H6DEhtSatz.EhtManAAbrV72
            HEhtManAAbrB73 = H6DEhtSatz.EhtManAAbrB73
            HEhtManAAbrV73 = H6DEhtSatz.EhtManAAbrV73
            HEhtManAAbrB74 = H6DEhtSatz.EhtManAAbrB74
            HEhtManAAbrV74 = H6DEhtSatz.EhtManAAbrV74
            HEhtManAAbrB75 = H6DEhtSatz.EhtManAAbrB75
            HEhtManAAbrV75 = H6DEhtSatz.EhtManAAbrV75
            HEhtManAAbrB76 = H6DEhtSatz.EhtManAAbrB76
            HEhtManAAbrV76 = H6DEhtSatz.EhtManAAbrV76
            HEhtManAAbrB77 = H6DEhtSatz.EhtManAAbrB77
            HEhtManAAbrV77 = H6DEhtSatz.EhtManAAbrV77
            HEhtManAAbrB78 = H6DEhtSatz.EhtManAAbrB78
            HEhtManAAbrV78 = H6DEhtSatz.EhtManAAbrV78
            HEhtManAAbrB79 = H6DEhtSatz.EhtManAAbrB79
            HEhtManAAbrV79 = H6DEhtSatz.EhtManAAbrV79
            HEhtManAAbrB80 = H6DEhtSatz.EhtManAAbrB80
            HEhtManAAbrV80 = H6DEhtSatz.EhtManAAbrV80
            HEhtManAAbrB81 = H6DEhtSatz.EhtManAAbrB81
            HEhtManAAbrV81 = H6DEhtSatz.EhtManAAbrV81
            HEhtManAAbrB82 = H6DEhtSatz.EhtManAAbrB82
            HEhtManAAbrV82 = H6DEhtSatz.EhtManAAbrV82
            HEhtManAAbrB83 = H6DEhtSatz.EhtManAAbrB83
            HEhtManAAbrV83 = H6DEhtSatz.EhtManAAbrV83
            HEhtManAAbrB84 = H6DEhtSatz.EhtManAAbrB84
            HEhtManAAbrV84 = H6DEhtSatz.EhtManAAbrV84
            HEhtManAAbrB85 = H6DEhtSatz.EhtManAAbrB85
            HEhtManAAbrV85 = H6DEhtSatz.EhtManAAbrV85
            HEhtManAAbrB86 = H6DEhtSatz.EhtManAAbrB86
            HEhtManAAbrV86 = H6DEhtSatz.EhtManAAbrV86
            HEhtManAAbrB87 = H6DEhtSatz.EhtManAAbrB87
            HEhtManAAbrV87 = H6DEhtSatz.EhtManAAbrV87
            HEhtManAAbrB88 = H6DEhtSatz.EhtManAAbrB88
            HEhtManAAbrV88 = H6DEhtSatz.EhtManAAbrV88
            HEhtManAAbrB89 = H6DEhtSatz.EhtManAAbrB89
            HEhtManAAbrV89 = H6DEhtSatz.EhtManAAbrV89
            HEhtManAAbrB90 = H6DEhtSatz.EhtManAAbrB90
            HEhtManAAbrV90 = H6DEhtSatz.EhtManAAbrV90
            HEhtManAAbrB91 = H6DEhtSatz.EhtManAAbrB91
            HEhtManAAbrV91 = H6DEhtSatz.EhtManAAbrV91
            HEhtManAAbrB92 = H6DEhtSatz.EhtManAAbrB92
            HEhtManAAbrV92 = H6DEhtSatz.EhtManAAbrV92
            HEhtManAAbrB93 = H6DEhtSatz.EhtManAAbrB93
            HEhtManAAbrV93 = H6DEhtSatz.EhtManAAbrV93
            HEhtManAAbrB94 = H6DEhtSatz.EhtManAAbrB94
            HEhtManAAbrV94 = H6DEhtSatz.EhtManAAbrV94
            HEhtManAAbrB95 = H6DEhtSatz.EhtManAAbrB95
            HEhtManAAbrV95 = H6DEhtSatz.EhtManAAbrV95
            HEhtManAAbrB96 = H6DEhtSatz.EhtManAAbrB96
            HEhtManAAbrV96 = H6DEhtSatz.EhtManAAbrV96
            HEhtManAAbrB97 = H6DEhtSatz.EhtManAAbrB97
            HEhtManAAbrV97 = H6DEhtSatz.EhtManAAbrV97
            HEhtManAAbrB98 = H6DEhtSatz.EhtManAAbrB98
            HEhtManAAbrV98 = H6DEhtSatz.EhtManAAbrV98
            HEhtManAAbrB99 = H6DEhtSatz.EhtManAAbrB99
            HEhtManAAbrV99 = H6DEhtSatz.EhtManAAbrV99
            ' HEhtManAWPla01 to HEhtManAWPla99 follow as 99 single copies, again without checks.
            ' Nothing in this routine links them to the HEhtManAAbr fields above.
            HEhtManAWPla01 = H6DEhtSatz.EhtManAWPla01
            HEhtManAWPla02 = H6DEhtSatz.EhtManAWPla02
            HEhtManAWPla03 = H6DEhtSatz.EhtManAWPla03
            HEhtManAWPla04 = H6DEhtSatz.EhtManAWPla04
            HEhtManAWPla05 = H6DEhtSatz.EhtManAWPla05
            HEhtManAWPla06 = H6DEhtSatz.EhtManAWPla06
            HEhtManAWPla07 = H6DEhtSatz.EhtManAWPla07
            HEhtManAWPla08 = H6DEhtSatz.EhtManAWPla08
            HEhtManAWPla09 = H6DEhtSatz.EhtManAWPla09
            HEhtManAWPla10 = H6DEhtSatz.EhtManAWPla10
            HEhtManAWPla11 = H6DEhtSatz.EhtManAWPla11
            HEhtManAWPla12 = H6DEhtSatz.EhtManAWPla12
            HEhtManAWPla13 = H6DEhtSatz.EhtManAWPla13
            HEhtManAWPla14 = H6DEhtSatz.EhtManAWPla14
            HEhtManAWPla15 = H6DEhtSatz.EhtManAWPla15
            HEhtManAWPla16 = H6DEhtSatz.EhtManAWPla16
            HEhtManAWPla17 = H6DEhtSatz.EhtManAWPla17
            HEhtManAWPla18 = H6DEhtSatz.EhtManAWPla18
            HEhtManAWPla19 = H6DEhtSatz.EhtManAWPla19
            HEhtManAWPla20 = H6DEhtSatz.EhtManAWPla20
            HEhtManAWPla21 = H6DEhtSatz.EhtManAWPla21
            HEhtManAWPla22 = H6DEhtSatz.EhtManAWPla22
            HEhtManAWPla23 = H6DEhtSatz.EhtManAWPla23
            HEhtManAWPla24 = H6DEhtSatz.EhtManAWPla24
            HEhtManAWPla25 = H6DEhtSatz.EhtManAWPla25
            HEhtManAWPla26 = H6DEhtSatz.EhtManAWPla26
            HEhtManAWPla27 = H6DEhtSatz.EhtManAWPla27
            HEhtManAWPla28 = H6DEhtSatz.EhtManAWPla28
            HEhtManAWPla29 = H6DEhtSatz.EhtManAWPla29
            HEhtManAWPla30 = H6DEhtSatz.EhtManAWPla30
            HEhtManAWPla31 = H6DEhtSatz.EhtManAWPla31
            HEhtManAWPla32 = H6DEhtSatz.EhtManAWPla32
            HEhtManAWPla33 = H6DEhtSatz.EhtManAWPla33
            HEhtManAWPla34 = H6DEhtSatz.EhtManAWPla34
            HEhtManAWPla35 = H6DEhtSatz.EhtManAWPla35
            HEhtManAWPla36 = H6DEhtSatz.EhtManAWPla36
            HEhtManAWPla37 = H6DEhtSatz.EhtManAWPla37
            HEhtManAWPla38 = H6DEhtSatz.EhtManAWPla38
            HEhtManAWPla39 = H6DEhtSatz.EhtManAWPla39
            HEhtManAWPla40 = H6DEhtSatz.EhtManAWPla40
            HEhtManAWPla41 = H6DEhtSatz.EhtManAWPla41
            HEhtManAWPla42 = H6DEhtSatz.EhtManAWPla42
            HEhtManAWPla43 = H6DEhtSatz.EhtManAWPla43
            HEhtManAWPla44 = H6DEhtSatz.EhtManAWPla44
            HEhtManAWPla45 = H6DEhtSatz.EhtManAWPla45
            HEhtManAWPla46 = H6DEhtSatz.EhtManAWPla46
            HEhtManAWPla47 = H6DEhtSatz.EhtManAWPla47
            HEhtManAWPla48 = H6DEhtSatz.EhtManAWPla48
            HEhtManAWPla49 = H6DEhtSatz.EhtManAWPla49
            HEhtManAWPla50 = H6DEhtSatz.EhtManAWPla50
            HEhtManAWPla51 = H6DEhtSatz.EhtManAWPla51
            HEhtManAWPla52 = H6DEhtSatz.EhtManAWPla52
            HEhtManAWPla53 = H6DEhtSatz.EhtManAWPla53
            HEhtManAWPla54 = H6DEhtSatz.EhtManAWPla54
            HEhtManAWPla55 = H6DEhtSatz.EhtManAWPla55
            HEhtManAWPla56 = H6DEhtSatz.EhtManAWPla56
            HEhtManAWPla57 = H6DEhtSatz.EhtManAWPla57
            HEhtManAWPla58 = H6DEhtSatz.EhtManAWPla58
            HEhtManAWPla59 = H6DEhtSatz.EhtManAWPla59
            HEhtManAWPla60 = H6DEhtSatz.EhtManAWPla60
            HEhtManAWPla61 = H6DEhtSatz.EhtManAWPla61
            HEhtManAWPla62 = H6DEhtSatz.EhtManAWPla62
            HEhtManAWPla63 = H6DEhtSatz.EhtManAWPla63
            HEhtManAWPla64 = H6DEhtSatz.EhtManAWPla64
            HEhtManAWPla65 = H6DEhtSatz.EhtManAWPla65
            HEhtManAWPla66 = H6DEhtSatz.EhtManAWPla66
            HEhtManAWPla67 = H6DEhtSatz.EhtManAWPla67
            HEhtManAWPla68 = H6DEhtSatz.EhtManAWPla68
            HEhtManAWPla69 = H6DEhtSatz.EhtManAWPla69
            HEhtManAWPla70 = H6DEhtSatz.EhtManAWPla70
            HEhtManAWPla71 = H6DEhtSatz.EhtManAWPla71
            HEhtManAWPla72 = H6DEhtSatz.EhtManAWPla72
            HEhtManAWPla73 = H6DEhtSatz.EhtManAWPla73
            HEhtManAWPla74 = H6DEhtSatz.EhtManAWPla74
            HEhtManAWPla75 = H6DEhtSatz.EhtManAWPla75
            HEhtManAWPla76 = H6DEhtSatz.EhtManAWPla76
            HEhtManAWPla77 = H6DEhtSatz.EhtManAWPla77
            HEhtManAWPla78 = H6DEhtSatz.EhtManAWPla78
            HEhtManAWPla79 = H6DEhtSatz.EhtManAWPla79
            HEhtManAWPla80 = H6DEhtSatz.EhtManAWPla80
            HEhtManAWPla81 = H6DEhtSatz.EhtManAWPla81
            HEhtManAWPla82 = H6DEhtSatz.EhtManAWPla82
            HEhtManAWPla83 = H6DEhtSatz.EhtManAWPla83
            HEhtManAWPla84 = H6DEhtSatz.EhtManAWPla84
            HEhtManAWPla85 = H6DEhtSatz.EhtManAWPla85
            HEhtManAWPla86 = H6DEhtSatz.EhtManAWPla86
            HEhtManAWPla87 = H6DEhtSatz.EhtManAWPla87
            HEhtManAWPla88 = H6DEhtSatz.EhtManAWPla88
            HEhtManAWPla89 = H6DEhtSatz.EhtManAWPla89
            HEhtManAWPla90 = H6DEhtSatz.EhtManAWPla90
            HEhtManAWPla91 = H6DEhtSatz.EhtManAWPla91
            HEhtManAWPla92 = H6DEhtSatz.EhtManAWPla92
            HEhtManAWPla93 = H6DEhtSatz.EhtManAWPla93
            HEhtManAWPla94 = H6DEhtSatz.EhtManAWPla94
            HEhtManAWPla95 = H6DEhtSatz.EhtManAWPla95
            HEhtManAWPla96 = H6DEhtSatz.EhtManAWPla96
            HEhtManAWPla97 = H6DEhtSatz.EhtManAWPla97
            HEhtManAWPla98 = H6DEhtSatz.EhtManAWPla98
            HEhtManAWPla99 = H6DEhtSatz.EhtManAWPla99
            ' HEhtLastBkIBAN and HEhtLastBkBIC stand apart from the other bank fields. Because
            ' each copy is independent, where they sit in the list changes nothing.
            HEhtLastBkIBAN = H6DEhtSatz.EhtLastBkIBAN
            HEhtLastBkBIC = H6DEhtSatz.EhtLastBkBIC
            ' HEhtFrei1 is the last copy. From here on the working fields match the buffer, except
            ' HEhtAlphaCode, which has been left-trimmed and uppercased.
            HEhtFrei1 = H6DEhtSatz.EhtFrei1
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++Pruefen und eventuell berichtigen der Datenwerte+++
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++
1000:       If HEhtSKZ <> "EHT61" Then
                ' Every field has already been copied at this point, so a record with another key
                ' still fills the working fields, only unchecked. HSatzSpeichern is not reset on
                ' this path and keeps the value from its last use.
                Exit Sub
            End If
            ' Cleared once before the checks. Each check that corrects a value sets it, so the
            ' record is written at most once, however many fields were changed.
            HSatzSpeichern = False
            ' Amounts must lie between 0 and 9999999.99. A value outside that range is replaced by
            ' 0, not clamped to the limit, so -5 becomes 0 and 12000000 also becomes 0.
            If HEhtStpAnz < 0 Or HEhtStpAnz > 9999999.99D Then
                ' A stored 10000000 fails the upper test and becomes 0. Exactly 9999999.99 and
                ' exactly 0 both pass, because the tests use strict less-than and greater-than.
                HEhtStpAnz = 0
                ' At this point only the working field has changed. The file keeps its old value
                ' until SubEhtPutH runs at the end.
                HSatzSpeichern = True
            End If
            ' Only when none of the five rent periods holds a valid start date does period 1 get
            ' one, made from the last seven characters of the contract begin. For a ten-character
            ' value in the form dd.mm.yyyy, that keeps mm.yyyy. If HEhtVBeg is shorter than seven
            ' characters, Right returns it whole. The result is stored without its own IsDate
            ' test.
            If IsDate(HEhtMMiete1von) = False And IsDate(HEhtMMiete2von) = False And IsDate(HEhtMMiete3von) = False And IsDate(HEhtMMiete4von) = False And IsDate(HEhtMMiete5von) = False Then
                ' Period 1 is overwritten even when it held text, because failing IsDate is all it
                ' takes. If only period 3 holds a valid date, no period changes, and period 1
                ' stays as stored, blank or not.
                HEhtMMiete1von = Right(HEhtVBeg, 7)
                ' The flag is set even when HEhtVBeg is blank, and then the save writes an empty
                ' start for period 1. If the written value still fails IsDate, the next load of
                ' the same record takes this branch again and saves again.
                HSatzSpeichern = True
            End If
            ' From here each listed rent amount follows the same rule as above: below 0 or above
            ' 9999999.99 becomes 0 and marks the record for saving. Each check stands alone, so
            ' their order does not matter.
            If HEhtMKMiete1 < 0 Or HEhtMKMiete1 > 9999999.99D Then
                ' A stored -0.01 becomes 0 here, while 250 stays as it is.
                HEhtMKMiete1 = 0
                ' Each correction sets the same flag. Ten corrections in one record still lead to
                ' one save.
                HSatzSpeichern = True
            End If
            ' The G amount of period 1 gets the same range check, handled independently of the K
            ' amount above.
            If HEhtMGMiete1 < 0 Or HEhtMGMiete1 > 9999999.99D Then
                HEhtMGMiete1 = 0
                HSatzSpeichern = True
            End If
            ' The S amount of period 1 is the last of the three amounts for that period.
            If HEhtMSMiete1 < 0 Or HEhtMSMiete1 > 9999999.99D Then
                HEhtMSMiete1 = 0
                HSatzSpeichern = True
            End If
            ' Period 2 amounts are checked even when HEhtMMiete2von is blank, so a stray negative
            ' in an unused period is still reset to 0.
            If HEhtMKMiete2 < 0 Or HEhtMKMiete2 > 9999999.99D Then
                HEhtMKMiete2 = 0
                HSatzSpeichern = True
            End If
            ' Like every amount check here, this one does not look at the other amounts of the
            ' same period.
            If HEhtMGMiete2 < 0 Or HEhtMGMiete2 > 9999999.99D Then
                HEhtMGMiete2 = 0
                HSatzSpeichern = True
            End If
            If HEhtMSMiete2 < 0 Or HEhtMSMiete2 > 9999999.99D Then
                HEhtMSMiete2 = 0
                HSatzSpeichern = True
            End If
            ' Period 3 amounts start here. Any value above the limit becomes 0, not 9999999.99.
            If HEhtMKMiete3 < 0 Or HEhtMKMiete3 > 9999999.99D Then
                HEhtMKMiete3 = 0
                HSatzSpeichern = True
            End If
            If HEhtMGMiete3 < 0 Or HEhtMGMiete3 > 9999999.99D Then
                HEhtMGMiete3 = 0
                HSatzSpeichern = True
            End If
            If HEhtMSMiete3 < 0 Or HEhtMSMiete3 > 9999999.99D Then
                HEhtMSMiete3 = 0
                HSatzSpeichern = True
            End If
            ' The period 4 checks repeat the rule unchanged.
            If HEhtMKMiete4 < 0 Or HEhtMKMiete4 > 9999999.99D Then
                HEhtMKMiete4 = 0
                HSatzSpeichern = True
            End If
            If HEhtMGMiete4 < 0 Or HEhtMGMiete4 > 9999999.99D Then
                HEhtMGMiete4 = 0
                HSatzSpeichern = True
            End If
            If HEhtMSMiete4 < 0 Or HEhtMSMiete4 > 9999999.99D Then
                HEhtMSMiete4 = 0
                HSatzSpeichern = True
            End If
            ' The period 5 checks close the group of fifteen rent-amount checks.
            If HEhtMKMiete5 < 0 Or HEhtMKMiete5 > 9999999.99D Then
                HEhtMKMiete5 = 0
                HSatzSpeichern = True
            End If
            If HEhtMGMiete5 < 0 Or HEhtMGMiete5 > 9999999.99D Then
                HEhtMGMiete5 = 0
                HSatzSpeichern = True
            End If
            ' After this check, every K, G and S amount in all five periods lies between 0 and
            ' 9999999.99.
            If HEhtMSMiete5 < 0 Or HEhtMSMiete5 > 9999999.99D Then
                HEhtMSMiete5 = 0
                HSatzSpeichern = True
            End If
            ' The person counts ending in c are held to the same decimal limit as the amounts.
            ' Zero is the replacement value here as well.
            If HEhtPers1cAnz < 0 Or HEhtPers1cAnz > 9999999.99D Then
                ' A count of 3 passes and -1 becomes 0. The test looks only at the range, so it
                ' rejects no value inside it.
                HEhtPers1cAnz = 0
                HSatzSpeichern = True
            End If
            ' HEhtPers2cAnz is checked in the same way, independently of HEhtPers1cAnz.
            If HEhtPers2cAnz < 0 Or HEhtPers2cAnz > 9999999.99D Then
                HEhtPers2cAnz = 0
                HSatzSpeichern = True
            End If
            ' HEhtPers3cAnz is the last of the three counts that get checked. No count of the a or
            ' b groups is tested.
            If HEhtPers3cAnz < 0 Or HEhtPers3cAnz > 9999999.99D Then
                HEhtPers3cAnz = 0
                HSatzSpeichern = True
            End If
            ' HEhtArt is accepted only from 0 to 3. Anything else, negative values included, falls
            ' back to 0.
            If HEhtArt < 0 Or HEhtArt > 3 Then
                ' 3 passes, while 4 and -1 both become 0. The fallback is always 0, not the
                ' nearest valid value, so a 4 does not turn into 3.
                HEhtArt = 0
                ' This is the last place the flag can be set. If any check above set it, the
                ' following save writes the record once, with every correction in it.
                HSatzSpeichern = True
            End If
            ' The save runs only after every check has finished, so one write carries all the
            ' corrections. An exception during the save lands in the same handler and ends the
            ' program.
            If HSatzSpeichern = True Then SubEhtPutH()
        Catch ex As Exception
            ' The message can report only the numbered labels inside this routine. Renumbering or
            ' removing those labels changes what the message shows.
            HSubFehlerText1 = "Fehler in der Routine SubEhtGetH !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            ' The message is shown before files are closed, while the program is still fully
            ' running.
            Call SubFehlerMeldung()
            ' FileClose with no arguments closes every file opened with FileOpen, not only
            ' DNr6Eht. End then stops the process at once, so no further cleanup code or form
            ' closing events run.
            FileClose()
            End
        End Try
    End Sub
End Module
