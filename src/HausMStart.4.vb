Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class HausMStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the start-up in a fixed order: program label and date, data folder, screen units and
    ''' window size, the system file, colours and fonts, layout, first-run files, then both lists.
    ''' The labels 10: to 90: exist so that Err.Erl in the handler reports the last label passed
    ''' before an exception. Any exception shows a message, closes every file opened with FileOpen,
    ''' and ends the program.
    ''' </summary>
    Private Sub HausMStart_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        Try
            ' The Activated handler repeats this assignment, so messages carry this form's label
            ' again after another form had set its own.
            HProgBez = HProgVer
            HTagesDatumTTMMJJJJ = Format(Today, "dd.MM.yyyy")
20:
            'Datenordner (C:\ProgramData\HausMDaten\), bei Bedarf anlegen
            If HausMDatenLw = "" Then
                ' The trailing backslash is required because every file name below is appended
                ' directly, as in HausMDatenLw & "H6DZALM".
                HausMDatenLw = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\HausMDaten\"
            End If
            HDirectoryInfoDaten = New System.IO.DirectoryInfo(HausMDatenLw)
            ' The folder has to exist before any of the file-opening routines below run.
            If HDirectoryInfoDaten.Exists = False Then HDirectoryInfoDaten.Create()
30:
            ' SubEinheitenBilden must run before the first HW/HH value is read. With both factors
            ' at 1 the window becomes at most 1200 x 760, clipped to the primary screen's working
            ' area.
            SubEinheitenBilden()
            Me.SetBounds(0, 0, Math.Min(Screen.PrimaryScreen.WorkingArea.Width, HW1000 + HW200), Math.Min(Screen.PrimaryScreen.WorkingArea.Height, HH700 + HH60))
40:
            'Systemdatei H6DSYSM
            SubSys6Open()
            ' A length of zero means the system file holds nothing yet, so SubSys6Form and
            ' SubSys6PutH run. Otherwise SubSys6GetH reads the stored contents.
            If LOF(DNr6Sys) = 0 Then
                SubSys6Form()
                SubSys6PutH()
            Else
                SubSys6GetH()
            End If
            ' DNr6Sys is released straight away, so any later use has to open the file again
            ' through SubSys6Open.
            FileClose(DNr6Sys)
50:
            SubFontBsDruBilden()
            ' Placed after the system-file block and SubFontBsDruBilden, so it uses the colour
            ' components in place by then.
            Me.BackColor = Color.FromArgb(HSysBsBackColorR, HSysBsBackColorG, HSysBsBackColorB)
            ' These hidden labels only carry colours and fonts. LblUeb1 copies its colours from
            ' the two logo labels, and SubBsFelderAkt copies fonts from the two font labels, so
            ' the labels must stay on the form even though they are never shown.
            LblFarbeGruenHMLogo.BackColor = Color.FromArgb(0, 119, 85)
            LblFarbeGelbHMLogo.BackColor = Color.FromArgb(255, 204, 0)
            LblFarbeGruenHMLogo.Visible = False
            LblFarbeGelbHMLogo.Visible = False
            LblFarbeGainsboro.Visible = False
            LblColorEnter.Visible = False
            LblColorLeave.Visible = False
            LblBsFontFelder.Visible = False
            LblBsFontMenus.Visible = False
            LblDruSchriftFontStandard.Visible = False
            LblDruSchriftFontBold.Visible = False
            WebBrowser1.Visible = False
            ButtonWebBrowser1Ende.Visible = False
            SubBsFelderAkt()
60:
            Me.Text = HProgVer & HVers1
            ' The layout is stacked from the top: each control's Top is the previous control's Top
            ' plus Height plus a gap. The next line therefore reads MenuStrip1's actual Height,
            ' not HH30.
            MenuStrip1.SetBounds(0, 0, Me.ClientSize.Width, HH30)
            MenuStrip2.SetBounds(0, MenuStrip1.Height, Me.ClientSize.Width, HH24)
            LblUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, Me.ClientSize.Width, HH24)
            LblUeb1.Text = "Verwaltung von Häusern, Mietern und Zahlungen"
            LblUeb1.BackColor = LblFarbeGelbHMLogo.BackColor
            LblUeb1.ForeColor = LblFarbeGruenHMLogo.BackColor
            LblAnwNr.SetBounds(0, LblUeb1.Top + LblUeb1.Height + HH12, HW600, HH24)
            LblAnwNr.Text = "Hausverwaltung"
            LblAnwNrHilfe.SetBounds(LblAnwNr.Left + LblAnwNr.Width, LblAnwNr.Top, HW18, HH24)
            ListViewAnwNr.SetBounds(0, LblAnwNr.Top + LblAnwNr.Height, HW600, HH75)
            LblObjNr.SetBounds(0, ListViewAnwNr.Top + ListViewAnwNr.Height + HH12, HW600, HH24)
            LblObjNr.Text = "gespeicherte Häuser"
            LblObjNrHilfe.SetBounds(LblObjNr.Left + LblObjNr.Width, LblObjNr.Top, HW18, HH24)
            ' The house list takes all client height left below its label, so it grows and shrinks
            ' with the window.
            ListViewObjNr.SetBounds(0, LblObjNr.Top + LblObjNr.Height, Me.ClientSize.Width, Me.ClientSize.Height - LblObjNr.Top - LblObjNr.Height)
            ' The browser covers everything from the heading down and stays hidden until needed.
            ' Its close button sits 126 units from the right edge and is 105 wide, which leaves a
            ' 21-unit margin.
            WebBrowser1.SetBounds(0, LblUeb1.Top, Me.ClientSize.Width, Me.ClientSize.Height - LblUeb1.Top)
            ButtonWebBrowser1Ende.SetBounds(Me.ClientSize.Width - HW126, LblUeb1.Top, HW105, HH30)
70:
            'Testversion
            If HTestVersionTF = False Then SubTestFalse()
80:
            'Dateien, die beim ersten Aufruf angelegt werden
            If Not System.IO.File.Exists(HausMDatenLw & "H6DZALM") Then
                ' Only on the first run, when H6DZALM is missing from the data folder, is it
                ' opened, closed and handed to SubZalNeueH6DZalDatei.
                SubZalOpen()
                FileClose(DNr6Zal)
                SubZalNeueH6DZalDatei()
            End If
            ' The account file must hold 99 records of 500 bytes, which is 49,500 bytes. A missing
            ' or shorter file is padded out to that size.
            If Not System.IO.File.Exists(HausMDatenLw & "H6DKTOM") OrElse FileLen(HausMDatenLw & "H6DKTOM") < 99 * 500 Then
                SubVKtoMOpen()
                ' The loop resumes after the last complete record, using integer division. A
                ' 1,200-byte file gives 1200 \ 500 = 2, so records 3 to 99 are written. The
                ' counter is the shared HVKtoSatzNr, not a local variable.
                For HVKtoSatzNr = CInt(LOF(DNrMVKto) \ 500) + 1 To 99
                    SubVKtoMForm()
                    SubVKtoMPutH()
                Next
                FileClose(DNrMVKto)
            End If
90:
            ' Both lists are filled last, once the data folder and files are in place.
            SubListViewAnwNrFuellen()
            SubListViewObjNrFuellen()
        Catch ex As Exception
            ' Err.Erl yields the last numeric label passed, such as 30 or 80, which narrows down
            ' the failing block. FileClose() without arguments closes all open file numbers before
            ' End stops the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub HausMStart_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'nach Rückkehr aus einem Programmteil wieder die eigene Bezeichnung für Meldungen
        HProgBez = HProgVer
    End Sub

    ''' <summary>
    ''' Keys.Enter (13) and Keys.Escape (27) are compared against the character code. Escape matches
    ''' an empty case and passes through unchanged.
    ''' </summary>
    Private Sub HausMStart_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:
        Try
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Escape
                Case System.Windows.Forms.Keys.Enter
                    ' Clearing the character and setting Handled stops Enter from being processed
                    ' further. The sent TAB then moves focus to the next control.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' HHUmr and HWUmr scale every height and width constant, and at 1 each HHn or HWn equals n.
    ''' CInt rounds halves to even, so a factor of 1.25 would give HH6 = CInt(7.5) = 8 but HH18 =
    ''' CInt(22.5) = 22.
    ''' </summary>
    Private Sub SubEinheitenBilden()
        'Bildschirmeinheiten für Höhe (HH..) und Weite (HW..), z.B. HH6 = 6
        HHUmr = 1
        HWUmr = 1
        HEins = CInt(HHUmr)
        HH3 = CInt(3 * HHUmr) : HH6 = CInt(6 * HHUmr) : HH9 = CInt(9 * HHUmr) : HH12 = CInt(12 * HHUmr)
        HH15 = CInt(15 * HHUmr) : HH18 = CInt(18 * HHUmr)
        HH21 = CInt(21 * HHUmr) : HH24 = CInt(24 * HHUmr) : HH27 = CInt(27 * HHUmr) : HH30 = CInt(30 * HHUmr)
        HH39 = CInt(39 * HHUmr) : HH45 = CInt(45 * HHUmr) : HH48 = CInt(48 * HHUmr)
        HH60 = CInt(60 * HHUmr) : HH66 = CInt(66 * HHUmr) : HH75 = CInt(75 * HHUmr) : HH120 = CInt(120 * HHUmr) : HH150 = CInt(150 * HHUmr)
        HH180 = CInt(180 * HHUmr) : HH300 = CInt(300 * HHUmr) : HH360 = CInt(360 * HHUmr) : HH400 = CInt(400 * HHUmr) : HH450 = CInt(450 * HHUmr)
        HH510 = CInt(510 * HHUmr) : HH540 = CInt(540 * HHUmr) : HH600 = CInt(600 * HHUmr) : HH650 = CInt(650 * HHUmr) : HH700 = CInt(700 * HHUmr)
        HW3 = CInt(3 * HWUmr) : HW6 = CInt(6 * HWUmr) : HW9 = CInt(9 * HWUmr) : HW18 = CInt(18 * HWUmr) : HW24 = CInt(24 * HWUmr)
        HW33 = CInt(33 * HWUmr) : HW45 = CInt(45 * HWUmr) : HW57 = CInt(57 * HWUmr) : HW75 = CInt(75 * HWUmr) : HW81 = CInt(81 * HWUmr)
        HW90 = CInt(90 * HWUmr) : HW105 = CInt(105 * HWUmr) : HW111 = CInt(111 * HWUmr) : HW126 = CInt(126 * HWUmr) : HW140 = CInt(140 * HWUmr) : HW150 = CInt(150 * HWUmr)
        HW165 = CInt(165 * HWUmr) : HW176 = CInt(176 * HWUmr) : HW200 = CInt(200 * HWUmr) : HW210 = CInt(210 * HWUmr) : HW240 = CInt(240 * HWUmr) : HW250 = CInt(250 * HWUmr)
        HW280 = CInt(280 * HWUmr) : HW290 = CInt(290 * HWUmr) : HW300 = CInt(300 * HWUmr) : HW315 = CInt(315 * HWUmr) : HW330 = CInt(330 * HWUmr) : HW350 = CInt(350 * HWUmr)
        HW360 = CInt(360 * HWUmr) : HW415 = CInt(415 * HWUmr) : HW440 = CInt(440 * HWUmr) : HW450 = CInt(450 * HWUmr) : HW480 = CInt(480 * HWUmr) : HW520 = CInt(520 * HWUmr) : HW570 = CInt(570 * HWUmr)
        HW600 = CInt(600 * HWUmr) : HW710 = CInt(710 * HWUmr) : HW740 = CInt(740 * HWUmr) : HW800 = CInt(800 * HWUmr) : HW900 = CInt(900 * HWUmr) : HW1000 = CInt(1000 * HWUmr)
    End Sub

    ''' <summary>
    ''' Menus take the font of LblBsFontMenus and every other listed control takes
    ''' LblBsFontFelder's. Changing those two labels and calling this again reapplies the fonts.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = LblBsFontMenus.Font
        MenuStrip2.Font = LblBsFontMenus.Font
        LblUeb1.Font = LblBsFontFelder.Font
        LblAnwNr.Font = LblBsFontFelder.Font
        LblObjNr.Font = LblBsFontFelder.Font
        ListViewAnwNr.Font = LblBsFontFelder.Font
        ListViewObjNr.Font = LblBsFontFelder.Font
        LblAnwNrHilfe.Font = LblBsFontFelder.Font
        LblObjNrHilfe.Font = LblBsFontFelder.Font
        LblTestUeb1.Font = LblBsFontFelder.Font
        LblTestUeb2.Font = LblBsFontFelder.Font
        LblTestBestellungINet.Font = LblBsFontFelder.Font
        LstTestAnzeige.Font = LblBsFontFelder.Font
        ButtonTestEndeOben.Font = LblBsFontFelder.Font
        ButtonWebBrowser1Ende.Font = LblBsFontFelder.Font
    End Sub

    ''' <summary>
    ''' Hides all controls that belong to the test display. Load calls it only when HTestVersionTF
    ''' is already False.
    ''' </summary>
    Private Sub SubTestFalse()
        HTestVersionTF = False
        LblTestUeb1.Visible = False
        LblTestUeb2.Visible = False
        LstTestAnzeige.Visible = False
        LblTestBestellungINet.Visible = False
        ButtonTestEndeOben.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. The sorter is cleared first so that added rows are not
    ''' sorted on insert. The Name column fills the width left after 18, 57 and 24 units, and the
    ''' last two zero-width columns hold hidden sort keys.
    ''' </summary>
    Private Sub SubListViewAnwNrFuellen()
        'Hausverwaltungen H6DANWM.001 - .099
10:
        Try
            ListViewAnwNr.Columns.Clear()
            ListViewAnwNr.Items.Clear()
            ListViewAnwNr.ListViewItemSorter = Nothing
            ListViewAnwNr.Columns.Add(vbNullString, HW18)
            ListViewAnwNr.Columns.Add("Nr.▲", HW57, HorizontalAlignment.Right)
            ListViewAnwNr.Columns.Add("Name", ListViewAnwNr.Width - HW18 - HW57 - HW24, HorizontalAlignment.Left)
            ListViewAnwNr.Columns.Add(vbNullString, 0)
            ListViewAnwNr.Columns.Add(vbNullString, 0)
20:
            ' File names come from Format(Z1, "000"), so 7 gives H6DANWM.007. Missing numbers are
            ' skipped, and each file is opened, read and closed before the next one, so DNr6Anw is
            ' reused.
            For Z1 = 1 To 99
                If Not System.IO.File.Exists(HausMDatenLw & "H6DANWM." & Format(Z1, "000")) Then Continue For
                H6AnwNr = Z1
                SubAnwOpen()
                SubAnwGetH()
                FileClose(DNr6Anw)
                LVItemAnwNr = ListViewAnwNr.Items.Add(vbNullString)
                HFunAnz1 = H6AnwNr
                LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnwNr.SubItems.Add(VB.Trim(HAnwName1) & Space(1) & VB.Trim(HAnwName2) & Space(1) & VB.Trim(HAnwName3) & Space(1) & VB.Trim(HAnwName4))
                ' A hidden key that grows as the number falls: number 1 gives 99 and number 99
                ' gives 1. Sorting on it reverses the number order.
                HFunAnz1 = 100 - H6AnwNr
                LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
                ' The hidden name key is built from the first two name parts only, through
                ' SubSortAlphaFeldAb.
                HSortAlphaFeldAbVorgabe = VB.Trim(HAnwName1) & Space(1) & VB.Trim(HAnwName2)
                SubSortAlphaFeldAb()
                LVItemAnwNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
            Next
30:
            ' The first row is selected only when at least one file was found.
            If ListViewAnwNr.Items.Count > 0 Then ListViewAnwNr.Items(0).Selected = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnwNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Friend, so other forms can refresh the house list. Columns 3, 5 and 8 to 13 have zero width
    ''' and hold sort keys. Files that are missing or zero-length are both skipped.
    ''' </summary>
    Friend Sub SubListViewObjNrFuellen()
        'Häuser H6D001.OBT - H6D999.OBT
10:
        Try
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing
            ListViewObjNr.Columns.Add(vbNullString, HW18)
            ListViewObjNr.Columns.Add("Nr.▲", HW57, HorizontalAlignment.Right)
            ListViewObjNr.Columns.Add("Straße", HW315, HorizontalAlignment.Left)
            ListViewObjNr.Columns.Add(vbNullString, 0)
            ListViewObjNr.Columns.Add("letzte Zahlung", HW140, HorizontalAlignment.Center)
            ListViewObjNr.Columns.Add(vbNullString, 0)
            ListViewObjNr.Columns.Add("letzte Sicherung", HW140, HorizontalAlignment.Center)
            ListViewObjNr.Columns.Add("letzte Abrechnung", HW140, HorizontalAlignment.Center)
            ' Adds columns 8 to 13, one for each of the six date keys written per row below.
            For Z1 = 8 To 13
                ListViewObjNr.Columns.Add(vbNullString, 0)
            Next
20:
            For Z1 = 1 To 999
                HDatei1 = Z1
                HDatei36 = FunDatei6Name(HDatei1)
                HFileInfoDaten = New System.IO.FileInfo(HausMDatenLw & HDatei36 & "OBT")
                If Not HFileInfoDaten.Exists Then Continue For
                If HFileInfoDaten.Length = 0 Then Continue For
                H6ObjNr = Z1
                SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)
30:
                LVItemObjNr = ListViewObjNr.Items.Add(vbNullString)
                HFunAnz1 = H6ObjNr
                LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemObjNr.SubItems.Add(VB.Trim(HObjStr))
                ' Hidden descending key, for example house 5 gives 995.
                HFunAnz1 = 1000 - H6ObjNr
                LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemObjNr.SubItems.Add(HObjlZahl)
                HSortAlphaFeldAbVorgabe = VB.Trim(HObjStr)
                SubSortAlphaFeldAb()
                LVItemObjNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                LVItemObjNr.SubItems.Add(HObjlSich)
                LVItemObjNr.SubItems.Add(HObjlNKAbr)
40:
                ' Columns 8 to 10 hold ascending keys for the three dates, counted as days since
                ' HDate1900. Columns 11 to 13 hold descending keys, counted as days until
                ' HDate2100. Any text that IsDate rejects gets HZwSortEndeString instead.
                For Each HDatum As String In {HObjlZahl, HObjlSich, HObjlNKAbr}
                    If IsDate(HDatum) Then
                        HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HDatum))
                        LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                    Else
                        LVItemObjNr.SubItems.Add(HZwSortEndeString)
                    End If
                Next
                ' This loop must take the dates in the same order as the previous one, so that
                ' columns 8+i and 11+i belong to the same date.
                For Each HDatum As String In {HObjlZahl, HObjlSich, HObjlNKAbr}
                    If IsDate(HDatum) Then
                        HNumI = DateDiff(DateInterval.Day, CDate(HDatum), HDate2100)
                        LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                    Else
                        LVItemObjNr.SubItems.Add(HZwSortEndeString)
                    End If
                Next
            Next
50:
            If ListViewObjNr.Items.Count > 0 Then ListViewObjNr.Items(0).Selected = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
