' Builds display and print settings for a property-management program from module-wide variables
' set elsewhere. SubFontBsDruBilden turns stored font settings into fonts on sample labels of the
' start form. SubDruAnschriftWohBilden fills the address and heading strings for a unit's printed
' statement. SubEhtPruefenZ15 checks the five meter end readings of the current unit and leaves
' its result in a flag and a message text. Both Try blocks end the program after reporting an
' error.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Color
Imports System.Drawing
Imports System.Convert
Imports System.Windows.Forms
Partial Module H5PALLG2

    ''' <summary>
    ''' Builds each font from a trimmed name and size, then replaces it with a styled copy. When
    ''' neither bold nor italic is set, none of the three checks match, so the label keeps the
    ''' regular font.
    ''' </summary>
    Public Sub SubFontBsDruBilden()
        'Schriftarten am Bildschirm und Druck bereitstellen
        Try
            'Sub Font Bildschirm Felder-------------------------------------------
200:
            ' The numeric labels 200, 300, 330 and 440 mark the sections, so Err.Erl in the Catch
            ' can report which one was running.
            Dim TFont As New Font(VB.Trim(HSysBsFontNameFelder), HSysBsFontSizeFelder)

            HausMStart.LblBsFontFelder.Font = TFont
            ' The flag pairs are exclusive, so at most one of these blocks applies. New Font(font,
            ' style) keeps the face and size and only changes the style.
            If HSysBsFontBoldFelder = True And HSysBsFontItalicFelder = True Then
                HausMStart.LblBsFontFelder.Font = New Font(HausMStart.LblBsFontFelder.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If HSysBsFontBoldFelder = True And HSysBsFontItalicFelder = False Then
                HausMStart.LblBsFontFelder.Font = New Font(HausMStart.LblBsFontFelder.Font, FontStyle.Bold)
            End If
            If HSysBsFontBoldFelder = False And HSysBsFontItalicFelder = True Then
                HausMStart.LblBsFontFelder.Font = New Font(HausMStart.LblBsFontFelder.Font, FontStyle.Italic)
            End If
            '-----------------------------------------------------------------------
            'Sub Font Drucker FELDER-------------------------------------------
300:
            ' The standard print label and the bold print label below both start from the same
            ' stored print face and size.
            Dim DFont As New Font(VB.Trim(HSysDruFontName), HSysDruFontSize)

            HausMStart.LblDruSchriftFontStandard.Font = DFont
            If HSysDruFontBold = True And HSysDruFontItalic = True Then
                HausMStart.LblDruSchriftFontStandard.Font = New Font(HausMStart.LblDruSchriftFontStandard.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If HSysDruFontBold = True And HSysDruFontItalic = False Then
                HausMStart.LblDruSchriftFontStandard.Font = New Font(HausMStart.LblDruSchriftFontStandard.Font, FontStyle.Bold)
            End If
            If HSysDruFontBold = False And HSysDruFontItalic = True Then
                HausMStart.LblDruSchriftFontStandard.Font = New Font(HausMStart.LblDruSchriftFontStandard.Font, FontStyle.Italic)
            End If

330:
            ' The bold sample label ends up bold in every case. Italic is added only when
            ' HSysDruFontItalic is True, so the HSysDruFontBold flag does not change it.
            Dim FONT2 As New Font(VB.Trim(HSysDruFontName), HSysDruFontSize)

            HausMStart.LblDruSchriftFontBold.Font = FONT2
            If HSysDruFontBold = True And HSysDruFontItalic = True Then
                HausMStart.LblDruSchriftFontBold.Font = New Font(HausMStart.LblDruSchriftFontBold.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If HSysDruFontBold = True And HSysDruFontItalic = False Then
                HausMStart.LblDruSchriftFontBold.Font = New Font(HausMStart.LblDruSchriftFontBold.Font, FontStyle.Bold)
            End If
            If HSysDruFontBold = False And HSysDruFontItalic = True Then
                HausMStart.LblDruSchriftFontBold.Font = New Font(HausMStart.LblDruSchriftFontBold.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If HSysDruFontBold = False And HSysDruFontItalic = False Then
                HausMStart.LblDruSchriftFontBold.Font = New Font(HausMStart.LblDruSchriftFontBold.Font, FontStyle.Bold)
            End If
            '-----------------------------------------------------------------------
            'Menu Font
440:
            ' The menu size goes through ToSingle, unlike the field size above, so a stored value
            ' of another type is converted first.
            Dim TMFont As New Font(VB.Trim(HSysBsFontNameMenus), ToSingle(HSysBsFontSizeMenus))

            HausMStart.LblBsFontMenus.Font = TMFont
            If HSysBsFontBoldMenus = True And HSysBsFontItalicMenus = True Then
                HausMStart.LblBsFontMenus.Font = New Font(HausMStart.LblBsFontMenus.Font, FontStyle.Bold Or FontStyle.Italic)
            End If
            If HSysBsFontBoldMenus = True And HSysBsFontItalicMenus = False Then
                HausMStart.LblBsFontMenus.Font = New Font(HausMStart.LblBsFontMenus.Font, FontStyle.Bold)
            End If
            If HSysBsFontBoldMenus = False And HSysBsFontItalicMenus = True Then
                HausMStart.LblBsFontMenus.Font = New Font(HausMStart.LblBsFontMenus.Font, FontStyle.Italic)
            End If
            '-----------------------------------------------------------------------

        Catch ex As Exception

            ' The message names this routine and the last numbered section passed, for example 330
            ' if the bold print font failed.
            HSubFehlerText1 = "Fehler in der Routine SubFontBsDruBilden, Fehlerzeile = " & CStr(Err.Erl)

            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened with FileOpen before End stops
            ' the program.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Fills the left address block from the unit occupant's data and the right block from the
    ''' property and unit data.
    ''' </summary>
    Public Sub SubDruAnschriftWohBilden()

        'Anschrift Wohnung -----------------------OA
        HDruAnschriftLi1 = VB.Trim(HEhtName1)
        HDruAnschriftLi2 = VB.Trim(HEhtName2)
        HDruAnschriftLi3 = VB.Trim(HEhtStr)
        HZwAlphaFeld = VB.Trim(HEhtLand)
        ' The country is put in front only when FunAlphaFeldPruefen accepts it, for example "D -
        ' 12345 Ort". Otherwise the line is just postal code and town.
        If FunAlphaFeldPruefen(HZwAlphaFeld) Then
            HDruAnschriftLi4 = VB.Trim(HEhtLand) & " - " & HEhtPLZ & Space(1) & HEhtOrt
        Else
            HDruAnschriftLi4 = HEhtPLZ & Space(1) & HEhtOrt
        End If
        ' The trim removes the leading space left when the postal code is blank.
        HDruAnschriftLi4 = VB.Trim(HDruAnschriftLi4)
        'Anschrift Rechts oben:-----------------------------------
        HDruAnschriftObjNrRe1 = "Haus Nr. " & H6ObjNr.ToString()
        HDruAnschriftObjStrRe2 = VB.Trim(HObjStr)
        HDruAnschriftObjPLZOrtRe3 = HObjPLZ & Space(1) & VB.Trim(HObjOrt)

        ' The labels are padded to eight characters here and trimmed straight after. Any unit type
        ' above 3 is labelled "Einheit".
        Select Case HEhtArt
            Case 0
                HDruAnschriftEhtNr12LageRe4 = "Wohnung "
            Case 1
                HDruAnschriftEhtNr12LageRe4 = "Garage  "
            Case 2
                HDruAnschriftEhtNr12LageRe4 = "Stellpl."
            Case 3
                HDruAnschriftEhtNr12LageRe4 = "Gewerbe "
            Case Else
                HDruAnschriftEhtNr12LageRe4 = "Einheit"

        End Select
        HDruAnschriftEhtNr12LageRe4 = VB.Trim(HDruAnschriftEhtNr12LageRe4)
        ' For example, type 1, numbers 3 and 2 and position "EG" give "Garage Nr. 3/2 EG".
        HDruAnschriftEhtNr12LageRe4 = HDruAnschriftEhtNr12LageRe4 & " Nr. " & CStr(HEhtNr1) & "/" & CStr(HEhtNr2) & Space(1) & HEhtLage
        '-------------------------------------------------
        'Gesamttageszahl
        HDruAnschriftEhtNr12LageRe4 = VB.Trim(HDruAnschriftEhtNr12LageRe4)
        ' HObjAbrTT and the two date strings are joined as they are, without formatting.
        HDruAnschriftGesTageRe5 = "Gesamtabrechnungstage:" & HObjAbrTT
        HDruAnschriftIhrZeitrRe6 = "Ihr Zeitraum " & HWohAbrVonDatumString & "-" & HWohAbrBisDatumString

    End Sub

    ''' <summary>
    ''' Callers read HFehlKzSubEhtPruefenZ15 and HFehlText after the call. HFehlText is rebuilt each
    ''' time and starts with the unit numbers.
    ''' </summary>
    Public Sub SubEhtPruefenZ15()

250:
        Try

            'Prüft, ob die End Stände denn stimmten

            HFehlText = "Mieter-Nr. " & CStr(HEhtNr1) & "/" & CStr(HEhtNr2) & vbCrLf
            ' The flag starts as passed. The first failing meter sets it to False and exits, so
            ' only that meter is named in the text.
            HFehlKzSubEhtPruefenZ15 = True
            ' An end reading of 0 is skipped and counts as no reading yet. For example, start 500
            ' and end 480 fails, while start 500 and end 0 passes.
            If HEhtZ1End > 0 And HEhtZ1End < HEhtZ1Anf Then
                HFehlText = HFehlText & "Endstand des Zählers " & HObjKBezZ1 & " prüfen !"
                HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If
            If HEhtZ2End > 0 And HEhtZ2End < HEhtZ2Anf Then
                HFehlText = HFehlText & "Endstand des Zählers " & HObjKBezZ2 & " prüfen !"
                HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If
            If HEhtZ3End > 0 And HEhtZ3End < HEhtZ3Anf Then
                HFehlText = HFehlText & "Endstand des Zählers " & HObjKBezZ3 & " prüfen !"
                HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If
            If HEhtZ4End > 0 And HEhtZ4End < HEhtZ4Anf Then
                HFehlText = HFehlText & "Endstand des Zählers " & HObjKBezZ4 & " prüfen !"
                HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If
            If HEhtZ5End > 0 And HEhtZ5End < HEhtZ5Anf Then
                HFehlText = HFehlText & "Endstand des Zählers " & HObjKBezZ5 & " prüfen !"
                HFehlKzSubEhtPruefenZ15 = False
                Exit Sub
            End If

        Catch ex As Exception

            ' As in SubFontBsDruBilden, an error is reported, all files are closed and the program
            ' ends. The result flag is not set in this case.
            HSubFehlerText1 = "Fehler in der Routine SubEhtPruefenZ15 !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)

            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Module
