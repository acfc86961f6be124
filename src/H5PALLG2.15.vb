Option Strict Off
Option Explicit On

Partial Module H5PALLG2

    ''' <summary>
    ''' Checks the general fields of a unit record one rule at a time. The first rule that fails
    ''' appends its message to HFehlText, clears HFehlKzSubEhtPruefenAllg and leaves, so the text
    ''' holds the heading line and at most one message.
    ''' </summary>
    Public Sub SubEhtPruefenAllg()

        'Einheitenstammsatz prüfen - allgemeine Felder
        Try
100:        HFehlText = "Mieter-Nr. " & CStr(HEhtNr1) & "/" & CStr(HEhtNr2) & vbCrLf
            ' Starts as passed; only a failing check below sets it to False.
            HFehlKzSubEhtPruefenAllg = True

            If HEhtNr1 < 1 Or HEhtNr1 > 999 Then
                HFehlText = HFehlText & "Mieter-Nr. 1 muss zwischen 1 und 999 liegen !"
                HFehlKzSubEhtPruefenAllg = False : Exit Sub
            End If
            If HEhtNr2 < 0 Or HEhtNr2 > 99 Then
                HFehlText = HFehlText & "Mieter-Nr. 2 muss zwischen 0 und 99 liegen !"
                HFehlKzSubEhtPruefenAllg = False : Exit Sub
            End If
            If HEhtArt < 0 Or HEhtArt > 3 Then
                HFehlText = HFehlText & "Art der Einheit prüfen !"
                HFehlKzSubEhtPruefenAllg = False : Exit Sub
            End If
200:        If Trim(HEhtAlphaCode) = "" Then
                HFehlText = HFehlText & "Alpha-Code fehlt !"
                HFehlKzSubEhtPruefenAllg = False : Exit Sub
            End If
            If Not IsDate(HEhtVBeg) Then
                HFehlText = HFehlText & "Vertragsbeginn fehlt !"
                HFehlKzSubEhtPruefenAllg = False : Exit Sub
            End If
            ' A blank contract end is allowed. A filled one must be a date on or after the start,
            ' so equal dates pass.
            If Trim(HEhtVEnd) <> "" Then
                If Not IsDate(HEhtVEnd) Then
                    HFehlText = HFehlText & "Vertragsende prüfen !"
                    HFehlKzSubEhtPruefenAllg = False : Exit Sub
                End If
                ' Both values passed IsDate above, so neither CDate call can fail here.
                If CDate(HEhtVEnd) < CDate(HEhtVBeg) Then
                    HFehlText = HFehlText & "Vertragsende liegt vor dem Vertragsbeginn !"
                    HFehlKzSubEhtPruefenAllg = False : Exit Sub
                End If
            End If

        Catch ex As Exception

            ' Err.Erl reports the last numbered label reached, 100 or 200, and so tells which
            ' block failed.
            HSubFehlerText1 = "Fehler in der Routine SubEhtPruefenAllg !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)

            SubFehlerMeldung()
            ' FileClose without arguments closes every open file before End stops the program.
            FileClose()
            End
        End Try
    End Sub

End Module
