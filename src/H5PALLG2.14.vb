' Manages payment records stored as fixed 500-byte records in the random-access file H6DZALM,
' moving each record between the module-level H-prefixed fields and the record structure
' H6DZalSatz. SubZalOpen opens the file on channel DNr6Zal. SubZalGetH reads record HZalSatzNr
' into the fields, converts older records, and checks them with SubZalPruefenAllg. A record that
' fails the check is overwritten with the blank state from SubZalForm, and SubZalPutH writes the
' fields back to the same record number. Callers must set HZalSatzNr and open the file before
' reading or writing; any exception shows a message, closes all files and ends the program.
Partial Module H5PALLG2

    ''' <summary>
    ''' Puts the fields into the empty-record state, with type code ZAL60, zero numbers and
    ''' space-filled texts, which SubZalPruefenAllg accepts as a valid ZAL60 record.
    ''' </summary>
    Sub SubZalForm()
100:
        Try

            HZalSKZ = "ZAL60"

            HZalVKtoNr = 0
            HZalText1 = Space(15)
            HZalText2 = Space(15)
            HZalText3 = Space(15)
            HZalAus = 0
            HZalAusVSt = 0
            HZalAusV = True
            HZalEhtNr1 = 0
            HZalEhtNr2 = 0
            HZalEWGeld = 0
            HZalEWGeldV = True
            HZalEHz = 0
            HZalEHzV = True
            HZalMKMiete = 0
            HZalMGSMiete = 0
            HZalMKGSMieteV = True
            HZalMNK = 0
            HZalMNKV = True
            HZalMHz = 0
            HZalMHzV = True
            HZalMMwSt = 0
            HZalAusl = 0
            HZalAuslV = True
            HZalKaut = 0
            HZalZinsab = 0
            HZalSoli = 0
            ' The ZAL60 check compares HZalDat and HZalAbMo with Space(10) and Space(7), so these
            ' widths must stay in step with that check.
            HZalDat = Space(10)
            HZalAbMo = Space(7)
            HZalBk = 0
            HZalArbeit2 = 0
            HZalArbeit3 = 0
            HZalArbeit4 = 0
            HZalObjNr = 0
            ' SubZalPutH always writes Space(153) for the filler, whatever this field holds.
            HZalFrei1 = Space(153)

        Catch ex As Exception
            ' Any exception shows the error text, closes every open file and stops the program
            ' with End, so callers never get a failure back.
            HSubFehlerText1 = "Fehler in der Routine SubZalForm !" + vbNewLine +
                              "Fehlerzeile = " + CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try


    End Sub

    Sub SubZalGetH()
100:
        Try


            ' Reads record number HZalSatzNr from the channel opened by SubZalOpen; record numbers
            ' start at 1.
            FileGet(DNr6Zal, H6DZalSatz, HZalSatzNr)

            HZalSKZ = H6DZalSatz.ZalSKZ

            HZalVKtoNr = H6DZalSatz.ZalVKtoNr
            HZalText1 = H6DZalSatz.ZalText1
            HZalText2 = H6DZalSatz.ZalText2
            HZalText3 = H6DZalSatz.ZalText3
            HZalAus = H6DZalSatz.ZalAus
            HZalAusVSt = H6DZalSatz.ZalAusVSt
            HZalAusV = H6DZalSatz.ZalAusV
            HZalEhtNr1 = H6DZalSatz.ZalEhtNr1
            HZalEhtNr2 = H6DZalSatz.ZalEhtNr2
            HZalEWGeld = H6DZalSatz.ZalEWGeld
            HZalEWGeldV = H6DZalSatz.ZalEWGeldV
            HZalEHz = H6DZalSatz.ZalEHz
            HZalEHzV = H6DZalSatz.ZalEHzV
            HZalMKMiete = H6DZalSatz.ZalMKMiete
            HZalMGSMiete = H6DZalSatz.ZalMGSMiete
            HZalMKGSMieteV = H6DZalSatz.ZalMKGSMieteV
            HZalMNK = H6DZalSatz.ZalMNK
            HZalMNKV = H6DZalSatz.ZalMNKV
            HZalMHz = H6DZalSatz.ZalMHz
            HZalMHzV = H6DZalSatz.ZalMHzV
            HZalMMwSt = H6DZalSatz.ZalMMwSt
            HZalAusl = H6DZalSatz.ZalAusl
            HZalAuslV = H6DZalSatz.ZalAuslV
            HZalKaut = H6DZalSatz.ZalKaut
            HZalZinsab = H6DZalSatz.ZalZinsab
            HZalSoli = H6DZalSatz.ZalSoli
            HZalDat = H6DZalSatz.ZalDat
            HZalAbMo = H6DZalSatz.ZalAbMo
            HZalBk = H6DZalSatz.ZalBk
            HZalArbeit2 = H6DZalSatz.ZalArbeit2
            HZalArbeit3 = H6DZalSatz.ZalArbeit3
            HZalArbeit4 = H6DZalSatz.ZalArbeit4
            HZalObjNr = H6DZalSatz.ZalObjNr
            HZalFrei1 = H6DZalSatz.ZalFrei1

            ' For ZAL61 and ZAL62 records whose month field is not a date, the last seven
            ' characters of the ten-character date are copied into it, so dd.mm.yyyy gives
            ' mm.yyyy.
            Select Case HZalSKZ

                Case "ZAL61", "ZAL62"

                    If Not IsDate(HZalAbMo) Then

                        ' nur zur Konvertierung des Feldes Datum
                        ' Auf Stand 3.00b wird das Feld Datum in das Feld ZalAbMo
                        ' zur nochmaligen Verwendung in der 3.00b Version übertragen.
                        HZalAbMo = Right(HZalDat, 7)
                        ' The converted record is written back at once, so each record is
                        ' converted only the first time it is read; the file must be open
                        ' read-write.
                        Call SubZalPutH()

                    End If

            End Select

            ' The check runs after the conversion, so a month field filled from the date passes
            ' the IsDate test.
            Call SubZalPruefenAllg()

            If Not HZalPrAllg Then

                'ZalSatz im File ist FehlerHaft

                Dim HZalAendJN As Boolean = False
                Dim HZalDatenDaJN As Boolean = True
                ' The faulty record is replaced by a blank ZAL60 record in both the fields and the
                ' file, so the caller continues with an empty slot instead of the bad data.
                Call SubZalForm()
                Call SubZalPutH()

                Exit Sub


            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubZalGetH !" + vbNewLine +
                              "Fehlerzeile = " + CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' Blanks one record in place while keeping its slot, and reports the outcome to the caller
    ''' through HZalLoeJN.
    ''' </summary>
    Sub SubZAL61626364Loeschen()
100:
        Try
            'Dieses Unterprogramm dient dem Löschen der Daten im File Zahlungen
            'd.h. im File H6DZALM 
            'Es werden bis auf die Satznummer alle Felder gelöscht  

            HZalLoeJN = True
            'Satznummer überprüfen
            If HZalSatzNr < 1 Or
               (HZalSatzNr > Int(FileLen(HausMDatenLw & "H6DZALM") / 500)) Then
                ' The record count is the file length divided by 500, rounded down; for example, a
                ' 25,000-byte file gives 50, so only numbers 1 to 50 reach the blanking step.
                MsgBox("Routine SubZAL61626364Loeschen" + vbNewLine +
                       "Löschung nicht möglich !" + vbNewLine +
                       "Löschung kann über den Aufruf >Zahlungen / Zahlungen löschen< erfolgen.",
                       MsgBoxStyle.Critical, HProgBez)
                HZalLoeJN = False
                Exit Sub
            End If

            ' Opens its own channel and closes it again after writing the blank record.
            Call SubZalOpen()

            Call SubZalForm()
            Call SubZalPutH()
            FileClose(DNr6Zal)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubZAL61626364Loeschen !" + vbNewLine +
                              "Fehlerzeile = " + CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' FreeFile picks an unused channel, which SubZalGetH and SubZalPutH then use through DNr6Zal.
    ''' </summary>
    Sub SubZalOpen()
        'Öffnen der Zahlungen im File

        Try
60:         DNr6Zal = FreeFile()

            ' With a record length of 500, record n starts at byte (n-1)*500+1, so record 3 starts
            ' at byte 1001; the same 500 is used for the record count in SubZalLoeschen.
            FileOpen(DNr6Zal, HausMDatenLw & "H6DZALM", OpenMode.Random,
                                    OpenAccess.ReadWrite, , 500)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubZalOpen !" + vbNewLine +
                              "Fehlerzeile = " + CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Sets HZalPrAllg to True and clears it for each rule the current fields break, so the result
    ''' is True only when every rule for the type code holds.
    ''' </summary>
    Sub SubZalPruefenAllg()
100:
        Try
            HZalPrAllg = True
            Dim SummeH As Decimal

            Select Case HZalSKZ

                Case "ZAL60"

                    If HZalVKtoNr <> 0 Then HZalPrAllg = False
                    If HZalDat <> Space(10) Then HZalPrAllg = False
                    If HZalAbMo <> Space(7) Then HZalPrAllg = False


                    ' Only the sum of the amounts is tested, so HZalAus = 5 with HZalMKMiete = -5
                    ' gives 0 and passes.
                    SummeH = HZalAus + HZalAusVSt + HZalMKMiete + HZalMGSMiete +
                             HZalMNK + HZalMHz + HZalMMwSt +
                             HZalArbeit2 + HZalArbeit3 + HZalArbeit4
                    If SummeH <> 0 Then HZalPrAllg = False
                    If HZalEhtNr1 <> 0 Or HZalEhtNr2 <> 0 Then HZalPrAllg = False
                    If HZalBk <> 0 Then HZalPrAllg = False
                    If HZalObjNr <> 0 Then HZalPrAllg = False


                ' A ZAL61 record needs both dates, an account from 1 to 99, a nonzero HZalAus,
                ' zero rent fields and an object number from 1 to 999.
                Case "ZAL61"

                    If Not IsDate(HZalDat) Then HZalPrAllg = False
                    If Not IsDate(HZalAbMo) Then HZalPrAllg = False

                    ' Leaving early here means TVKto51 is never indexed with a number outside 1 to
                    ' 99.
                    If HZalVKtoNr < 1 Or HZalVKtoNr > 99 Then
                        HZalPrAllg = False
                        Exit Sub
                    End If

                    ' The account must be marked True in TVKto51.
                    If Not TVKto51(HZalVKtoNr) Then HZalPrAllg = False

                    If HZalAus = 0 Then HZalPrAllg = False
                    If HZalAus < -9999999.99D Or HZalAus > 9999999.99D Then HZalPrAllg = False
                    If HZalAusVSt < -9999999.99D Or HZalAusVSt > 9999999.99D Then HZalPrAllg = False
                    SummeH = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                    If SummeH <> 0 Then HZalPrAllg = False
                    If HZalEhtNr1 <> 0 Or HZalEhtNr2 <> 0 Then HZalPrAllg = False
                    If HZalObjNr < 1 Or HZalObjNr > 999 Then HZalPrAllg = False

                ' A ZAL62 record needs unit numbers, zero HZalAus, HZalAusVSt, HZalZinsab and
                ' HZalSoli, and a nonzero rent sum.
                Case "ZAL62"

                    If Not IsDate(HZalDat) Then HZalPrAllg = False
                    If Not IsDate(HZalAbMo) Then HZalPrAllg = False

                    If HZalVKtoNr < 1 Or HZalVKtoNr > 99 Then
                        HZalPrAllg = False
                        Exit Sub
                    End If

                    If Not TVKto51(HZalVKtoNr) Then HZalPrAllg = False
                    If HZalEhtNr1 < 1 Or HZalEhtNr1 > 999 Then HZalPrAllg = False
                    If HZalEhtNr2 < 0 Or HZalEhtNr2 > 99 Then HZalPrAllg = False

                    If HZalAus <> 0 Then HZalPrAllg = False
                    If HZalAusVSt <> 0 Then HZalPrAllg = False
                    If HZalZinsab <> 0 Then HZalPrAllg = False
                    If HZalSoli <> 0 Then HZalPrAllg = False

                    ' For example, HZalMKMiete = 500 and HZalMNK = 150 give 650, which is nonzero
                    ' and within ±9,999,999.99, so the record passes.
                    SummeH = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz

                    If SummeH = 0 Then HZalPrAllg = False
                    If SummeH < -9999999.99D Or SummeH > 9999999.99D Then HZalPrAllg = False
                    If HZalMMwSt < -9999999.99D Or HZalMMwSt > 9999999.99D Then HZalPrAllg = False
                    If HZalObjNr < 1 Or HZalObjNr > 999 Then HZalPrAllg = False

                ' Any other type code fails the check, so SubZalGetH blanks the record.
                Case Else
                    HZalPrAllg = False
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubZalPruefenAllg !" + vbNewLine +
                              "Fehlerzeile = " + CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Reverses SubZalGetH by copying the fields into H6DZalSatz and writing it at HZalSatzNr.
    ''' </summary>
    Sub SubZalPutH()
100:
        Try

            H6DZalSatz.ZalSKZ = HZalSKZ

            H6DZalSatz.ZalVKtoNr = HZalVKtoNr
            H6DZalSatz.ZalText1 = HZalText1
            H6DZalSatz.ZalText2 = HZalText2
            H6DZalSatz.ZalText3 = HZalText3
            H6DZalSatz.ZalAus = HZalAus
            H6DZalSatz.ZalAusVSt = HZalAusVSt
            H6DZalSatz.ZalAusV = HZalAusV
            H6DZalSatz.ZalEhtNr1 = HZalEhtNr1
            H6DZalSatz.ZalEhtNr2 = HZalEhtNr2
            H6DZalSatz.ZalEWGeld = HZalEWGeld
            H6DZalSatz.ZalEWGeldV = HZalEWGeldV
            H6DZalSatz.ZalEHz = HZalEHz
            H6DZalSatz.ZalEHzV = HZalEHzV
            H6DZalSatz.ZalMKMiete = HZalMKMiete
            H6DZalSatz.ZalMGSMiete = HZalMGSMiete
            H6DZalSatz.ZalMKGSMieteV = HZalMKGSMieteV
            H6DZalSatz.ZalMNK = HZalMNK
            H6DZalSatz.ZalMNKV = HZalMNKV
            H6DZalSatz.ZalMHz = HZalMHz
            H6DZalSatz.ZalMHzV = HZalMHzV
            H6DZalSatz.ZalMMwSt = HZalMMwSt
            H6DZalSatz.ZalAusl = HZalAusl
            H6DZalSatz.ZalAuslV = HZalAuslV
            H6DZalSatz.ZalKaut = HZalKaut
            H6DZalSatz.ZalZinsab = HZalZinsab
            H6DZalSatz.ZalSoli = HZalSoli
            H6DZalSatz.ZalDat = HZalDat
            H6DZalSatz.ZalAbMo = HZalAbMo
            H6DZalSatz.ZalBk = HZalBk
            H6DZalSatz.ZalArbeit2 = HZalArbeit2
            H6DZalSatz.ZalArbeit3 = HZalArbeit3
            H6DZalSatz.ZalArbeit4 = HZalArbeit4
            H6DZalSatz.ZalObjNr = HZalObjNr
            H6DZalSatz.ZalFrei1 = Space(153)


            ' Writes at the record number used for reading; a number past the end of the file
            ' extends it.
            FilePut(DNr6Zal, H6DZalSatz, HZalSatzNr)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubZalPutH !" + vbNewLine +
                              "Fehlerzeile = " + CStr(Err.Erl)
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Module
