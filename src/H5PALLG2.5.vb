' Puts the shared HEht fields of the module back to their start values before a new entry is
' built. Text fields get blank strings of set widths, amounts, counts and percentages get 0, and
' most flags get False. A few fields get fixed non-blank defaults. Any field that later code does
' not set keeps these values, so SubEhtForm has to run before the fields are filled and not after.
' On any runtime error it reports the most recent numeric label, closes all open files and ends
' the whole application.
Imports System.Drawing.Printing
Imports System.Windows

Partial Module H5PALLG2

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its only effect is on fields declared elsewhere in
    ''' this partial module, so other parts of it see the reset values as soon as it returns.
    ''' </summary>
    Public Sub SubEhtForm()
        'EHT-Form in HM30_EHT schreiben 120 ff
120:
        ' Sends any runtime error in the assignments to IoError. Because the body has the numeric
        ' labels 120 and 150, Err.Erl there tells which half was running: an error after label 150
        ' reports "Fehlerzeile = 150", and one before it reports 120.
        On Error GoTo IoError
        ' One of the few fields with a non-blank default. Unlike the blank fields, it still holds
        ' a real value after the reset.
        HEhtSKZ = "EHT60"
        HEhtNr1 = 0
        HEhtNr2 = 0
        ' Text fields are filled with spaces to a fixed length rather than set to an empty string.
        ' Here Len(HEhtLage) becomes 15, so any code that measures, pads or cuts these fields by
        ' position sees the full width even when nothing has been entered.
        HEhtLage = Space(15)
        HEhtArt = 0
        ' Yes/no fields (the JN suffix) start as False. HEhtMahnJN further down is the one flag in
        ' this routine that starts as True.
        HEhtLeerJN = False
        ' Gets the fixed letter "M" rather than a blank, so code that branches on this field finds
        ' a set value after a reset.
        HEhtEM = "M"
        HEhtName1 = Space(35)
        HEhtName2 = Space(35)
        HEhtStr = Space(35)
        HEhtLand = Space(3)
        HEhtPLZ = Space(5)
        HEhtOrt = Space(30)
        ' The two greeting-line fields are the widest single text fields in this block, at 50
        ' spaces each, the same width as the two e-mail fields below.
        HEhtAnrede1 = Space(50)

        HEhtAnrede2 = Space(50)
        HEhtTele1 = Space(25)
        HEhtTele2 = Space(25)
        HEhtHandy1 = Space(25)
        HEhtHandy2 = Space(25)
        HEhtEMail1 = Space(50)
        HEhtEMail2 = Space(50)
        HEhtAlphaCode = Space(10)

        ' Begin and end values use a 10-character blank, the same width used for the later Beg,
        ' End, Dat and Termi fields.
        HEhtVBeg = Space(10)
        HEhtVEnd = Space(10)

        'Eigentümerwechsel und Verkauf
        HEhtEVermJN = False
        ' These two short-text fields are 30 spaces wide. Their yes/no flag just above is reset to
        ' False together with them.
        HEhtEVermMKurz = Space(30)
        HEhtMVermEKurz = Space(30)

        ' Each remark is 51 characters wide and is paired with a 10-character field. Both pairs
        ' are cleared the same way.
        HEhtBem1 = Space(51)
        HEhtTermi1 = Space(10)
        HEhtBem2 = Space(51)
        HEhtTermi2 = Space(10)

        HEhtLastLfdJN = False
        HEhtLastAbrJN = False

        ' Set to the two-character string "05", not to a number and not to blanks. Code that
        ' compares it as text finds this exact value after a reset.
        HEhtLast0405 = "05"
        HEhtLastBkBez = Space(30)
        HEhtBkBLZ = Space(8)
        HEhtBkKto = Space(10)
        HEhtLastBkInh = Space(27)
        ' Starts as True while every other JN flag here starts as False, so a fresh entry begins
        ' with this option switched on.
        HEhtMahnJN = True
        HEhtMahnGeb = 0
        HEhtKautAkt = 0

        ' The WEG payment amounts and the Miet block after them are all numeric and start at 0, so
        ' a sum over them after a reset gives 0.
        HEhtEVWGeld = 0 ' WEG-Zahlungen
        HEhtEVHz = 0
        HEhtELWGeld = 0
        HEhtELHz = 0
        HEhtESondUm = 0
        HEhtEGewerbeVStJN = False

        'Miet-verwaltung

        HEhtMVKGSMiete = 0
        HEhtMVNK = 0
        HEhtMVHz = 0
        HEhtMLNK = 0
        HEhtMLHz = 0
        HEhtMUmlAusf = 0

        HEhtMGewerbeMwStJN = False

        ' The first of five rent periods, numbered 1 to 5. Each period has a from and a to text
        ' field, 7 characters each, plus three amounts that start at 0. Adding a sixth period
        ' means repeating the same five-field pattern.
        HEhtMMiete1von = Space(7)
        HEhtMMiete1bis = Space(7)
        HEhtMKMiete1 = 0
        HEhtMGMiete1 = 0
        HEhtMSMiete1 = 0

        HEhtMMiete2von = Space(7)
        HEhtMMiete2bis = Space(7)
        HEhtMKMiete2 = 0
        HEhtMGMiete2 = 0
        HEhtMSMiete2 = 0

        HEhtMMiete3von = Space(7)
        HEhtMMiete3bis = Space(7)
        HEhtMKMiete3 = 0
        HEhtMGMiete3 = 0
        HEhtMSMiete3 = 0

        HEhtMMiete4von = Space(7)
        HEhtMMiete4bis = Space(7)
        HEhtMKMiete4 = 0
        HEhtMGMiete4 = 0
        HEhtMSMiete4 = 0

        HEhtMMiete5von = Space(7)
        HEhtMMiete5bis = Space(7)
        HEhtMKMiete5 = 0
        HEhtMGMiete5 = 0
        HEhtMSMiete5 = 0

150:
        '150ff
        'Adressverwaltung
        HEhtEhtAnz = 0
        ' From here on only numeric counts and areas are set. Label 150 above splits the reset in
        ' two for the line number reported on error.
        HEhtGarAnz = 0 '' IdF 2006
        HEhtQM = 0 '' IdF 2006 Mietwohnungen

        HEhtNFl = 0
        HEhtStpAnz = 0 '' IdF 2006

        ' Both percentage fields start at 0, not 100, so any split based on them gives nothing
        ' until real values are written.
        HEhtProz1 = 0
        HEhtProz2 = 0

        HEhtGA1 = 0
        HEhtGA2 = 0
        HEhtGA3 = 0
        HEhtGA4 = 0
        HEhtGA5 = 0

        ' There are five meter slots, Z1 to Z5. Each has a 10-character number field and numeric
        ' start and end readings that start at 0.
        HEhtZ1Nr = Space(10)
        HEhtZ1Anf = 0
        HEhtZ1End = 0
        HEhtZ2Nr = Space(10)
        HEhtZ2Anf = 0
        HEhtZ2End = 0
        HEhtZ3Nr = Space(10)
        HEhtZ3Anf = 0 '' IdF 2006
        HEhtZ3End = 0 '' IdF 2006
        HEhtZ4Nr = Space(10)
        HEhtZ4Anf = 0 '' IdF 2006
        HEhtZ4End = 0 '' IdF 2006

        HEhtZ5Nr = Space(10)
        HEhtZ5Anf = 0 '' IdF 2006
        HEhtZ5End = 0 '' IdF 2006

        ''' Personenanzahl 2006 zum 01.01.
        HEhtPers1aAnz = 0
        HEhtPers1aBeg = Space(10)
        HEhtPers1aEnd = Space(10)
        HEhtPers1bAnz = 0
        HEhtPers1bBeg = Space(10)
        HEhtPers1bEnd = Space(10)
        HEhtPers1cAnz = 0
        HEhtPers1cBeg = Space(10)
        HEhtPers1cEnd = Space(10)

        HEhtPers2aAnz = 0
        HEhtPers2aBeg = Space(10)
        HEhtPers2aEnd = Space(10)
        HEhtPers2bAnz = 0
        HEhtPers2bBeg = Space(10)
        HEhtPers2bEnd = Space(10)
        HEhtPers2cAnz = 0
        HEhtPers2cBeg = Space(10)
        HEhtPers2cEnd = Space(10)

        HEhtPers3aAnz = 0
        HEhtPers3aBeg = Space(10)
        HEhtPers3aEnd = Space(10)
        HEhtPers3bAnz = 0
        HEhtPers3bBeg = Space(10)
        HEhtPers3bEnd = Space(10)
        HEhtPers3cAnz = 0
        HEhtPers3cBeg = Space(10)
        HEhtPers3cEnd = Space(10)

        ' Seven extra numeric fields, Zus1 to Zus7, all start at 0.
        HEhtZus1 = 0
        HEhtZus2 = 0
        HEhtZus3 = 0
        HEhtZus4 = 0
        HEhtZus5 = 0
        HEhtZus6 = 0
        HEhtZus7 = 0

        'Kaut-Alt
        HEhtKautAlt01KZ = "0"
        HEhtKautAlt01Dat = Space(10)
        HEhtKautAlt01Betr = 0
        HEhtKautAlt01Bank = 0
        HEhtKautAlt02KZ = "0"
        HEhtKautAlt02Dat = Space(10)
        HEhtKautAlt02Betr = 0
        HEhtKautAlt02Bank = 0
        HEhtKautAlt03KZ = "0"
        HEhtKautAlt03Dat = Space(10)
        HEhtKautAlt03Betr = 0
        HEhtKautAlt03Bank = 0
        HEhtKautAlt04KZ = "0"
        HEhtKautAlt04Dat = Space(10)
        HEhtKautAlt04Betr = 0
        HEhtKautAlt04Bank = 0
        HEhtKautAlt05KZ = "0"
        HEhtKautAlt05Dat = Space(10)
        HEhtKautAlt05Betr = 0
        HEhtKautAlt05Bank = 0
        HEhtKautAlt06KZ = "0"
        HEhtKautAlt06Dat = Space(10)
        HEhtKautAlt06Betr = 0
        HEhtKautAlt06Bank = 0
        HEhtKautAlt07KZ = "0"
        HEhtKautAlt07Dat = Space(10)
        HEhtKautAlt07Betr = 0
        HEhtKautAlt07Bank = 0
        HEhtKautAlt08KZ = "0"
        HEhtKautAlt08Dat = Space(10)
        HEhtKautAlt08Betr = 0
        HEhtKautAlt08Bank = 0
        HEhtKautAlt09KZ = "0"
        HEhtKautAlt09Dat = Space(10)
        HEhtKautAlt09Betr = 0
        HEhtKautAlt09Bank = 0
        HEhtKautAlt10KZ = "0"
        HEhtKautAlt10Dat = Space(10)
        HEhtKautAlt10Betr = 0
        HEhtKautAlt10Bank = 0


        ''Abweichende Abrechnung 2006
        HEhtManAAbrB01 = 0
        HEhtManAAbrV01 = 0
        HEhtManAAbrB02 = 0
        HEhtManAAbrV02 = 0
        HEhtManAAbrB03 = 0
        HEhtManAAbrV03 = 0
        HEhtManAAbrB04 = 0
        HEhtManAAbrV04 = 0
        HEhtManAAbrB05 = 0
        HEhtManAAbrV05 = 0
        HEhtManAAbrB06 = 0
        HEhtManAAbrV06 = 0
        HEhtManAAbrB07 = 0
        HEhtManAAbrV07 = 0
        HEhtManAAbrB08 = 0
        HEhtManAAbrV08 = 0
        HEhtManAAbrB09 = 0
        HEhtManAAbrV09 = 0
        HEhtManAAbrB10 = 0
        HEhtManAAbrV10 = 0
        HEhtManAAbrB11 = 0
        HEhtManAAbrV11 = 0
        HEhtManAAbrB12 = 0
        HEhtManAAbrV12 = 0
        HEhtManAAbrB13 = 0
        HEhtManAAbrV13 = 0
        HEhtManAAbrB14 = 0
        HEhtManAAbrV14 = 0
        HEhtManAAbrB15 = 0
        HEhtManAAbrV15 = 0
        HEhtManAAbrB16 = 0
        HEhtManAAbrV16 = 0
        HEhtManAAbrB17 = 0
        HEhtManAAbrV17 = 0
        HEhtManAAbrB18 = 0
        HEhtManAAbrV18 = 0
        HEhtManAAbrB19 = 0
        HEhtManAAbrV19 = 0
        HEhtManAAbrB20 = 0
        HEhtManAAbrV20 = 0
        HEhtManAAbrB21 = 0
        HEhtManAAbrV21 = 0
        HEhtManAAbrB22 = 0
        HEhtManAAbrV22 = 0
        HEhtManAAbrB23 = 0
        HEhtManAAbrV23 = 0
        HEhtManAAbrB24 = 0
        HEhtManAAbrV24 = 0
        HEhtManAAbrB25 = 0
        HEhtManAAbrV25 = 0
        HEhtManAAbrB26 = 0
        HEhtManAAbrV26 = 0
        HEhtManAAbrB27 = 0
        HEhtManAAbrV27 = 0
        HEhtManAAbrB28 = 0
        HEhtManAAbrV28 = 0
        HEhtManAAbrB29 = 0
        HEhtManAAbrV29 = 0
        HEhtManAAbrB30 = 0
        HEhtManAAbrV30 = 0
        HEhtManAAbrB31 = 0
        HEhtManAAbrV31 = 0
        HEhtManAAbrB32 = 0
        HEhtManAAbrV32 = 0
        HEhtManAAbrB33 = 0
        HEhtManAAbrV33 = 0
        HEhtManAAbrB34 = 0
        HEhtManAAbrV34 = 0
        HEhtManAAbrB35 = 0
        HEhtManAAbrV35 = 0
        HEhtManAAbrB36 = 0
        HEhtManAAbrV36 = 0
        HEhtManAAbrB37 = 0
        HEhtManAAbrV37 = 0
        HEhtManAAbrB38 = 0
        HEhtManAAbrV38 = 0
        HEhtManAAbrB39 = 0
        HEhtManAAbrV39 = 0
        HEhtManAAbrB40 = 0
        HEhtManAAbrV40 = 0
        HEhtManAAbrB41 = 0
        HEhtManAAbrV41 = 0
        HEhtManAAbrB42 = 0
        HEhtManAAbrV42 = 0
        HEhtManAAbrB43 = 0
        HEhtManAAbrV43 = 0
        HEhtManAAbrB44 = 0
        HEhtManAAbrV44 = 0
        HEhtManAAbrB45 = 0
        HEhtManAAbrV45 = 0
        HEhtManAAbrB46 = 0
        HEhtManAAbrV46 = 0
        HEhtManAAbrB47 = 0
        HEhtManAAbrV47 = 0
        HEhtManAAbrB48 = 0
        HEhtManAAbrV48 = 0
        HEhtManAAbrB49 = 0
        HEhtManAAbrV49 = 0
        HEhtManAAbrB50 = 0
        HEhtManAAbrV50 = 0
        HEhtManAAbrB51 = 0
        HEhtManAAbrV51 = 0
        HEhtManAAbrB52 = 0
        HEhtManAAbrV52 = 0
        HEhtManAAbrB53 = 0
        HEhtManAAbrV53 = 0
        HEhtManAAbrB54 = 0
        HEhtManAAbrV54 = 0
        HEhtManAAbrB55 = 0
        HEhtManAAbrV55 = 0
        HEhtManAAbrB56 = 0
        HEhtManAAbrV56 = 0
        HEhtManAAbrB57 = 0
        HEhtManAAbrV57 = 0
        HEhtManAAbrB58 = 0
        HEhtManAAbrV58 = 0
        HEhtManAAbrB59 = 0
        HEhtManAAbrV59 = 0
        HEhtManAAbrB60 = 0
        HEhtManAAbrV60 = 0
        HEhtManAAbrB61 = 0
        HEhtManAAbrV61 = 0
        HEhtManAAbrB62 = 0
        HEhtManAAbrV62 = 0
        HEhtManAAbrB63 = 0
        HEhtManAAbrV63 = 0
        HEhtManAAbrB64 = 0
        HEhtManAAbrV64 = 0
        HEhtManAAbrB65 = 0
        HEhtManAAbrV65 = 0
        HEhtManAAbrB66 = 0
        HEhtManAAbrV66 = 0
        HEhtManAAbrB67 = 0
        HEhtManAAbrV67 = 0
        HEhtManAAbrB68 = 0
        HEhtManAAbrV68 = 0
        HEhtManAAbrB69 = 0
        HEhtManAAbrV69 = 0
        HEhtManAAbrB70 = 0
        HEhtManAAbrV70 = 0
        HEhtManAAbrB71 = 0
        HEhtManAAbrV71 = 0
        HEhtManAAbrB72 = 0
        HEhtManAAbrV72 = 0
        HEhtManAAbrB73 = 0
        HEhtManAAbrV73 = 0
        HEhtManAAbrB74 = 0
        HEhtManAAbrV74 = 0
        HEhtManAAbrB75 = 0
        HEhtManAAbrV75 = 0
        HEhtManAAbrB76 = 0
        HEhtManAAbrV76 = 0
        HEhtManAAbrB77 = 0
        HEhtManAAbrV77 = 0
        HEhtManAAbrB78 = 0
        HEhtManAAbrV78 = 0
        HEhtManAAbrB79 = 0
        HEhtManAAbrV79 = 0
        HEhtManAAbrB80 = 0
        HEhtManAAbrV80 = 0
        HEhtManAAbrB81 = 0
        HEhtManAAbrV81 = 0
        HEhtManAAbrB82 = 0
        HEhtManAAbrV82 = 0
        HEhtManAAbrB83 = 0
        HEhtManAAbrV83 = 0
        HEhtManAAbrB84 = 0
        HEhtManAAbrV84 = 0
        HEhtManAAbrB85 = 0
        HEhtManAAbrV85 = 0
        HEhtManAAbrB86 = 0
        HEhtManAAbrV86 = 0
        HEhtManAAbrB87 = 0
        HEhtManAAbrV87 = 0
        HEhtManAAbrB88 = 0
        HEhtManAAbrV88 = 0
        HEhtManAAbrB89 = 0
        HEhtManAAbrV89 = 0
        HEhtManAAbrB90 = 0
        HEhtManAAbrV90 = 0
        HEhtManAAbrB91 = 0
        HEhtManAAbrV91 = 0
        HEhtManAAbrB92 = 0
        HEhtManAAbrV92 = 0
        HEhtManAAbrB93 = 0
        HEhtManAAbrV93 = 0
        HEhtManAAbrB94 = 0
        HEhtManAAbrV94 = 0
        HEhtManAAbrB95 = 0
        HEhtManAAbrV95 = 0
        HEhtManAAbrB96 = 0
        HEhtManAAbrV96 = 0
        HEhtManAAbrB97 = 0
        HEhtManAAbrV97 = 0
        HEhtManAAbrB98 = 0
        HEhtManAAbrV98 = 0
        HEhtManAAbrB99 = 0
        HEhtManAAbrV99 = 0


        ' A separate run of ninety-nine numeric fields, 01 to 99, also reset to 0, matching the
        ' numbering of the pairs above.
        HEhtManAWPla01 = 0
        HEhtManAWPla02 = 0
        HEhtManAWPla03 = 0
        HEhtManAWPla04 = 0
        HEhtManAWPla05 = 0
        HEhtManAWPla06 = 0
        HEhtManAWPla07 = 0
        HEhtManAWPla08 = 0
        HEhtManAWPla09 = 0
        HEhtManAWPla10 = 0
        HEhtManAWPla11 = 0
        HEhtManAWPla12 = 0
        HEhtManAWPla13 = 0
        HEhtManAWPla14 = 0
        HEhtManAWPla15 = 0
        HEhtManAWPla16 = 0
        HEhtManAWPla17 = 0
        HEhtManAWPla18 = 0
        HEhtManAWPla19 = 0
        HEhtManAWPla20 = 0
        HEhtManAWPla21 = 0
        HEhtManAWPla22 = 0
        HEhtManAWPla23 = 0
        HEhtManAWPla24 = 0
        HEhtManAWPla25 = 0
        HEhtManAWPla26 = 0
        HEhtManAWPla27 = 0
        HEhtManAWPla28 = 0
        HEhtManAWPla29 = 0
        HEhtManAWPla30 = 0
        HEhtManAWPla31 = 0
        HEhtManAWPla32 = 0
        HEhtManAWPla33 = 0
        HEhtManAWPla34 = 0
        HEhtManAWPla35 = 0
        HEhtManAWPla36 = 0
        HEhtManAWPla37 = 0
        HEhtManAWPla38 = 0
        HEhtManAWPla39 = 0
        HEhtManAWPla40 = 0
        HEhtManAWPla41 = 0
        HEhtManAWPla42 = 0
        HEhtManAWPla43 = 0
        HEhtManAWPla44 = 0
        HEhtManAWPla45 = 0
        HEhtManAWPla46 = 0
        HEhtManAWPla47 = 0
        HEhtManAWPla48 = 0
        HEhtManAWPla49 = 0
        HEhtManAWPla50 = 0
        HEhtManAWPla51 = 0
        HEhtManAWPla52 = 0
        HEhtManAWPla53 = 0
        HEhtManAWPla54 = 0
        HEhtManAWPla55 = 0
        HEhtManAWPla56 = 0
        HEhtManAWPla57 = 0
        HEhtManAWPla58 = 0
        HEhtManAWPla59 = 0
        HEhtManAWPla60 = 0
        HEhtManAWPla61 = 0
        HEhtManAWPla62 = 0
        HEhtManAWPla63 = 0
        HEhtManAWPla64 = 0
        HEhtManAWPla65 = 0
        HEhtManAWPla66 = 0
        HEhtManAWPla67 = 0
        HEhtManAWPla68 = 0
        HEhtManAWPla69 = 0
        HEhtManAWPla70 = 0
        HEhtManAWPla71 = 0
        HEhtManAWPla72 = 0
        HEhtManAWPla73 = 0
        HEhtManAWPla74 = 0
        HEhtManAWPla75 = 0
        HEhtManAWPla76 = 0
        HEhtManAWPla77 = 0
        HEhtManAWPla78 = 0
        HEhtManAWPla79 = 0
        HEhtManAWPla80 = 0
        HEhtManAWPla81 = 0
        HEhtManAWPla82 = 0
        HEhtManAWPla83 = 0
        HEhtManAWPla84 = 0
        HEhtManAWPla85 = 0
        HEhtManAWPla86 = 0
        HEhtManAWPla87 = 0
        HEhtManAWPla88 = 0
        HEhtManAWPla89 = 0
        HEhtManAWPla90 = 0
        HEhtManAWPla91 = 0
        HEhtManAWPla92 = 0
        HEhtManAWPla93 = 0
        HEhtManAWPla94 = 0
        HEhtManAWPla95 = 0
        HEhtManAWPla96 = 0
        HEhtManAWPla97 = 0
        HEhtManAWPla98 = 0
        HEhtManAWPla99 = 0


        ' These bank fields are 30 and 20 characters wide and are reset after the numbered blocks,
        ' apart from the other bank text fields further up.
        HEhtLastBkIBAN = Space(30)
        HEhtLastBkBIC = Space(20)


        ' A single block of 2777 spaces, the largest fixed-width text in this routine, so
        ' Len(HEhtFrei1) is 2777 after the reset.
        HEhtFrei1 = Space(2777)


        ' Leaves before the handler label, so a normal run never reaches the error text, the
        ' FileClose call or the End statement.
        Exit Sub

IoError:

        ' The error text names this routine and adds the value of Err.Erl. That value is the last
        ' numeric label passed, 120 or 150, not the exact line that failed.
        HSubFehlerText1 = "Fehler in der Routine SubEhtForm !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()

        ' FileClose with no arguments closes every file opened through the Visual Basic file
        ' functions, so no file stays open when the program ends on the next statement.
        FileClose()

        End ' Anwendung beenden

    End Sub

End Module
