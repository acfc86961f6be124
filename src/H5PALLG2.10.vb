' Loads and saves the program's single settings record and up to 99 account records, each kept in
' its own random-access file under HausMDatenLw. Values move between each file's record structure
' and module-level variables whose names start with H. For settings, SubSys6Open opens the file,
' SubSys6GetH copies record 1 into the variables and SubSys6PutH writes them back to record 1; for
' accounts, SubVKtoMOpen and SubVKtoMPutH write at record HVKtoSatzNr. SubVKtoTLaden builds
' fixed-width label tables for distribution codes and caches every filled account in parallel
' arrays. On an unhandled exception, each routine reports its ZErl value through SubFehlerMeldung,
' closes all files and ends the program.
Imports System.Resources
Imports System.Reflection
Partial Module H5PALLG2
    ''' <summary>
    ''' Reads record 1 through the file number in DNr6Sys, so SubSys6Open must run first. Then it
    ''' normalizes the menu font size and the numeric column settings.
    ''' </summary>
    Public Sub SubSys6GetH()
        ' ZErl is raised in steps as each group of fields is copied, so the error text shows
        ' roughly how far the copy got. It is still 100 while FileGet runs.
        Dim ZErl As Int32 = 100
        Try
            ' FileGet fills the whole H6DSysSatz structure from record 1, and every following
            ' assignment copies out of that one snapshot.
            FileGet(DNr6Sys, H6DSysSatz, 1)
            ZErl = 120
            HSysSKZ = H6DSysSatz.SysSKZ
            HSysBsBackColorR = H6DSysSatz.SysScrBackColorR
            HSysBsBackColorG = H6DSysSatz.SysScrBackColorG
            HSysBsBackColorB = H6DSysSatz.SysScrBackColorB
            ZErl = 130
            HSysBsFontNameListe = H6DSysSatz.SysBsFontNameListe
            HSysBsFontSizeListe = H6DSysSatz.SysBsFontSizeListe
            HSysBsFontBoldListe = H6DSysSatz.SysBsFontBoldListe
            HSysBsFontItalicListe = H6DSysSatz.SysBsFontItalicListe
            ZErl = 140
            HSysBsFontNameFelder = H6DSysSatz.SysBsFontNameFelder
            HSysBsFontSizeFelder = H6DSysSatz.SysBsFontSizeFelder
            HSysBsFontBoldFelder = H6DSysSatz.SysBsFontBoldFelder
            HSysBsFontItalicFelder = H6DSysSatz.SysBsFontItalicFelder
            ZErl = 150
            HSysBsFontNameHinweise = H6DSysSatz.SysBsFontNameHinweise
            HSysBsFontSizeHinweise = H6DSysSatz.SysBsFontSizeHinweise
            HSysBsFontBoldHinweise = H6DSysSatz.SysBsFontBoldHinweise
            HSysBsFontItalicHinweise = H6DSysSatz.SysBsFontItalicHinweise
            ZErl = 160
            HSysDruFontName = H6DSysSatz.SysDruFontName
            HSysDruFontSize = H6DSysSatz.SysDruFontSize
            HSysDruFontBold = H6DSysSatz.SysDruFontBold
            HSysDruFontItalic = H6DSysSatz.SysDruFontItalic
            ZErl = 170
            HSysDruRandLinks = H6DSysSatz.SysDruRandLinks
            HSysDruRandRechts = H6DSysSatz.SysDruRandRechts
            HSysDruRandUnten = H6DSysSatz.SysDruRandUnten
            HSysDruRandOben = H6DSysSatz.SysDruRandOben
            ZErl = 180
            HSysBsFontNameMenus = H6DSysSatz.SysBsFontNameMenus
            HSysBsFontSizeStringMenus = H6DSysSatz.SysBsFontSizeStringMenus
            HSysBsFontBoldMenus = H6DSysSatz.SysBsFontBoldMenus
            HSysBsFontItalicMenus = H6DSysSatz.SysBsFontItalicMenus
            HSysDruLandScape = H6DSysSatz.SysDruLandScape

            ZErl = 200
            HSysZahlDatum = H6DSysSatz.SysZahlDatum
            HSysZahlText = H6DSysSatz.SysZahlText
            HSysZahlKtoNr = H6DSysSatz.SysZahlKtoNr
            HSysZahlBetr = H6DSysSatz.SysZahlBetr
            HSysZahlSatzNr = H6DSysSatz.SysZahlSatzNr
            HSysZahlObjNr = H6DSysSatz.SysZahlObjNr
            HSysFrei1 = H6DSysSatz.SysFrei1

            ZErl = 245
            ' The menu size is stored as text. A non-numeric value becomes 8, and any value
            ' outside 8 to 10 becomes 10, so "7" and "12" both end as 10, "9" stays 9 and "abc"
            ' ends as 8.
            If IsNumeric(HSysBsFontSizeStringMenus) = False Then
                HSysBsFontSizeMenus = 8
            Else
                HSysBsFontSizeMenus = CDec(HSysBsFontSizeStringMenus)
            End If
            If HSysBsFontSizeMenus < 8 Or HSysBsFontSizeMenus > 10 Then
                HSysBsFontSizeMenus = 10
            End If
            ' Each column setting that IsNumeric rejects is reset to 0 instead of being carried on
            ' as read.
            If IsNumeric(HSysZahlKtoNr) = False Then HSysZahlKtoNr = 0
            If IsNumeric(HSysZahlBetr) = False Then HSysZahlBetr = 0
            If IsNumeric(HSysZahlSatzNr) = False Then HSysZahlSatzNr = 0
            If IsNumeric(HSysZahlObjNr) = False Then HSysZahlObjNr = 0
        Catch ex As Exception
            ' An exception whose message starts with "Der dezimale" is handled by rebuilding the
            ' record. The file is closed and reopened under a new number, SubSys6Form runs,
            ' SubSys6PutH writes the current variables to record 1, and the file is closed again,
            ' so the caller gets back no open settings file.
            If Left(ex.Message, 12) = "Der dezimale" Then
                FileClose(DNr6Sys)
                SubSys6Open()
                SubSys6Form()
                SubSys6PutH()
                FileClose(DNr6Sys)
                Exit Sub
            End If
            HSubFehlerText1 = "Fehler in der Routine SubSys6GetH !" & vbCrLf _
                             & "Fehlerzeile = " & ZErl
            SubFehlerMeldung()
            ' Any other failure closes every open file and End stops the program, so no caller
            ' goes on with a partly copied set of variables.
            FileClose()
            End
        End Try
    End Sub
    '********************************************************************************************
    Public Sub SubSys6Open()
        Dim ZErl As Int32
        Try
            ZErl = 10
            ZErl = 20
            ' FreeFile returns an unused number on each call, so DNr6Sys is valid only until the
            ' file is closed. The record length 4096 must match the layout that FileGet and
            ' FilePut use for H6DSysSatz.
            DNr6Sys = FreeFile()
            ZErl = 30
            FileOpen(DNr6Sys, HausMDatenLw & "H6DSYSM", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, 4096)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubSys6Open !, Fehlerzeile = " & ZErl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '********************************************************************************************
    Public Sub SubSys6PutH()
        Dim ZErl As Int32 = 100
        Try
            ' The record is always stamped with "SYS61", whatever value was read into HSysSKZ.
            H6DSysSatz.SysSKZ = "SYS61"
            H6DSysSatz.SysScrBackColorR = HSysBsBackColorR
            H6DSysSatz.SysScrBackColorG = HSysBsBackColorG
            H6DSysSatz.SysScrBackColorB = HSysBsBackColorB

            H6DSysSatz.SysBsFontNameListe = HSysBsFontNameListe
            H6DSysSatz.SysBsFontSizeListe = HSysBsFontSizeListe
            H6DSysSatz.SysBsFontBoldListe = HSysBsFontBoldListe
            H6DSysSatz.SysBsFontItalicListe = HSysBsFontItalicListe

            H6DSysSatz.SysBsFontNameFelder = HSysBsFontNameFelder
            H6DSysSatz.SysBsFontSizeFelder = HSysBsFontSizeFelder
            H6DSysSatz.SysBsFontBoldFelder = HSysBsFontBoldFelder
            H6DSysSatz.SysBsFontItalicFelder = HSysBsFontItalicFelder

            H6DSysSatz.SysBsFontNameHinweise = HSysBsFontNameHinweise
            H6DSysSatz.SysBsFontSizeHinweise = HSysBsFontSizeHinweise
            H6DSysSatz.SysBsFontBoldHinweise = HSysBsFontBoldHinweise
            H6DSysSatz.SysBsFontItalicHinweise = HSysBsFontItalicHinweise

            H6DSysSatz.SysDruFontName = HSysDruFontName
            H6DSysSatz.SysDruFontSize = HSysDruFontSize
            H6DSysSatz.SysDruFontBold = HSysDruFontBold
            H6DSysSatz.SysDruFontItalic = HSysDruFontItalic

            H6DSysSatz.SysDruRandLinks = HSysDruRandLinks
            H6DSysSatz.SysDruRandRechts = HSysDruRandRechts
            H6DSysSatz.SysDruRandUnten = HSysDruRandUnten
            H6DSysSatz.SysDruRandOben = HSysDruRandOben

            H6DSysSatz.SysBsFontNameMenus = HSysBsFontNameMenus
            ' The numeric HSysBsFontSizeMenus is written back as text, the reverse of the parse in
            ' SubSys6GetH, so HSysBsFontSizeStringMenus itself is never saved.
            Dim sizemenusstring As String = CStr(HSysBsFontSizeMenus)
            H6DSysSatz.SysBsFontSizeStringMenus = sizemenusstring
            H6DSysSatz.SysBsFontBoldMenus = HSysBsFontBoldMenus
            H6DSysSatz.SysBsFontItalicMenus = HSysBsFontItalicMenus
            H6DSysSatz.SysDruLandScape = HSysDruLandScape

            ' This is the only change to ZErl here, so a failure in the copies above reports 100.
            ZErl = 134
            H6DSysSatz.SysZahlDatum = HSysZahlDatum
            H6DSysSatz.SysZahlText = HSysZahlText
            H6DSysSatz.SysZahlKtoNr = HSysZahlKtoNr
            H6DSysSatz.SysZahlBetr = HSysZahlBetr
            H6DSysSatz.SysZahlSatzNr = HSysZahlSatzNr
            H6DSysSatz.SysZahlObjNr = HSysZahlObjNr
            H6DSysSatz.SysFrei1 = HSysFrei1
            ' Overwrites record 1 of the file opened by SubSys6Open. The caller closes the file
            ' afterwards, as the rebuild path in SubSys6GetH does.
            FilePut(DNr6Sys, H6DSysSatz, 1)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubSys6PutH !" & vbCrLf _
                             & "Fehlerzeile = " & ZErl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '********************************************************************************************
    Sub SubVKtoMOpen()
        Dim ZErl As Int32 = 100
        Try
            ' Follows the same open pattern as SubSys6Open but for the account file with 500-byte
            ' records. DNrMVKto is then used by SubVKtoMPutH and closed by the caller.
            DNrMVKto = FreeFile()
            FileOpen(DNrMVKto, HausMDatenLw & "H6DKTOM", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, 500)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubVKtoMOpen !" & vbCrLf _
                             & "Fehlerzeile = " & ZErl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '********************************************************************************************
    Sub SubVKtoMPutH()
        Dim ZErl As Int32 = 100
        Try
            H6DVKtoSatz.VKtoSKZ = HVKtoSKZ
            H6DVKtoSatz.VKtoKurz = HVKtoKurz
            H6DVKtoSatz.VKtoVer = HVKtoVer
            H6DVKtoSatz.VKtoAlt = HVKtoAlt
            H6DVKtoSatz.VKtoWPla = HVKtoWPla
            H6DVKtoSatz.VKtoMwStProz = HVKtoMwStProz
            H6DVKtoSatz.VKtoBem = HVKtoBem
            H6DVKtoSatz.VKtoFrei1 = HVKtoFrei1
            ' Writes at HVKtoSatzNr, which the caller must set beforehand. SubVKtoTLaden sets it
            ' to the loop index, so the rewrite replaces the record just read.
            FilePut(DNrMVKto, H6DVKtoSatz, HVKtoSatzNr)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubVKtoMPutH !" & vbCrLf _
                             & "Fehlerzeile = " & ZErl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '********************************************************************************************
    Sub SubVKtoTLaden()
        Dim ZErl As Int32 = 100
        Try
            ' ReDim to 63 gives indices 0 to 63, and index 0 is never used. Every slot from 1 to
            ' 63 is first blanked to 33 or 8 spaces, so codes that are never assigned, such as 10
            ' to 14, still hold fixed-width text.
            ReDim TVerText(63)
            ReDim TVerTK8(63)
            Dim HZSpr As String = Nothing
            For ZVKto1 = 1 To 63
                TVerText(ZVKto1) = Space(33)
                TVerTK8(ZVKto1) = Space(8)
            Next ZVKto1
            TVerText(1) = "Aufteilung nach Wohnungsanzahl"
            TVerTK8(1) = "Wohnung "
            TVerText(2) = "Aufteilung nach Garagenanzahl"
            TVerTK8(2) = "Garagen "
            TVerText(3) = "Aufteilung nach QM-Fläche"
            TVerTK8(3) = "QM      "
            TVerText(4) = "Aufteilung nach Nutzfläche"
            TVerTK8(4) = "Nutzfl. "
            TVerText(5) = "Aufteilung nach Personen 1"
            TVerTK8(5) = "Person 1"
            TVerText(6) = "Aufteilung nach Personen 2"
            TVerTK8(6) = "Person 2"
            TVerText(7) = "Aufteilung nach Personen 3"
            TVerTK8(7) = "Person 3"
            TVerText(8) = "Aufteilung nach Prozentsatz 1"
            TVerTK8(8) = "Proz. 1 "
            TVerText(9) = "Aufteilung nach Prozentsatz 2"
            TVerTK8(9) = "Proz. 2 "
            ' Codes 15 to 26 and 61 to 63 are named after the HObjKBez variables as they stand at
            ' call time, so this table follows whatever object labels are set when the routine
            ' runs.
            TVerText(15) = "Aufteilung nach " & HObjKBezZus1
            TVerTK8(15) = HObjKBezZus1
            TVerText(16) = "Aufteilung nach " & HObjKBezZus2
            TVerTK8(16) = HObjKBezZus2
            TVerText(17) = "Aufteilung nach " & HObjKBezZus3
            TVerTK8(17) = HObjKBezZus3
            TVerText(18) = "Aufteilung nach " & HObjKBezZus4
            TVerTK8(18) = HObjKBezZus4
            TVerText(19) = "Aufteilung nach " & HObjKBezZus5
            TVerTK8(19) = HObjKBezZus5
            TVerText(20) = "Aufteilung nach " & HObjKBezZus6
            TVerTK8(20) = HObjKBezZus6
            TVerText(21) = "Aufteilung nach " & HObjKBezZus7
            TVerTK8(21) = HObjKBezZus7
            TVerText(22) = "Aufteilung nach " & HObjKBezZ1
            TVerTK8(22) = HObjKBezZ1
            TVerText(23) = "Aufteilung nach " & HObjKBezZ2
            TVerTK8(23) = HObjKBezZ2
            TVerText(24) = "Aufteilung nach " & HObjKBezZ3
            TVerTK8(24) = HObjKBezZ3
            TVerText(25) = "Aufteilung nach " & HObjKBezZ4
            TVerTK8(25) = HObjKBezZ4
            TVerText(26) = "Aufteilung nach " & HObjKBezZ5
            TVerTK8(26) = HObjKBezZ5
            TVerText(27) = "Manuelle Aufteilung der Ausgaben"
            TVerTK8(27) = "manuell "
            TVerText(28) = "Aufteilung nach Stellplätzen"
            TVerTK8(28) = "Stellpl."
            ' Codes 31 and 32 get only a description; their short label stays eight spaces.
            TVerText(31) = "Zahlungen Mieter für Vorjahr"
            TVerText(32) = "Zahlungen Mieter für Abr.-Jahr"
            TVerText(40) = "ohne Aufteilung der Beträge"
            TVerTK8(40) = "ohne Auf"
            TVerText(61) = "Aufteilung nach " & HObjKBezZ123
            TVerTK8(61) = HObjKBezZ123
            TVerText(62) = "Aufteilung nach " & HObjKBezZ234
            TVerTK8(62) = HObjKBezZ234
            TVerText(63) = "Aufteilung nach " & HObjKBezZ345
            TVerTK8(63) = HObjKBezZ345

            ' Forces every entry to exactly 33 or 8 characters. "Aufteilung nach QM-Fläche" has 25
            ' characters and gets 8 spaces appended, while a label longer than 8 characters is cut
            ' to its first 8. A label that is Nothing has length 0 and becomes 8 spaces.
            For ZVKto1 = 1 To 63
                HZSpr = TVerText(ZVKto1)
                If Len(HZSpr) < 33 Then
                    HZSpr &= Space(33 - Len(HZSpr))
                    TVerText(ZVKto1) = HZSpr
                End If
                ' At most one of the two tests can change a value, because the second test sees
                ' the already padded text.
                If Len(HZSpr) > 33 Then
                    HZSpr = Left(HZSpr, 33)
                    TVerText(ZVKto1) = HZSpr
                End If
                HZSpr = TVerTK8(ZVKto1)
                If Len(HZSpr) < 8 Then
                    HZSpr &= Space(8 - Len(HZSpr))
                    TVerTK8(ZVKto1) = HZSpr
                End If
                If Len(HZSpr) > 8 Then
                    HZSpr = Left(HZSpr, 8)
                    TVerTK8(ZVKto1) = HZSpr
                End If
            Next ZVKto1
            '--------------------------------------------------------------------------------------------------
            ReDim TVKto51(99)
            ReDim TVKtoKurz(99)
            ReDim TVKtoVer(99)
            ReDim TVKtoMwStProz(99)
            ReDim TVKtoBem(99)

            ' Stays False unless at least one filled account is cached below.
            HTVKtoGeladen = False
            ' For each of the 99 record numbers, the loop sets HVKtoSatzNr, opens the file, reads
            ' through SubVKtoMGetH and closes the file again. Both the read and any rewrite
            ' therefore address the same record.
            For IndVKtoAnf = 1 To 99
                HVKtoSatzNr = IndVKtoAnf
                SubVKtoMOpen()
                SubVKtoMGetH()
                FileClose(DNrMVKto)
                ' Any marker other than "KTO61", including "KTO60", leaves the slot marked as
                ' unused.
                If HVKtoSKZ = "KTO60" Then
                    TVKto51(IndVKtoAnf) = False
                ElseIf HVKtoSKZ = "KTO61" Then
                    ' Satz gefüllt
                    Select Case HVKtoVer
                        ' Accounts with code 30, 33, 48 or 49 are not cached. The user is told,
                        ' the record is rebuilt through SubVKtoMForm and written back at the same
                        ' number, and the GoTo skips the caching lines.
                        Case 30, 33, 48, 49
                            HZSpr = "Hinweis für die Umstellung auf die Version HausM.3.0 :"
                            HZSpr = HZSpr & vbCrLf & vbCrLf & "Das HausM-Konto Nr. " & IndVKtoAnf _
                                    & Space(2) & HVKtoKurz & " wird gelöscht einschl. der Zahlungen für dieses Konto."
                            MsgBox(HZSpr, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                            SubVKtoMOpen()
                            SubVKtoMForm()
                            SubVKtoMPutH()
                            FileClose(DNrMVKto)
                            TVKto51(IndVKtoAnf) = False
                            GoTo LESEVKTOENDE
                    End Select
                    ' The parallel arrays share the record number as index, and TVKto51 tells
                    ' which of the other entries are valid.
                    TVKto51(IndVKtoAnf) = True
                    TVKtoKurz(IndVKtoAnf) = HVKtoKurz
                    TVKtoVer(IndVKtoAnf) = HVKtoVer
                    TVKtoMwStProz(IndVKtoAnf) = HVKtoMwStProz
                    TVKtoBem(IndVKtoAnf) = HVKtoBem
                    HTVKtoGeladen = True
                Else
                    TVKto51(IndVKtoAnf) = False
                End If
LESEVKTOENDE:
            Next IndVKtoAnf

            ' Mehrwertsteuer für Zahlungen ermitteln
            HVKtoMwStProzAllg = 0
            ' HVKtoMwStProzAllg takes the MwStProz of the lowest-numbered cached account with code
            ' 32. If there is no such account, it stays 0.
            For IndVKtoAnf = 1 To 99
                If TVKto51(IndVKtoAnf) Then
                    If TVKtoVer(IndVKtoAnf) = 32 Then
                        HVKtoMwStProzAllg = TVKtoMwStProz(IndVKtoAnf)
                        Exit For
                    End If
                End If
            Next IndVKtoAnf
        Catch ex As Exception
            ' ZErl never changes in this routine, so the message always reports 100.
            HSubFehlerText1 = "Fehler in der Routine SubVKtoTLaden !" & vbCrLf _
                             & "Fehlerzeile = " & ZErl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub


End Module
