Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key (Verarbeitungsart) of each entry of CboVKto1Ver, in the order of the entries.
    ''' </summary>
    Private TVKto1VerSchl As New List(Of Short)

    ''' <summary>
    ''' Size, colours, icon and menu texts come from the main window, as in H5PAnw_Load; then the
    ''' account list and the Verarbeitungsart combo box are filled, and the first account is shown.
    ''' </summary>
    Private Sub H5PVKto1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
120:    On Error GoTo Fehler_Renamed
        ' Any error below jumps to Fehler_Renamed, which reports it and then ends the whole
        ' program, so Load never returns with a half-built form.
        Me.ForeColor = HausMStart.ForeColor
        Me.BackColor = HausMStart.BackColor
        Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
        ' KeyPreview lets H5PVKto1_KeyPress see each key before the focused field does; both the
        ' unsaved-input count and the Enter-to-Tab step depend on it.
        Me.KeyPreview = True
        ' Fonts are set before any text or bounds; the Ansicht font menu items run SubBsFelderAkt
        ' again after a change.
        SubBsFelderAkt()

        'Menüpunkte:
        MnuSt.Text = HausMStart.MnuSt.Text
        ' Every menu item takes the text of the item of the same name on HausMStart, so both
        ' windows show the same wording.
        MnuStObj.Text = HausMStart.MnuStObj.Text
        MnuStVKto.Text = HausMStart.MnuStVKto.Text
        MnuStEht.Text = HausMStart.MnuStEht.Text
        MnuStAnw.Text = HausMStart.MnuStAnw.Text
        MnuStAnz.Text = HausMStart.MnuStAnz.Text
        MnuStTermigO.Text = HausMStart.MnuStTermigO.Text
        MnuStWordgO.Text = HausMStart.MnuStWordgO.Text
        MnuBuch.Text = HausMStart.MnuBuch.Text
        MnuBuchZahl.Text = HausMStart.MnuBuchZahl.Text
        MnuBuchLoe.Text = HausMStart.MnuBuchLoe.Text
        MnuAus.Text = HausMStart.MnuAus.Text
        MnuJourAlle.Text = HausMStart.MnuJourAlle.Text
        MnuJourHaus.Text = HausMStart.MnuJourHaus.Text
        MnuAusEinz.Text = HausMStart.MnuAusEinz.Text
        MnuAusObjAu.Text = HausMStart.MnuAusObjAu.Text
        MnuAusEinUeb.Text = HausMStart.MnuAusEinUeb.Text
        MnuAusVorSt.Text = HausMStart.MnuAusVorSt.Text
        MnuAusMWSt.Text = HausMStart.MnuAusMwSt.Text
        MnuAbr.Text = HausMStart.MnuAbr.Text
        MnuAbrManA.Text = HausMStart.MnuAbrManA.Text
        MnuAbrAbr.Text = HausMStart.MnuAbrAbr.Text
        MnuSich.Text = HausMStart.MnuSich.Text
        MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
        MnuSichSich2.Text = HausMStart.MnuSichSich2.Text

        ' Both strips take the main window's exact bounds, and the heading label and input row
        ' below are placed from their heights.
        MenuStrip1.SetBounds(HausMStart.MenuStrip1.Left, HausMStart.MenuStrip1.Top, HausMStart.MenuStrip1.Width, HausMStart.MenuStrip1.Height)
        MenuStrip2.SetBounds(HausMStart.MenuStrip2.Left, HausMStart.MenuStrip2.Top, HausMStart.MenuStrip2.Width, HausMStart.MenuStrip2.Height)
        MenuStrip1.BackColor = HausMStart.MenuStrip1.BackColor
        MenuStrip2.BackColor = HausMStart.MenuStrip1.BackColor
        ' MnuSt alone gets the yellow logo colour, marking the Stammdaten menu as the one this
        ' screen belongs to; H5PVorSt does the same with MnuAus.
        MnuSt.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
        MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
        MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
        MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
        MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
        MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

        ' The caption of this form's message boxes.
        HProgBez = HProgVer & HausMStart.MnuStVKto.Text
        ' HProgBez has to be set before SubMeTextProgBezAnw, because the form title is taken from
        ' HMeTextProgBezAnw as that call leaves it.
        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Me.Icon = HausMStart.Icon

130:
        ' The heading starts HH6 below the two menu strips stacked on top of each other and is as
        ' wide as MenuStrip2.
        LblVKto1Ueb1.SetBounds(0, MenuStrip1.Height + MenuStrip2.Height + HH6, MenuStrip2.Width, HH24)
        LblVKto1Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
        LblVKto1Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
        LblVKto1Ueb1.Text = "Hier erfassen Sie die HausM-Konten Nr. 1 - 99, sie gelten für alle Häuser."

        ' The list fills the columns; the input row above it uses the same column widths, so each
        ' field stands over its column (its "?" in the column's last HW18).
        SubListViewVKtoNrFuellen()
        ' The list must be filled before this point: its fill creates the columns whose widths the
        ' input row reads, and Columns(1) to Columns(5) would not exist otherwise. The row starts
        ' HH12 below the heading.
        Dim HTop As Integer = LblVKto1Ueb1.Top + LblVKto1Ueb1.Height + HH12
        ' Each field starts where the one before it ends (Left + Width), so the row lines up with
        ' the columns only while the widths set in SubListViewVKtoNrFuellen stay as they are.
        TxtVKto1Markierung.SetBounds(0, HTop, ListViewVKtoNr.Columns(0).Width, HH24)
        TxtVKto1Nr.SetBounds(TxtVKto1Markierung.Left + TxtVKto1Markierung.Width, HTop, ListViewVKtoNr.Columns(1).Width, HH24)
        ' Worked example: column 2 is HW165 wide, so TxtVKto1Kurz gets HW165 − HW18 and
        ' LblVKto1KurzHilfe the last HW18, together exactly the column.
        TxtVKto1Kurz.SetBounds(TxtVKto1Nr.Left + TxtVKto1Nr.Width, HTop, ListViewVKtoNr.Columns(2).Width - HW18, HH24)
        LblVKto1KurzHilfe.SetBounds(TxtVKto1Kurz.Left + TxtVKto1Kurz.Width, HTop, HW18, HH24)
        CboVKto1Ver.SetBounds(LblVKto1KurzHilfe.Left + LblVKto1KurzHilfe.Width, HTop, ListViewVKtoNr.Columns(3).Width - HW18, HH24)
        LblVKto1VerHilfe.SetBounds(CboVKto1Ver.Left + CboVKto1Ver.Width, HTop, HW18, HH24)
        TxtVKto1MwSt.SetBounds(LblVKto1VerHilfe.Left + LblVKto1VerHilfe.Width, HTop, ListViewVKtoNr.Columns(4).Width - HW18, HH24)
        LblVKto1MwStHilfe.SetBounds(TxtVKto1MwSt.Left + TxtVKto1MwSt.Width, HTop, HW18, HH24)
        TxtVKto1Bem.SetBounds(LblVKto1MwStHilfe.Left + LblVKto1MwStHilfe.Width, HTop, ListViewVKtoNr.Columns(5).Width - HW18, HH24)
        LblVKto1BemHilfe.SetBounds(TxtVKto1Bem.Left + TxtVKto1Bem.Width, HTop, HW18, HH24)

        ' The list sits HH6 below the input row, HH360 high and as wide as MenuStrip2.
        ListViewVKtoNr.SetBounds(0, HTop + HH24 + HH6, MenuStrip2.Width, HH360)

        ' Both buttons sit HH18 under the list, HW18 apart, and the save label follows to their
        ' right.
        ButtonVKto1Abbruch.SetBounds(HW9, ListViewVKtoNr.Top + ListViewVKtoNr.Height + HH18, HW200, HH30)
        ButtonVKto1Sp.SetBounds(ButtonVKto1Abbruch.Left + ButtonVKto1Abbruch.Width + HW18, ButtonVKto1Abbruch.Top, HW200, HH30)
        ButtonVKto1Abbruch.BackColor = HausMStart.LblColorLeave.BackColor
        ButtonVKto1Sp.BackColor = HausMStart.LblColorLeave.BackColor
        LblVKto1SpEnde.SetBounds(ButtonVKto1Sp.Left + ButtonVKto1Sp.Width + HW18, ButtonVKto1Sp.Top, HW280, HH30)
        LblVKto1SpEnde.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
        LblVKto1SpEnde.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
        ' The save label shows only after a save; the KeyPress handler and SubVKto1BildschirmLoe
        ' hide it again.
        LblVKto1SpEnde.Visible = False

140:
        ' Verarbeitungsarten: every key that SubVKtoTLaden (run by the list fill) gives a text.
        CboVKto1Ver.Items.Clear()
        ' The combo and TVKto1VerSchl are cleared and filled together, so combo index i always
        ' maps to key TVKto1VerSchl(i). Example: texts at keys 1 and 3 with key 2 blank give index
        ' 0 → key 1 and index 1 → key 3.
        TVKto1VerSchl.Clear()
        ' Keys start at 1, so entry 0 of TVerText is never offered; texts that are empty or only
        ' blanks are skipped.
        For Z5 As Short = 1 To UBound(TVerText)
            If VB.Trim(TVerText(Z5)) <> vbNullString Then
                CboVKto1Ver.Items.Add(VB.Trim(TVerText(Z5)))
                TVKto1VerSchl.Add(Z5)
            End If
        Next

        ' Nothing has been typed yet. A single blank in HVKto1ErfAend is neither "E" nor "A", so
        ' ButtonVKto1Sp_Click refuses to save until a mode is set; SubVKto1LesenAnzeigen sets "A".
        ZKeyPress = 0
        HVKto1ErfAend = Space(1)
        ' With no account stored, the form stays open with an empty input row after the message.
        If ListViewVKtoNr.Items.Count = 0 Then
            MsgBox("Die Stammdaten für die HausM-Konten fehlen !" & vbNewLine & "nur Aufruf " & MnuVKto1Erf.Text & " möglich!", MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If
        ' Selecting the first row is the last step, so the combo and the input row are complete
        ' before anything reacting to the selection runs.
        ListViewVKtoNr.Items(0).Selected = True
        Exit Sub

Fehler_Renamed:
        ' Err.Erl gives the last numbered label passed before the error (120, 130 or 140 here),
        ' which tells which block failed.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        ' FileClose without arguments closes every file opened with FileOpen before End stops the
        ' program.
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Menus take the font of LblBsFontMenus; the heading, list, input fields, buttons and save
    ''' label take the font of LblBsFontFelder.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        LblVKto1Ueb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewVKtoNr.Font = HausMStart.LblBsFontFelder.Font
        TxtVKto1Nr.Font = HausMStart.LblBsFontFelder.Font
        TxtVKto1Kurz.Font = HausMStart.LblBsFontFelder.Font
        CboVKto1Ver.Font = HausMStart.LblBsFontFelder.Font
        TxtVKto1MwSt.Font = HausMStart.LblBsFontFelder.Font
        TxtVKto1Bem.Font = HausMStart.LblBsFontFelder.Font
        ButtonVKto1Abbruch.Font = HausMStart.LblBsFontFelder.Font
        ButtonVKto1Sp.Font = HausMStart.LblBsFontFelder.Font
        LblVKto1SpEnde.Font = HausMStart.LblBsFontFelder.Font
    End Sub

    ''' <summary>
    ''' Lists every account of H6DKTOM. Columns 0 to 5 are shown, columns 6 to 10 have zero width
    ''' and hold the descending sort keys that ListViewVKtoNr_ColumnClick uses.
    ''' </summary>
    Private Sub SubListViewVKtoNrFuellen()
        ' Any exception here reports the last numbered label and ends the program.
        Try
120:        ListViewVKtoNr.Columns.Clear()
            ListViewVKtoNr.Items.Clear()
            ' Without a sorter the rows stay in the order they are added, which is ascending
            ' account number.
            ListViewVKtoNr.ListViewItemSorter = Nothing
            ListViewVKtoNr.Columns.Add(Nothing, HW18, HorizontalAlignment.Center)
            ' The ▲ in this header matches that ascending order of the rows.
            ListViewVKtoNr.Columns.Add("Nr.▲", HW45, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW165, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW290, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("MwSt. %", HW90, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Bemerkung", HW250, HorizontalAlignment.Left)
            ' The five hidden columns 6 to 10 carry the descending keys of columns 1 to 5 in the
            ' same order: 6 for the number, 7 short name, 8 Verarbeitungsart, 9 rate, 10 remark.
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
150:        SubVKtoTLaden()
            ' The account number is the index into the tables, 1 to 99; a number whose TVKto51
            ' entry is False gets no row.
            For IndVKtoAnf = 1 To 99
                If TVKto51(IndVKtoAnf) = False Then
                    Continue For
                End If
                ' Column 0 stays empty in each row.
                LVItemVKtoNr = ListViewVKtoNr.Items.Add("")
                HFunAnz1 = IndVKtoAnf
                LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemVKtoNr.SubItems.Add(Trim(TVKtoKurz(IndVKtoAnf)))
                ' The row shows the Verarbeitungsart text for the stored key, not the key itself.
                HVKtoVer = TVKtoVer(IndVKtoAnf)
                LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer))
                HNumD = TVKtoMwStProz(IndVKtoAnf)
                LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                LVItemVKtoNr.SubItems.Add(TVKtoBem(IndVKtoAnf))
160:
                ' Descending keys: 100 - number, the names turned by SubSortAlphaFeldAb, 99 - rate.
                HFunAnz1 = (100 - IndVKtoAnf)
                ' 100 − number turns a higher number into a smaller key: account 5 gives 95,
                ' account 12 gives 88, so ascending keys put 12 first.
                LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                ' Each text is put into HSortAlphaFeldAbVorgabe, SubSortAlphaFeldAb is run, and
                ' HSortAlphaFeldAbAusgabe is read at once, before the next call reuses these
                ' fields.
                HSortAlphaFeldAbVorgabe = Trim(TVKtoKurz(IndVKtoAnf))
                SubSortAlphaFeldAb()
                LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(TVerText(HVKtoVer))
                SubSortAlphaFeldAb()
                LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                ' 99 − rate does the same for the rate: 19 gives 80 and 7 gives 92, so the higher
                ' rate sorts first.
                HNumD = 99 - TVKtoMwStProz(IndVKtoAnf)
                LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                HSortAlphaFeldAbVorgabe = Trim(TVKtoBem(IndVKtoAnf))
                SubSortAlphaFeldAb()
                LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Me.Name +
                    ".SubListViewVKtoNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Empties the input row for a new account; the number box is open again (a selected account
    ''' locks it).
    ''' </summary>
    Private Sub SubVKto1BildschirmLoe()
        ' Only the screen is emptied; HVKto1ErfAend is left as it was, so the caller sets the
        ' mode.
        TxtVKto1Markierung.Text = vbNullString
        TxtVKto1Nr.Text = vbNullString
        TxtVKto1Kurz.Text = vbNullString
        ' Index −1 shows no entry, and SubVKto1BildschirmLesen then stops with "Verarbeitungsart
        ' fehlt" until one is chosen.
        CboVKto1Ver.SelectedIndex = -1
        TxtVKto1MwSt.Text = vbNullString
        TxtVKto1Bem.Text = vbNullString
        ' TxtVKto1Nr is opened here; ButtonVKto1Abbruch_Click locks it when an existing account is
        ' shown.
        TxtVKto1Nr.Enabled = True
        LblVKto1SpEnde.Visible = False
        ' An emptied row does not count as unsaved input for the closing question.
        ZKeyPress = 0
    End Sub

    ''' <summary>
    ''' Reads account HVKtoNr from H6DKTOM. HSatzGefunden tells whether it is a filled record
    ''' (KTO61); only then are its values shown and the form set to change mode "A".
    ''' </summary>
    Private Sub SubVKto1LesenAnzeigen()
110:    Try
            ' Record number equals account number: account 17 is record 17 of H6DKTOM.
            HVKtoSatzNr = HVKtoNr
            ' The file is opened, read into the H fields and closed again within this step, so it
            ' is not held open between calls.
            SubVKtoMOpen()
            SubVKtoMGetH()
            FileClose(DNrMVKto)
            ' Any mark other than "KTO61", for instance on a record never written, counts as not
            ' found: the screen and HVKto1ErfAend stay unchanged.
            HSatzGefunden = (HVKtoSKZ = "KTO61")
            If HSatzGefunden = False Then Exit Sub
120:
            SubVKto1BildAbDatei()
            HVKto1ErfAend = "A"
            ' HVKto1AltVer keeps the Verarbeitungsart as read from the file, before any change on
            ' screen.
            HVKto1AltVer = HVKtoVer
            ' Showing a record does not count as typing.
            ZKeyPress = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubVKto1LesenAnzeigen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Daten übertragen von der Datei (H-Felder) auf den Bildschirm.
    ''' </summary>
    Private Sub SubVKto1BildAbDatei()
        HFunAnz1 = HVKtoNr
        ' HFunAnz1 carries the number into FunAnz3N, the same formatting the list uses, so the box
        ' text matches column 1.
        TxtVKto1Nr.Text = FunAnz3N(HFunAnz1)
        TxtVKto1Kurz.Text = Trim(HVKtoKurz)
        ' IndexOf gives −1 for a key whose text is blank and so is not in the combo; the combo
        ' then shows nothing and saving asks for a choice.
        CboVKto1Ver.SelectedIndex = TVKto1VerSchl.IndexOf(HVKtoVer)
        HNumD = HVKtoMwStProz
        ' The rate is formatted with FunNumDru22, as in the list's rate column.
        TxtVKto1MwSt.Text = FunNumDru22(HNumD)
        TxtVKto1Bem.Text = Trim(HVKtoBem)
    End Sub

    ''' <summary>
    ''' Daten übertragen vom Bildschirm in die H-Felder des Kontos, mit Prüfung. HFehlKz = False
    ''' after the first wrong entry (its message shown), True when all is right. The record is read
    ''' first (a new one formatted), so the fields not on the screen keep their values.
    ''' </summary>
    Private Sub SubVKto1BildschirmLesen()
110:    Try
            ' Every early Exit Sub below leaves HFehlKz False; only the last step after all checks
            ' sets it True.
            HFehlKz = False
            ' IsNumeric is checked first so that CDec and CShort below do not throw on text such
            ' as "abc".
            If Not IsNumeric(TxtVKto1Nr.Text) Then
                MsgBox("HausM-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' Example: "0" and "100" are refused, "42" passes.
            If CDec(TxtVKto1Nr.Text) < 1 Or CDec(TxtVKto1Nr.Text) > 99 Then
                MsgBox("HausM-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            HVKtoNr = CShort(TxtVKto1Nr.Text)
120:
            ' The record is read before the checks: in mode "E" its mark shows whether the number
            ' is already used, and in mode "A" the fields not on screen keep their stored values.
            HVKtoSatzNr = HVKtoNr
            SubVKtoMOpen()
            SubVKtoMGetH()
            FileClose(DNrMVKto)
            If HVKto1ErfAend = "E" Then
                If HVKtoSKZ = "KTO61" Then
                    MsgBox("keine Erfassung möglich !" & vbNewLine & "Konto-Nr. " & CStr(HVKtoNr) & " bereits vergeben !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' A free number's record is formatted by SubVKtoMForm before the screen values go
                ' into it; in mode "A" the record as read is kept and later overwritten.
                SubVKtoMForm()
            End If
130:
            ' FunAlphaFeldPruefen receives the text through HZwAlphaFeld; False stops the save
            ' with the message below.
            HZwAlphaFeld = TxtVKto1Kurz.Text
            If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                MsgBox("Kurzbezeichnung fehlt !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            If CboVKto1Ver.SelectedIndex < 0 Then
                MsgBox("Verarbeitungsart fehlt !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' An empty rate counts as 0 %.
            If Trim(TxtVKto1MwSt.Text) = vbNullString Then
                HNumD = 0
            ElseIf IsNumeric(TxtVKto1MwSt.Text) Then
                HNumD = CDec(TxtVKto1MwSt.Text)
            Else
                MsgBox("MwSt. % falsch !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
140:
            ' Up to here the H fields hold the record just read; only after every check has passed
            ' are they overwritten with the screen values and the "KTO61" mark.
            HVKtoSKZ = "KTO61"
            HVKtoKurz = TxtVKto1Kurz.Text
            ' The combo index is turned back into the stored key through TVKto1VerSchl.
            HVKtoVer = TVKto1VerSchl(CboVKto1Ver.SelectedIndex)
            HVKtoMwStProz = HNumD
            HVKtoBem = TxtVKto1Bem.Text
            HFehlKz = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubVKto1BildschirmLesen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Saves the account shown (as ButtonAnwSp_Click saves an administrator): record number =
    ''' account number; the list is filled again and the saved account selected.
    ''' </summary>
    Private Sub ButtonVKto1Sp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonVKto1Sp.Click
111:    Try
120:        If HVKto1ErfAend <> "E" And HVKto1ErfAend <> "A" Then
                ' Without mode "E" or "A" nothing is read or written; MsgBoxStyle.Question only
                ' adds the icon, so the box has just an OK button.
                MsgBox("HausM-Konto erfassen oder ändern ?", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If
            ' SubVKto1BildschirmLesen fills the H fields and sets HFehlKz; False leaves the file
            ' untouched.
            SubVKto1BildschirmLesen()
            If HFehlKz <> True Then Exit Sub

130:
            ' The record is written at the account number's position with the H fields as
            ' SubVKto1BildschirmLesen left them.
            HVKtoSatzNr = HVKtoNr
            SubVKtoMOpen()
            SubVKtoMPutH()
            FileClose(DNrMVKto)
            ' Saved input no longer counts for the closing question.
            ZKeyPress = 0

140:
            ' The number is kept in a local before the list is rebuilt, and the row is found again
            ' by it.
            Dim HVKto1Nr As Short = HVKtoNr
            ' Rebuilding shows the saved values and, for a new account, adds its row.
            SubListViewVKtoNrFuellen()
            For Z1 = 0 To ListViewVKtoNr.Items.Count - 1
                ' Column 1 holds the number text made by FunAnz3N; CShort turns it back for the
                ' comparison. Selecting the row raises the list's SelectedIndexChanged event, and
                ' EnsureVisible scrolls to it.
                If CShort(ListViewVKtoNr.Items(Z1).SubItems(1).Text) = HVKto1Nr Then
                    ListViewVKtoNr.Items(Z1).Selected = True
                    ListViewVKtoNr.Items(Z1).EnsureVisible()
                    Exit For
                End If
            Next Z1
            ' The label stays until the next key press or until the row is emptied.
            LblVKto1SpEnde.Text = "HausM-Konto gespeichert !"
            LblVKto1SpEnde.Visible = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonVKto1Sp !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Discards the input: the selected account (the first one if none is selected) is read and
    ''' shown again; with no account only entering a new one is offered.
    ''' </summary>
    Private Sub ButtonVKto1Abbruch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonVKto1Abbruch.Click
12:
        Try
            ' Typed input is dropped, so closing afterwards asks nothing.
            ZKeyPress = 0
            If ListViewVKtoNr.Items.Count = 0 Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen !" & vbNewLine & "nur Aufruf " & MnuVKto1Erf.Text & " möglich!", MsgBoxStyle.Exclamation, HProgBez)
                ' The menu handler for entering a new account is called directly, with Nothing for
                ' both arguments.
                MnuVKto1Erf_Click(Nothing, Nothing)
                Exit Sub
            End If
            If ListViewVKtoNr.SelectedItems.Count = 0 Then
                ' Selecting raises SelectedIndexChanged, which reads and shows the account.
                ListViewVKtoNr.Items(0).Selected = True
                Exit Sub
            End If
            ' Each selected row is read in turn; if several were selected, the last one stays on
            ' screen.
            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                HVKtoNr = CShort(LVItemVKtoNr.SubItems(1).Text)
                SubVKto1LesenAnzeigen()
                ' A shown account's number box is locked, so the record number cannot change while
                ' the account is being changed.
                TxtVKto1Nr.Enabled = False
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonVKto1Abbruch !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Counts typed keys for the save prompt and turns Enter into Tab (KeyPreview is on).
    ''' </summary>
    Private Sub H5PVKto1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:    On Error GoTo Fehler_Renamed
        ' Any key hides the save confirmation.
        LblVKto1SpEnde.Visible = False
        ' Only characters from space to "z" count; characters with higher codes, such as "ä" or
        ' "ß", do not raise the count by themselves.
        If (eventArgs.KeyChar >= " " And eventArgs.KeyChar <= "z") Then
            ZKeyPress = ZKeyPress + 1
        End If
        ' Keys.Back (8) and Keys.Enter (13) equal the character codes from Asc. Backspace is
        ' counted here because its code lies below space.
        Select Case Asc(eventArgs.KeyChar)
            Case Keys.Back
                ZKeyPress = ZKeyPress + 1
            Case Keys.Enter
                ' Chr(0) and Handled stop the focused field from taking the Enter; SendKeys then
                ' moves focus to the next control in tab order.
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                SendKeys.Send("{TAB}")
        End Select
        Exit Sub
Fehler_Renamed:
        ' As in Load, the label number is reported and the program ends.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Typed input not saved yet: asks whether to save it before the form closes.
    ''' </summary>
    Private Sub H5PVKto1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
10:     Try
            ' All open files are closed first; a save below opens H6DKTOM on its own.
            FileClose()
            ' Yes runs the full save with all its checks; e.Cancel is never set, so the form
            ' closes whatever the save's outcome.
            If ZKeyPress > 0 Then
                If MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.Yes Then
                    ButtonVKto1Sp_Click(Nothing, Nothing)
                End If
                ' The counter is reset for either answer.
                ZKeyPress = 0
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
