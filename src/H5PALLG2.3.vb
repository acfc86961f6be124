''' <summary>
''' Validates the person-count periods of one tenant unit, all held in shared module-level
''' variables, before the caller continues. The unit has three person-count groups, 1, 2 and 3, each
''' with up to three sub-periods a, b and c, and each sub-period has a count, a start date and an
''' end date. The checks run in a fixed order, and the first failure appends a message to HFehlText,
''' sets HFehlKzSubEhtPruefenPers to False and returns. The caller must read the flag and HFehlText
''' after the call. Any unexpected exception reports the error, closes open files and ends the
''' program.
''' </summary>
Module H5PALLG2

    ''' <summary>
    ''' Writes only shared state: HFehlText, HFehlKzSubEhtPruefenPers and the scratch pair
    ''' HEingabeDatumVonDate and HEingabeDatumBisDate. Those two scratch dates are overwritten by
    ''' every start/end comparison, so other code that shares them sees the last pair compared.
    ''' </summary>
    Public Sub SubEhtPruefenPers()

        Try
1230:       HFehlText = "Mieter-Nr. " & HEhtNr1 & "/" & HEhtNr2 & vbNewLine
            ' HFehlText is first reset to a header with the unit's numbers and a newline, and the
            ' flag starts as True. A run that passes every check therefore leaves True and a
            ' header-only text, and each failure adds exactly one message after the header.
            HFehlKzSubEhtPruefenPers = True

            '***  vom + bis der Personen prüfen

            If HEhtPers1aAnz > 0 And Not IsDate(HEhtPers1aBeg) Then
                ' A sub-period with a positive count needs a start date. For example,
                ' HEhtPers1aAnz = 2 with an empty or non-date HEhtPers1aBeg fails here. IsDate
                ' accepts any string the current culture can parse as a date.
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 1 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            ' Start and end are compared only when both parse as dates. A missing end is allowed
            ' at this point and is handled by the open-end checks below.
            If IsDate(HEhtPers1aBeg) And IsDate(HEhtPers1aEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers1aBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers1aEnd, Date)

                ' The comparison is strict, so a period that starts and ends on the same day
                ' passes. A start on the 10th with an end on the 5th of the same month fails.
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 1 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If
            ' Sub-period b repeats the a-checks with its own fields, so b can be filled without a
            ' and the reverse.
            If HEhtPers1bAnz > 0 And Not IsDate(HEhtPers1bBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Änderung der Personen 1 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers1bBeg) And IsDate(HEhtPers1bEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers1bBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers1bEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Änderung der Personen 1 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Fails only when a and b both have a count and neither has a valid end date, which
            ' would leave two open-ended periods side by side. If either one has an end date, or
            ' one count is zero, the check passes.
            If HEhtPers1aAnz > 0 And Not IsDate(HEhtPers1aEnd) Then
                If HEhtPers1bAnz > 0 And Not IsDate(HEhtPers1bEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 1 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Sub-period c gets the same start and order checks as a and b.
            If HEhtPers1cAnz > 0 And Not IsDate(HEhtPers1cBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Änderung der Personen 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers1cBeg) And IsDate(HEhtPers1cEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers1cBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers1cEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Änderung der Personen 1 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Same open-end rule for the pair b and c. The pair a and c is not checked, so a and c
            ' can both stay open if b has an end date or a zero count.
            If HEhtPers1bAnz > 0 And Not IsDate(HEhtPers1bEnd) Then
                If HEhtPers1cAnz > 0 And Not IsDate(HEhtPers1cEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Änderung der Personen 1 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' When HEhtVEnd holds a date, no used sub-period of group 1 may stay open, so each one
            ' with a positive count needs an end date. Without a date in HEhtVEnd, one open end
            ' per adjacent pair is allowed.
            If IsDate(HEhtVEnd) Then

                If HEhtPers1aAnz > 0 And Not IsDate(HEhtPers1aEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 1 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
                If HEhtPers1bAnz > 0 And Not IsDate(HEhtPers1bEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Änderung der Personen 1 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
                If HEhtPers1cAnz > 0 And Not IsDate(HEhtPers1cEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Änderung der Personen 1 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Group 2 repeats the group 1 sequence exactly: start date required per sub-period,
            ' end not before start, no two adjacent open ends, and all ends required when HEhtVEnd
            ' is a date.
            If HEhtPers2aAnz > 0 And Not IsDate(HEhtPers2aBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers2aBeg) And IsDate(HEhtPers2aEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers2aBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers2aEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If
            If HEhtPers2bAnz > 0 And Not IsDate(HEhtPers2bBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers2bBeg) And IsDate(HEhtPers2bEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers2bBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers2bEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Same rule for the pair a and b in group 2. Both must have counts above zero and
            ' invalid end dates to fail.
            If HEhtPers2aAnz > 0 And Not IsDate(HEhtPers2aEnd) Then
                If HEhtPers2bAnz > 0 And Not IsDate(HEhtPers2bEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            If HEhtPers2cAnz > 0 And Not IsDate(HEhtPers2cBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers2cBeg) And IsDate(HEhtPers2cEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers2cBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers2cEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            If HEhtPers2bAnz > 0 And Not IsDate(HEhtPers2bEnd) Then
                If HEhtPers2cAnz > 0 And Not IsDate(HEhtPers2cEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Group 2 end dates become required here, gated by the same HEhtVEnd date test as
            ' group 1.
            If IsDate(HEhtVEnd) Then

                If HEhtPers2aAnz > 0 And Not IsDate(HEhtPers2aEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
                If HEhtPers2bAnz > 0 And Not IsDate(HEhtPers2bEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
                If HEhtPers2cAnz > 0 And Not IsDate(HEhtPers2cEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Group 3 follows the identical sequence. Because every failure exits at once, group 3
            ' is checked only after groups 1 and 2 have passed completely.
            If HEhtPers3aAnz > 0 And Not IsDate(HEhtPers3aBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 3 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers3aBeg) And IsDate(HEhtPers3aEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers3aBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers3aEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If
            If HEhtPers3bAnz > 0 And Not IsDate(HEhtPers3bBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 3 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers3bBeg) And IsDate(HEhtPers3bEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers3bBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers3bEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' Open-end check for the group 3 pair a and b.
            If HEhtPers3aAnz > 0 And Not IsDate(HEhtPers3aEnd) Then
                If HEhtPers3bAnz > 0 And Not IsDate(HEhtPers3bEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            If HEhtPers3cAnz > 0 And Not IsDate(HEhtPers3cBeg) Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 3 fehlt !"
                HFehlKzSubEhtPruefenPers = False : Exit Sub
            End If
            If IsDate(HEhtPers3cBeg) And IsDate(HEhtPers3cEnd) Then
                HEingabeDatumVonDate = CType(HEhtPers3cBeg, Date)
                HEingabeDatumBisDate = CType(HEhtPers3cEnd, Date)

                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            If HEhtPers3bAnz > 0 And Not IsDate(HEhtPers3bEnd) Then
                If HEhtPers3cAnz > 0 And Not IsDate(HEhtPers3cEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

            ' The last block of checks. Reaching its end without an exit leaves
            ' HFehlKzSubEhtPruefenPers True.
            If IsDate(HEhtVEnd) Then

                If HEhtPers3aAnz > 0 And Not IsDate(HEhtPers3aEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
                If HEhtPers3bAnz > 0 And Not IsDate(HEhtPers3bEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
                If HEhtPers3cAnz > 0 And Not IsDate(HEhtPers3cEnd) Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 fehlt !"
                    HFehlKzSubEhtPruefenPers = False : Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Err.Erl reports the most recent numbered label reached before the exception, which
            ' here is the label on the header assignment.
            HSubFehlerText1 = "Fehler in der Routine " & "SubEhtPruefenPers !" & vbNewLine &
                                        "Fehlerzeile = " & Err.Erl
            ' SubFehlerMeldung presents the text that was just placed in HSubFehlerText1.
            SubFehlerMeldung()

            ' FileClose with no arguments closes every file opened with FileOpen, and End then
            ' terminates the whole application, so the caller never regains control after an
            ' exception.
            FileClose()
            End
        End Try

    End Sub

End Module
