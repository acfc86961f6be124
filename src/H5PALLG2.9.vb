Imports System.IO
Partial Module H5PALLG2

    Public Sub SubEhtNeueH6DEhtDatei()
        '********************************************************************
        'Dieses Sub dient zum Aktualisieren der Ehtidiven H6D - Datei.
        'Es werden nur Sätze der SKZ "EHT61" in die Ehtidive H6D - Datei
        'geschrieben.
        '********************************************************************
        Try
100:
            '********************************************************************
            'erst Zwischendatei löschen, öffnen und alle Sätze des Ehts einlesen,
            'Sätze mit SKZ = "EHT61" jeweils in Zwischendatei schreiben.
            '********************************************************************
            Dim FH6DZwEht As New FileInfo(HausMDatenLw & "H6DZwEht.TMP")
            ' Delete the old intermediate file first. Opening a Random file does not shorten it,
            ' so records left over from an earlier, longer run would stay behind the new ones and
            ' be copied over the data file.
            If FH6DZwEht.Exists = True Then
                FH6DZwEht.Delete()
            End If
200:
            Dim DNRH6DZwEht As Short = FreeFile()
            ' The record length of 10000 must match the divisor used to count the records. Records
            ' must keep the same size in both files, or the copy will not line up.
            FileOpen(DNRH6DZwEht, HausMDatenLw & "H6DZwEht.TMP",
                OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, 10000)
            Dim HSatzSchreibZeile As Integer = 0
            '********************************************************************
            'eigentliche Ehtidive H6D - Datei einlesen und testen
            '********************************************************************
280:
            Dim FH6DEht As New FileInfo(HausMDatenLw & HDatei36 & "EHT")
            If FH6DEht.Exists = False Then
                MsgBox("Datei " & FH6DEht.FullName & " fehlt !")
                FileClose(DNRH6DZwEht)
                Exit Sub
            End If
            ' Whole records only: a file of 25000 bytes gives 2 records, and the trailing 5000
            ' bytes are ignored. An empty file gives 0, so the loop is skipped and the data file
            ' is replaced by an empty one.
            HEhtSatzAnz = Int(FH6DEht.Length / 10000)
            For HEhtSatzNr = 1 To HEhtSatzAnz
                Call SubEhtOpen()
                Call SubEhtGetH()
                FileClose(DNr6Eht)
                If HEhtSKZ = "EHT61" Then
                    HSatzSchreibZeile += 1
                    ' Kept records are numbered 1, 2, 3 … in their original order, so gaps left by
                    ' dropped records disappear.
                    FilePut(DNRH6DZwEht, H6DEhtSatz, HSatzSchreibZeile)
                End If
            Next HEhtSatzNr
            ' Close before the copy so all written records reach the disk and the file is not held
            ' open.
            FileClose(DNRH6DZwEht)
            '********************************************************************
            'Zwischendatei über Ehtidive H6D - Datei kopieren
            '********************************************************************
400:
            ' The overwrite flag replaces the data file in place. The intermediate file stays on
            ' disk until the next run deletes it.
            File.Copy((HausMDatenLw & "H6DZwEht.TMP"), (HausMDatenLw & HDatei36 & "EHT"), True)
            FH6DEht = New FileInfo(HausMDatenLw & HDatei36 & "EHT")
            '********************************************************************
        Catch excH5PALLG1 As Exception
            ' Err.Erl holds the last numeric label passed (100, 200, 280 or 400), so the message
            ' shows which step failed.
            HSubFehlerText1 = "Fehler in der Routine SubEhtNeueH6DEhtDatei !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            ' FileClose() with no argument closes every file opened with FileOpen. End then stops
            ' the whole program.
            FileClose()
            End
        End Try
    End Sub

    Public Sub SubDruVorbereitung()
        '*********************************************************************
        'Die drucktechnischen Größen berechnen.
        '*********************************************************************
100:
        Try
            '*********************************************************************
            'die Sys - H6D - Datei
            '*********************************************************************
            Call SubSys6Open()
            Call SubSys6GetH()
            FileClose(DNr6Sys)
            If HDruckenLandscape = False Then
                ' A4 in millimetres, 297 × 210. With the default margins (top 10, bottom 15, left
                ' 15, right 10), portrait gives a height of 272 and a width of 185. In landscape
                ' the sheet sides swap but each margin stays with its edge.
                HDruBlattHoeheGes = 297 - HSysDruRandOben - HSysDruRandUnten
                HDruBlattWeiteGes = 210 - HSysDruRandLinks - HSysDruRandRechts
            Else
                HDruBlattHoeheGes = 210 - HSysDruRandOben - HSysDruRandUnten
                HDruBlattWeiteGes = 297 - HSysDruRandLinks - HSysDruRandRechts
            End If
            '*********************************************************************
            'Startwerte festlegen
            '*********************************************************************
            XPos = HSysDruRandLinks
            ' Printing starts at the top-left corner inside the margins.
            YPos = HSysDruRandOben
            '*********************************************************************
            'die Zeilenhöhe festlegen, abhängig von der Schriftgröße !
            '*********************************************************************
            Dim HSchriftgroesse As Single = HausMStart.LblDruSchriftFontStandard.Font.Size
            ' Bands by font size: below 9, 9 to 9.59, 9.6 to 10, above 10. A size of 10 gives a
            ' line height of 4.58 and the date column at 160.
            If HSchriftgroesse < 9.0F Then
                XPosDatumSeite = 150
                HDruZeilenhoehe = 3.59
            ElseIf HSchriftgroesse >= 9.0F AndAlso HSchriftgroesse <= 9.59F Then
                XPosDatumSeite = 150
                HDruZeilenhoehe = 4.04
            ElseIf HSchriftgroesse >= 9.6F AndAlso HSchriftgroesse <= 10.0F Then
                XPosDatumSeite = 160
                HDruZeilenhoehe = 4.58
            ElseIf HSchriftgroesse > 10.0F Then
                XPosDatumSeite = 165
                HDruZeilenhoehe = 4.7
            End If
        Catch excH5PALLG2 As Exception
            HSubFehlerText1 = "Fehler in der Routine SubDruVorbereitung !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Public Sub SubFehlerMeldung()
        '*********************************************************************
        'bei Fehlern MsgBox aufrufen, dann in welchem Programmteil Fehler
        'aufgetreten und Programmabbruch.
        '*********************************************************************
        MsgBox("folgender Fehler ist aufgetreten:" & vbNewLine &
               HSubFehlerText1 & vbNewLine &
               Err.Description & vbNewLine &
               "Programmabbruch !",
               MsgBoxStyle.Critical, HProgBez)
        ' Clear the text so a later message does not repeat this routine's name. This routine only
        ' shows the message; the callers close files and end.
        HSubFehlerText1 = Nothing
    End Sub

    Public Sub SubZalNeueH6DZalDatei()
        '********************************************************************
        'Dieses Sub dient zum Aktualisieren der Zahlungsidiven H6D - Datei.
        'Es werden nur Sätze der SKZ "ZAL61" und "ZAL62" in die Zahlungsidiven
        'H6D - Datei geschrieben.
        '********************************************************************
        Try
            '********************************************************************
            'erst Zwischendatei löschen, öffnen und alle Sätze des Zahlungen einlesen,
            'Sätze mit SKZ = "ZAL61" oder "ZAL62" jeweils in Zwischendatei schreiben.
            '********************************************************************
            Dim FH6DZwZahl As New FileInfo(HausMDatenLw & "H6DZwZal.TMP")
            ' Delete the old intermediate file first. A Random open does not shorten an existing
            ' file, so stale records past the last one written would survive the copy.
            If FH6DZwZahl.Exists = True Then
                FH6DZwZahl.Delete()
            End If
            Dim HSatzNr As Integer
            Dim DNRH6DZwZahl As Short = FreeFile()
            ' The record length of 500 must match the divisor in the record count below.
            FileOpen(DNRH6DZwZahl, HausMDatenLw & "H6DZwZal.TMP",
                OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, 500)
            Dim HSatzSchreibZeile As Integer = 0
            '********************************************************************
            'eigentliche Zahlungsidive H6D - Datei einlesen und testen
            '********************************************************************
            Dim FH6DZahl As FileInfo
            ' FileLen throws when H6DZALM is missing. That lands in the Catch block and ends the
            ' program; there is no message and exit as in the EHT routine.
            HSatzNr = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
            For HZalSatzNr = 1 To HSatzNr
                Call SubZalOpen()
                Call SubZalGetH()
                FileClose(DNr6Zal)
                Select Case HZalSKZ
                    Case "ZAL61", "ZAL62"
                        HSatzSchreibZeile += 1
                        FilePut(DNRH6DZwZahl, H6DZalSatz, HSatzSchreibZeile)
                End Select
            Next HZalSatzNr
            FileClose(DNRH6DZwZahl)
            '********************************************************************
            'Zwischendatei über Zahlungsidive H6D - Datei kopieren
            '********************************************************************
            File.Copy((HausMDatenLw & "H6DZwZal.TMP"), (HausMDatenLw & "H6DZALM"), True)
            '********************************************************************
            'ist enthält die H6D-Zahlungsdatei keinen Satz, soll ein Satz angelegt
            'werden, der dann auch kopiert werden soll. Dazu beim ersten Aufruf des
            'Programms Herstellung H6D-Zahlungsdatei den Satz anlegen und kopieren,
            'so ist der Ablauf einfacher (bei der Endebuchung muss dann nicht stän-
            'dig geprüft werden ob ein Satz vorhanden ist oder nicht)!
            '********************************************************************
            FH6DZahl = New FileInfo(HausMDatenLw & "H6DZALM")
            ' Length 0 means no ZAL61 or ZAL62 record survived. Then exactly one record is written
            ' as number 1 into the new file.
            If FH6DZahl.Length = 0 Then
                Call SubZalOpen()
                Call SubZalForm()
                HZalSatzNr = 1
                Call SubZalPutH()
                FileClose(DNr6Zal)
            End If
        Catch excH5PALLG2 As Exception
            HSubFehlerText1 = "Fehler in der Routine SubZalNeueH6DZalDatei, " &
            "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Public Sub SubVKtoMForm()
        '********************************************************************
        'Die Vorlagedatei für die H6D - Datei aufbereiten.
        '********************************************************************
122:
        Try
            HVKtoSKZ = "KTO60"
            ' The text fields are filled with blanks of fixed width instead of being left empty.
            ' Keep these widths in step with the record fields.
            HVKtoKurz = Space(15)
            HVKtoVer = 0
            HVKtoAlt = 0
            HVKtoWPla = 0
            HVKtoMwStProz = 0
            HVKtoBem = Space(28)
            HVKtoFrei1 = Space(402)
        Catch excH5PALLG2 As Exception
            HSubFehlerText1 = "Fehler in der Routine SubVKtoMForm !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Only record numbers 1 to 99 are read. Any other number shows a message and returns with all
    ''' H-variables unchanged. The file DNrMVKto must already be open; this routine neither opens
    ''' nor closes it.
    ''' </summary>
    Public Sub SubVKtoMGetH()
        '*********************************************************************
        'Im Form des H5D - lesen der Fest - Datei die Datensätze in lesen und
        'auf die Variablen verteilen.
        '*********************************************************************
        If HVKtoSatzNr < 1 Or HVKtoSatzNr > 99 Then
            MsgBox("Fehler in der Routine SubVKtoMGetH, falsche Vorgabe !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
120:
        Try
            FileGet(DNrMVKto, H6DVKtoSatz, HVKtoSatzNr)
130:
            HVKtoSKZ = H6DVKtoSatz.VKtoSKZ
            HVKtoKurz = H6DVKtoSatz.VKtoKurz
140:
            HVKtoVer = H6DVKtoSatz.VKtoVer
            HVKtoAlt = H6DVKtoSatz.VKtoAlt
            HVKtoWPla = H6DVKtoSatz.VKtoWPla
            HVKtoMwStProz = H6DVKtoSatz.VKtoMwStProz
            HVKtoBem = H6DVKtoSatz.VKtoBem
            HVKtoFrei1 = H6DVKtoSatz.VKtoFrei1
        Catch excH5PALLG2 As Exception
            HSubFehlerText1 = "Fehler in der Routine SubVKtoMGetH !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Public Sub SubSortAlphaFeldAb()
        '*********************************************************************
        'von der Vorgabe jedes Zeichen umwandeln, sodass es der Vorgabe für
        'absteigende Sortierung entspricht. Grund: die PLS-Sortierung kann
        'nur nach einem Feld, in einem Feld aufsteigend und im anderen Feld
        'absteigend sortieren-simple Lösung, wie es früher bei DOS auf M-
        'Laufwerk möglich war.
        'Die Tabelle für die Umrechnung ist ein 2-dimensionales-Feld:
        'HSortAlphaFeld(37,1) für Vorgabewert
        'HSortAlphaFeld(37,2) für die Zuordnung
        'Die vorgesehenen Zeichen sind A-Z, 0-9 und Leerstelle
        '*********************************************************************
        'allgemeine Vorgaben treffen
10:
        Try
            Dim ICh As Short = 0
            Dim ICh2 As Short = 0
            '*********************************************************************
            'Prüfung, ob nur aufsteigend sortiert werden soll (evtl. Endevorgabewert)
            '*********************************************************************
30:
            '*********************************************************************
            'die vorgegebene Sortier - AlphaFeldAb überprüfen
            '*********************************************************************
            'zuerst normal prüfen, Sortierzeichen vorhanden oder nicht (mind. 1 Zeichen)
            HZwAlphaFeld = Trim(HSortAlphaFeldAbVorgabe)
            ' An input of only blanks or control characters gives the end string as the result and
            ' skips the conversion.
            If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                'vermutlich ist in der Sortier - Vorgabe nur eine Leerstelle vorhanden, d.h. es soll
                'absteigend sortiert werden; aufsteigend entspricht der Vorgabe mit Hochkommata (')
                HSortAlphaFeldAbAusgabe = HZwSortEndeString
                Exit Sub
            ElseIf Len(HSortAlphaFeldAbVorgabe) = 0 Then
                'ist die Sortiervorgabe leer, soll auch von vorne-also: aufsteigend sortiert werden
                HSortAlphaFeldAbVorgabe = HZwSortEndeString
                Exit Sub
            End If
            '*********************************************************************
            'Wandeln in Großbuchstaben; Sonderzeichen weglassen !!!
            '*********************************************************************
40:
            ' Upper case comes first, so lower-case umlauts are also caught by the replacements
            ' that follow. Each replacement keeps the length at one character per character.
            HSortAlphaFeldAbVorgabe = UCase(HSortAlphaFeldAbVorgabe)
            '*********************************************************************
            'Sonderzeichen ersetzen: Das sind Umlaute bzw. das ß (scharfes S)
            '*********************************************************************
45:
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("ß", "S")
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("Ä", "A")
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("Ö", "O")
            HSortAlphaFeldAbVorgabe = HSortAlphaFeldAbVorgabe.Replace("Ü", "U")
            '*********************************************************************
            'die Sortier-Zuordnung aufbereiten
            '*********************************************************************
55:
            Dim HSortAnzahlZD As Short = 37
            ' The bounds run 0 to 37 and 0 to 2. Row 0 and column 0 are never used; the table
            ' starts at 1.
            Dim HSortAlphaFeld(HSortAnzahlZD, 2) As String
            ' Letters are mirrored A↔Z, B↔Y … and digits 0↔9, 1↔8 …. Example: "AB12" becomes
            ' "ZY87". Characters not in the table, such as "-", pass through unchanged.
            HSortAlphaFeld(1, 1) = "A"
            HSortAlphaFeld(1, 2) = "Z"
            HSortAlphaFeld(2, 1) = "B"
            HSortAlphaFeld(2, 2) = "Y"
            HSortAlphaFeld(3, 1) = "C"
            HSortAlphaFeld(3, 2) = "X"
            HSortAlphaFeld(4, 1) = "D"
            HSortAlphaFeld(4, 2) = "W"
            HSortAlphaFeld(5, 1) = "E"
            HSortAlphaFeld(5, 2) = "V"
            HSortAlphaFeld(6, 1) = "F"
            HSortAlphaFeld(6, 2) = "U"
            HSortAlphaFeld(7, 1) = "G"
            HSortAlphaFeld(7, 2) = "T"
            HSortAlphaFeld(8, 1) = "H"
            HSortAlphaFeld(8, 2) = "S"
            HSortAlphaFeld(9, 1) = "I"
            HSortAlphaFeld(9, 2) = "R"
            HSortAlphaFeld(10, 1) = "J"
            HSortAlphaFeld(10, 2) = "Q"
            HSortAlphaFeld(11, 1) = "K"
            HSortAlphaFeld(11, 2) = "P"
            HSortAlphaFeld(12, 1) = "L"
            HSortAlphaFeld(12, 2) = "O"
            HSortAlphaFeld(13, 1) = "M"
            HSortAlphaFeld(13, 2) = "N"
            HSortAlphaFeld(14, 1) = "N"
            HSortAlphaFeld(14, 2) = "M"
            HSortAlphaFeld(15, 1) = "O"
            HSortAlphaFeld(15, 2) = "L"
            HSortAlphaFeld(16, 1) = "P"
            HSortAlphaFeld(16, 2) = "K"
            HSortAlphaFeld(17, 1) = "Q"
            HSortAlphaFeld(17, 2) = "J"
            HSortAlphaFeld(18, 1) = "R"
            HSortAlphaFeld(18, 2) = "I"
            HSortAlphaFeld(19, 1) = "S"
            HSortAlphaFeld(19, 2) = "H"
            HSortAlphaFeld(20, 1) = "T"
            HSortAlphaFeld(20, 2) = "G"
            HSortAlphaFeld(21, 1) = "U"
            HSortAlphaFeld(21, 2) = "F"
            HSortAlphaFeld(22, 1) = "V"
            HSortAlphaFeld(22, 2) = "E"
            HSortAlphaFeld(23, 1) = "W"
            HSortAlphaFeld(23, 2) = "D"
            HSortAlphaFeld(24, 1) = "X"
            HSortAlphaFeld(24, 2) = "C"
            HSortAlphaFeld(25, 1) = "Y"
            HSortAlphaFeld(25, 2) = "B"
            HSortAlphaFeld(26, 1) = "Z"
            HSortAlphaFeld(26, 2) = "A"
            HSortAlphaFeld(27, 1) = "0"
            HSortAlphaFeld(27, 2) = "9"
            HSortAlphaFeld(28, 1) = "1"
            HSortAlphaFeld(28, 2) = "8"
            HSortAlphaFeld(29, 1) = "2"
            HSortAlphaFeld(29, 2) = "7"
            HSortAlphaFeld(30, 1) = "3"
            HSortAlphaFeld(30, 2) = "6"
            HSortAlphaFeld(31, 1) = "4"
            HSortAlphaFeld(31, 2) = "5"
            HSortAlphaFeld(32, 1) = "5"
            HSortAlphaFeld(32, 2) = "4"
            HSortAlphaFeld(33, 1) = "6"
            HSortAlphaFeld(33, 2) = "3"
            HSortAlphaFeld(34, 1) = "7"
            HSortAlphaFeld(34, 2) = "2"
            HSortAlphaFeld(35, 1) = "8"
            HSortAlphaFeld(35, 2) = "1"
            HSortAlphaFeld(36, 1) = "9"
            HSortAlphaFeld(36, 2) = "0"
            HSortAlphaFeld(37, 1) = " "
            ' A blank maps to Z, the same as A, so a blank and an A are equal in the descending
            ' key.
            HSortAlphaFeld(37, 2) = "Z"
            '*********************************************************************
            'jetzt durchlaufen und Zeichen austauschen
            '*********************************************************************
            HSortAlphaFeldAbAusgabe = Nothing
            Dim HSortZeichen As String = Nothing
60:
            ' This converts the untrimmed input: the trimmed copy is used only for the check
            ' above. Leading and trailing blanks become Z as well.
            For ICh = 1 To Len(HSortAlphaFeldAbVorgabe)
                HSortZeichen = Mid(HSortAlphaFeldAbVorgabe, ICh, 1)
                For ICh2 = 1 To HSortAnzahlZD
                    If HSortZeichen = HSortAlphaFeld(ICh2, 1) Then
                        HSortZeichen = HSortAlphaFeld(ICh2, 2)
                        ' Stop at the first match. Otherwise the changed character is looked up
                        ' again further down the table: an A becomes Z at row 1 and then A again
                        ' at row 26.
                        Exit For
                    End If
                Next ICh2
                HSortAlphaFeldAbAusgabe &= HSortZeichen
            Next ICh
            '*********************************************************************
        Catch excH5PALLG2 As Exception
            HSubFehlerText1 = "Fehler in der Routine SubSortAlphaFeldAb() !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Public Function FunAlphaFeldPruefen(ByRef HZwAlphaFeld As String) As String
        '*********************************************************************
        'Übernimmt eine alphanumerischen Variable zurück:
        'True = Feld ist an sich gefüllt
        'False = Feld ist bei der FeldLength ohne Leerstellen
        'von li nach re laufen und Länge vom ersten u. auch vom letzten
        'Zeichen laut Ascii-Tabelle prüfen
        '*********************************************************************
60:
        Try
            ' The function is declared As String, so True and False are returned as their text
            ' form.
            FunAlphaFeldPruefen = True
62:
            Dim I As Integer
            Dim HZwLaufZaehl As Integer = 0
            Dim HZwLaufAsc As Integer = 0
70:
            ' Only characters with a code above 32 count as content. An empty string, or one of
            ' blanks and control characters only, gives False.
            For I = 1 To Len(HZwAlphaFeld)
                HZwLaufAsc = Asc(Mid(HZwAlphaFeld, I, 1))
                Select Case HZwLaufAsc
                    Case Is > 32
                        'Feld enthält Buchstaben oder Zahlen
                        HZwLaufZaehl += 1
                End Select
            Next I
            '*********************************************************************
            If HZwLaufZaehl = 0 Then
                'Feld ist leer
                FunAlphaFeldPruefen = False
            Else
                'Feld ist gefüllt :)
                FunAlphaFeldPruefen = True
            End If
        Catch excH5PALLG2 As Exception
            HSubFehlerText1 = "Fehler in der Routine FunAlphaFeldPruefen !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Function

    Public Sub SubSys6Form()
        '********************************************************************
        'Die Vorlagedatei für die H6D - Datei aufbereiten.
        '********************************************************************
120:
        Try
            HSysSKZ = "SYS61"
            HSysBsBackColorR = 0
            HSysBsBackColorG = 119
            HSysBsBackColorB = 85
            HSysBsFontNameListe = "Courier New"
            HSysBsFontSizeListe = 10
            HSysBsFontBoldListe = True
            HSysBsFontItalicListe = False
            '*********************************************************************
            '       Felder im Suchdialog in Abhängigkeit der Fensterbreite
            '*********************************************************************
            HSysBsFontNameFelder = "Arial"
            ' Every width band gives a size of 9 at present. At exactly 820 the first branch
            ' applies.
            Select Case HausMStart.Width
                Case Is <= 820
                    HSysBsFontSizeFelder = 9
                Case 820 To 1000
                    HSysBsFontSizeFelder = 9
                Case Is > 1000
                    HSysBsFontSizeFelder = 9
            End Select
            HSysBsFontBoldFelder = True
            HSysBsFontItalicFelder = False
            HSysBsFontNameHinweise = "Arial"
            HSysBsFontSizeHinweise = 9
            HSysBsFontBoldHinweise = False
            HSysBsFontItalicHinweise = False
            HSysDruFontName = "Arial"
            HSysDruFontSize = 10
            HSysDruFontBold = False
            HSysDruFontItalic = False
            ' Margins are in millimetres. SubDruVorbereitung subtracts them from the A4 sheet
            ' size.
            HSysDruRandLinks = 15
            HSysDruRandRechts = 10
            HSysDruRandUnten = 15
            HSysDruRandOben = 10
            HSysBsFontNameMenus = "Tahoma"
            '*********************************************************************
            '       Schriftgröße in Abhängigkeit der Fensterbreite
            '*********************************************************************
            Select Case HausMStart.Width
                ' Below 820 the size is 8, from 820 to 1400 it is 9, above 1400 it is 10. Each
                ' branch also updates the string copy so both stay equal.
                Case Is < 820
                    HSysBsFontSizeMenus = 8
                    HSysBsFontSizeStringMenus = HSysBsFontSizeMenus.ToString
                Case 820 To 1400
                    HSysBsFontSizeMenus = 9
                    HSysBsFontSizeStringMenus = HSysBsFontSizeMenus.ToString
                Case Is > 1400
                    HSysBsFontSizeMenus = 10
                    HSysBsFontSizeStringMenus = HSysBsFontSizeMenus.ToString
            End Select
            HSysBsFontBoldMenus = False
            HSysBsFontItalicMenus = False
            HSysDruLandScape = False
            '*********************************************************************
            'Zahlungsvorgabe
            '*********************************************************************
            HSysZahlDatum = Space(10)
            ' The payment preset starts blank and with zero amounts and numbers.
            HSysZahlText = Space(45)
            HSysZahlKtoNr = 0
            HSysZahlBetr = 0
            HSysZahlSatzNr = 0
            HSysZahlObjNr = 0
            '*********************************************************************
            'Freie Space
            '*********************************************************************
            HSysFrei1 = Space(3838)
        Catch excH5PALLG2 As Exception
            HSubFehlerText1 = "Fehler in der Routine SubSys6Form !" & vbNewLine &
                "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
End Module
