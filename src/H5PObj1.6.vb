' Validates the house master data form, saves it, then updates the house list. The save button
' runs the three tab check routines in tab order. Each one copies controls into shared H5PKonst
' fields and reports pass or fail through H5PKonst.HFehlKz. After all three pass, the record is
' written, and ListViewObjNr gets its row changed ("A") or added ("E"). The list is then re-sorted
' and the saved house is selected again. Every routine handles runtime errors by showing the
' routine name and Err.Erl through SubFehlerMeldung, closing all files and ending the program.
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Checks seven pairs of a label text and an amount. Each label must pass FunAlphaFeldPruefen,
    ''' and each amount must pass IsNumeric before CDec stores it. The first failure shows a
    ''' message, sets HFehlKz False and exits. Pairs checked before it keep their new values in
    ''' H5PKonst. ButtonObj1Sp then switches to tab 2.
    ''' </summary>
    Private Sub SubObj1Tab2Pruefen()
122:
        ' Err.Erl gives the last numbered label passed before the error. Here that is always 122,
        ' so the message names the routine rather than the exact line.
        On Error GoTo FehlerId122
        ' HFehlKz starts True and only a failure branch resets it, so the caller can read it as
        ' this routine's result.
        H5PKonst.HFehlKz = True
        H5PKonst.HZwAlphaFeld = TxtObj1Tab2KBezZus1.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab2KBezZus1.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZus1 = TxtObj1Tab2KBezZus1.Text
        End If
        ' IsNumeric rejects empty text, so an empty amount box fails; the user has to enter 0
        ' instead.
        If IsNumeric(TxtObj1Tab2Zus1.Text) = True Then
            H5PKonst.HObjZus1 = CDec(TxtObj1Tab2Zus1.Text)
        Else
            MsgBox(LblObj1Tab2KBezZus1.Text & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab2KBezZus2.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab2KBezZus2.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZus2 = TxtObj1Tab2KBezZus2.Text
        End If
        If IsNumeric(TxtObj1Tab2Zus2.Text) = True Then
            H5PKonst.HObjZus2 = CDec(TxtObj1Tab2Zus2.Text)
        Else
            MsgBox(LblObj1Tab2KBezZus2.Text & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab2KBezZus3.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab2KBezZus3.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZus3 = TxtObj1Tab2KBezZus3.Text
        End If
        If IsNumeric(TxtObj1Tab2Zus3.Text) = True Then
            H5PKonst.HObjZus3 = CDec(TxtObj1Tab2Zus3.Text)
        Else
            MsgBox(LblObj1Tab2KBezZus3.Text & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab2KBezZus4.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab2KBezZus4.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZus4 = TxtObj1Tab2KBezZus4.Text
        End If
        If IsNumeric(TxtObj1Tab2Zus4.Text) = True Then
            H5PKonst.HObjZus4 = CDec(TxtObj1Tab2Zus4.Text)
        Else
            MsgBox(LblObj1Tab2KBezZus4.Text & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab2KBezZus5.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab2KBezZus5.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZus5 = TxtObj1Tab2KBezZus5.Text
        End If
        If IsNumeric(TxtObj1Tab2Zus5.Text) = True Then
            H5PKonst.HObjZus5 = CDec(TxtObj1Tab2Zus5.Text)
        Else
            MsgBox(LblObj1Tab2KBezZus5.Text & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab2KBezZus6.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab2KBezZus6.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZus6 = TxtObj1Tab2KBezZus6.Text
        End If
        If IsNumeric(TxtObj1Tab2Zus6.Text) = True Then
            H5PKonst.HObjZus6 = CDec(TxtObj1Tab2Zus6.Text)
        Else
            MsgBox(LblObj1Tab2KBezZus6.Text & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab2KBezZus7.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab2KBezZus7.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZus7 = TxtObj1Tab2KBezZus7.Text
        End If
        If IsNumeric(TxtObj1Tab2Zus7.Text) = True Then
            H5PKonst.HObjZus7 = CDec(TxtObj1Tab2Zus7.Text)
        Else
            MsgBox(LblObj1Tab2KBezZus7.Text & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        ' Without this exit, a successful run would fall through into the error handler and end
        ' the program.
        Exit Sub
FehlerId122:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab2Pruefen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        ' FileClose with no argument closes every file opened with FileOpen, and End then stops
        ' the whole application.
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Validates the house number (1 to 999, unique when entering). It then copies address, owner,
    ''' bank, remark and date fields into H5PKonst for SubObjPutH.
    ''' </summary>
    Private Sub SubObj1Tab0Pruefen()
120:
        On Error GoTo FehlerId120
        H5PKonst.HFehlKz = True
        If IsNumeric(TxtObj1Tab0ObjNr.Text) = True Then
            H5PKonst.H6ObjNr = TxtObj1Tab0ObjNr.Text
        Else
            MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        ' This range test runs only after the numeric test, so "0" and "1000" get the same message
        ' as text that is not a number.
        If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
            MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        ' Only entry mode ("E") looks for duplicates; change mode skips this scan.
        If HObjErfAend = "E" Then
            ' The loop counter Z4 is a shared H5PKonst field. The scan compares column 1 of each
            ' row numerically and stops at the first match. The test after the loop then turns the
            ' reset flag into an exit.
            For H5PKonst.Z4 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z4)
                If CDbl(LVItemObjNr.SubItems(1).Text) = H5PKonst.H6ObjNr Then
                    MsgBox("keine Erfassung möglich !" & vbNewLine & LblObj1Tab0ObjNr.Text & TxtObj1Tab0ObjNr.Text & " bereits vergeben !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    H5PKonst.HFehlKz = False
                    Exit For
                End If
            Next
            If H5PKonst.HFehlKz = False Then
                Exit Sub
            End If
        End If

        ' HObjEM is set to "M" on every run that passes the checks.
        H5PKonst.HObjEM = "M"
        H5PKonst.HObjStr = TxtObj1Tab0Str.Text
        H5PKonst.HObjPLZ = TxtObj1Tab0PLZ.Text
        H5PKonst.HObjOrt = TxtObj1Tab0Ort.Text
        H5PKonst.HObjEigen1 = TxtObj1Tab0Eigen1.Text
        H5PKonst.HObjEigen2 = TxtObj1Tab0Eigen2.Text
        H5PKonst.HObjEigenStr = TxtObj1Tab0EigenStr.Text
        H5PKonst.HObjEigenLand = TxtObj1Tab0EigenLand.Text
        H5PKonst.HObjEigenPLZ = TxtObj1Tab0EigenPLZ.Text
        H5PKonst.HObjEigenOrt = TxtObj1Tab0EigenOrt.Text
        H5PKonst.HObjEigenTele1 = TxtObj1Tab0EigenTele1.Text
        H5PKonst.HObjEigenTele2 = TxtObj1Tab0EigenTele2.Text
        H5PKonst.HObjEigenHandy1 = TxtObj1Tab0EigenHandy1.Text
        H5PKonst.HObjEigenHandy2 = TxtObj1Tab0EigenHandy2.Text

        ' Day 0 of the following month is the last day of the chosen month. Picking the 10th of
        ' February gives DateSerial(year, 3, 0), the last day of February. A December pick gives
        ' month 13, which rolls over to day 0 of January, i.e. 31 December.
        H5PKonst.HDateHilfTTMMJJJJ = DateSerial(Year(DTPObj1Tab0lNKAbr.Value), Month(DTPObj1Tab0lNKAbr.Value) + 1, 0)
        ' The normalised date is written back so the picker shows what will be saved.
        DTPObj1Tab0lNKAbr.Value = H5PKonst.HDateHilfTTMMJJJJ
        ' Keeps the first ten characters of the date's string form, which is the date part in a
        ' format such as dd.MM.yyyy.
        H5PKonst.HObjlNKAbr = Strings.Left(CStr(DTPObj1Tab0lNKAbr.Value), 10)

        H5PKonst.HObjUstIdNr = TxtObj1Tab0UStIdNr.Text
        H5PKonst.HObjBkBez = TxtObj1Tab0BkBez.Text
        H5PKonst.HObjBkKtoInh = TxtObj1Tab0BkKtoInh.Text
        H5PKonst.HObjBkIBAN = TxtObj1Tab0BkIBAN.Text
        H5PKonst.HObjBkBIC = TxtObj1Tab0BkBIC.Text
        H5PKonst.HObjBem1 = TxtObj1Tab0Bem1.Text
        ' An unchecked picker stores ten spaces, so each reminder field is ten characters long
        ' whether a date is set or not.
        If DTPObj1Tab0Termi1.Checked = True Then
            H5PKonst.HObjTermi1 = Strings.Left(CStr(DTPObj1Tab0Termi1.Value), 10)
        Else
            H5PKonst.HObjTermi1 = Space(10)
        End If
        H5PKonst.HObjBem2 = TxtObj1Tab0Bem2.Text
        If DTPObj1Tab0Termi2.Checked = True Then
            H5PKonst.HObjTermi2 = Strings.Left(CStr(DTPObj1Tab0Termi2.Value), 10)
        Else
            H5PKonst.HObjTermi2 = Space(10)
        End If
        H5PKonst.HObjBem3 = TxtObj1Tab0Bem3.Text
        If DTPObj1Tab0Termi3.Checked = True Then
            H5PKonst.HObjTermi3 = Strings.Left(CStr(DTPObj1Tab0Termi3.Value), 10)
        Else
            H5PKonst.HObjTermi3 = Space(10)
        End If
        Exit Sub
FehlerId120:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab0Pruefen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Saves the house record. There must be an active mode, and the three checks run in tab order;
    ''' the first failing check brings its tab to the front. Only then are the file write and the
    ''' list update done.
    ''' </summary>
    Private Sub ButtonObj1Sp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonObj1Sp.Click
        ' The numbered labels through the handler let Err.Erl report roughly where an error
        ' happened.
        On Error GoTo FehlerId20
20:
        ' With neither entry nor change mode active, nothing is checked or saved.
        If HObjErfAend <> "E" And HObjErfAend <> "A" Then
            MsgBox("Haus-Stammdaten erfassen oder ändern ?", MsgBoxStyle.Question, H5PKonst.HProgBez)
            Exit Sub
        End If
30:
        ' Each check overwrites HFehlKz, so its result has to be read right after each call.
        SubObj1Tab0Pruefen()
        If H5PKonst.HFehlKz = False Then
            TabControl.SelectedIndex = 0
            Exit Sub
        End If
        SubObj1Tab1Pruefen()
        If H5PKonst.HFehlKz = False Then
            TabControl.SelectedIndex = 1
            Exit Sub
        End If
        SubObj1Tab2Pruefen()
        If H5PKonst.HFehlKz = False Then
            TabControl.SelectedIndex = 2
            Exit Sub
        End If

        ' Runs only after all checks passed, so SubObjPutH works from the H5PKonst fields just
        ' filled. File number DNr6Obj is closed straight after.
        SubObjOpen()

        SubObjPutH()     'Objekt speichern

        FileClose(H5PKonst.DNr6Obj)

        LblObj1SpEnde.Visible = True
        LblObj1SpEnde.Text = "Haus-Stammdaten gespeichert !"

        H5PKonst.ZKeyPress = 0

100:
        ' In change mode only the selected rows are updated. Column 2 gets the street and column 7
        ' the date string. Column 10 gets days since HDate1900 and column 13 days until HDate2100.
        ' The second count shrinks as the date grows, so ordering by column 13 reverses the date
        ' order. For example, a date 100 days after HDate1900 stores 100 in column 10.
        If HObjErfAend = "A" Then
110:
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                With LVItemObjNr
                    .SubItems(2).Text = Trim(H5PKonst.HObjStr)
                    .SubItems(7).Text = H5PKonst.HObjlNKAbr
                    If IsDate(H5PKonst.HObjlNKAbr) = True Then
                        H5PKonst.HNumI = DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlNKAbr))
                        .SubItems(10).Text = FunNumDru60(H5PKonst.HNumI)
                        H5PKonst.HNumI = DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlNKAbr), H5PKonst.HDate2100)
                        .SubItems(13).Text = FunNumDru60(H5PKonst.HNumI)
                    Else
                        ' A field that is not a valid date puts HZwSortEndeString into both
                        ' day-count columns instead of a number.
                        .SubItems(10).Text = H5PKonst.HZwSortEndeString
                        .SubItems(13).Text = H5PKonst.HZwSortEndeString
                    End If
                End With
115:
            Next
        End If

222:
        ' The new row's columns match the indexes used in change mode. They are: 0 empty, 1
        ' number, 2 street, 3 the value 1000 minus the number, 4 HObjlZahl, 5 the
        ' SubSortAlphaFeldAb result, 6 HObjlSich and 7 HObjlNKAbr. Columns 8 to 10 hold days since
        ' HDate1900 and columns 11 to 13 days until HDate2100, each for those three dates.
        If HObjErfAend = "E" Then
            ' Clearing the sorter keeps Add from sorting at once; the full sort is done later by
            ' SubSORTListViewObjNr.
            ListViewObjNr.ListViewItemSorter = Nothing
            LVItemObjNr = ListViewObjNr.Items.Add(vbNullString)
            H5PKonst.HFunAnz1 = H5PKonst.H6ObjNr
            LVItemObjNr.SubItems.Add(FunAnz3N(H5PKonst.HFunAnz1))
230:
            LVItemObjNr.SubItems.Add(Trim(H5PKonst.HObjStr))
            ' House 7 gives 993, so ascending order on column 3 lists high house numbers first.
            H5PKonst.HFunAnz1 = 1000 - H5PKonst.H6ObjNr
            LVItemObjNr.SubItems.Add(FunAnz3N(H5PKonst.HFunAnz1))
            LVItemObjNr.SubItems.Add(H5PKonst.HObjlZahl)
            ' SubSortAlphaFeldAb takes its input and returns its output through shared fields, so
            ' the input must be set before the call.
            H5PKonst.HSortAlphaFeldAbVorgabe = Trim(H5PKonst.HObjStr)
            SubSortAlphaFeldAb()
            LVItemObjNr.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
            LVItemObjNr.SubItems.Add(H5PKonst.HObjlSich)
            LVItemObjNr.SubItems.Add(H5PKonst.HObjlNKAbr)
            If IsDate(H5PKonst.HObjlZahl) = True Then
                H5PKonst.HNumI = DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlZahl))
                LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
            Else
                LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
            End If
            If IsDate(H5PKonst.HObjlSich) = True Then
                H5PKonst.HNumI = DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlSich))
                LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
            Else
                LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
            End If
            If IsDate(H5PKonst.HObjlNKAbr) = True Then
                H5PKonst.HNumI = DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlNKAbr))
                LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
            Else
                LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
            End If
            If IsDate(H5PKonst.HObjlZahl) = True Then
                H5PKonst.HNumI = DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlZahl), H5PKonst.HDate2100)
                LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
            Else
                LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
            End If
            If IsDate(H5PKonst.HObjlSich) = True Then
                H5PKonst.HNumI = DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlSich), H5PKonst.HDate2100)
                LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
            Else
                LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
            End If
            If IsDate(H5PKonst.HObjlNKAbr) = True Then
                H5PKonst.HNumI = DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlNKAbr), H5PKonst.HDate2100)
                LVItemObjNr.SubItems.Add(FunNumDru60(H5PKonst.HNumI))
            Else
                LVItemObjNr.SubItems.Add(H5PKonst.HZwSortEndeString)
            End If
        End If

290:
        ' Finds the column whose header ends in ▲ or ▼ and strips that last character. Only the
        ' first such column is handled.
        For H5PKonst.Z1 = 0 To ListViewObjNr.Columns.Count - 1
            H5PKonst.HSortSpalte1 = ListViewObjNr.Columns(H5PKonst.Z1).Text
            H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
            If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then

                H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                ListViewObjNr.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                Exit For
            End If
        Next
300:
        ' If no header has an arrow, the loop leaves Z1 at Columns.Count, one past the last
        ' column; the list is then sorted by the house number (column 1), as H5PAnw does.
        If H5PKonst.Z1 = ListViewObjNr.Columns.Count Then
            H5PKonst.Z1 = 1
        End If
        ' The chosen column index is passed on through the shared field HMarkierteSpalte.
        H5PKonst.HMarkierteSpalte = H5PKonst.Z1

310:
        SubSORTListViewObjNr()

450:
        ' Sorting moves rows, so the saved house is looked up again by number and selected. The
        ' search stops at the first match.
        For H5PKonst.Z1 = 0 To ListViewObjNr.Items.Count - 1
452:
            LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z1)
455:
            H5PKonst.HText1 = LVItemObjNr.SubItems(1).Text
            ' Finding a non-numeric number here aborts only the reselection; the record has
            ' already been saved.
            If IsNumeric(H5PKonst.HText1) = False Then
                MsgBox("Haus-Nr. falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If
456:
            ' CShort compares numerically, so any padding FunAnz3N adds to column 1 does not
            ' affect the match.
            If CShort(H5PKonst.HText1) = H5PKonst.H6ObjNr Then
458:
                ListViewObjNr.Items(H5PKonst.Z1).Selected = True
                Exit For
            End If
        Next
        If ListViewObjNr.SelectedItems.Count > 0 Then
510:
            H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If H5PKonst.HListViewObjNrIndex >= 0 Then
512:
                ' EnsureVisible scrolls the list so the reselected row is on screen.
                ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
            End If
        End If
        Exit Sub
FehlerId20:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ButtonObj1Sp !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
End Class
