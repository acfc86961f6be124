Option Strict Off
Option Explicit On
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the house record in H5PKonst onto tab 0. In entry mode "E" the number box is empty
    ''' and open for input; otherwise it shows the number and stays locked, as the help text on the
    ''' number says.
    ''' </summary>
    Private Sub SubObj1Tab0Fuellen()
120:
        On Error GoTo FehlerId120
        ' Any value of HObjErfAend other than "E", including an empty one, takes the Else branch
        ' and shows the stored house number.
        If HObjErfAend = "E" Then
            TxtObj1Tab0ObjNr.Text = vbNullString
        Else
            ' The house number is copied into the shared HFunAnz1, and that copy is what gets
            ' formatted. HFunAnz1 still holds the number after this routine returns.
            H5PKonst.HFunAnz1 = H5PKonst.H6ObjNr
            TxtObj1Tab0ObjNr.Text = FunAnz3N(H5PKonst.HFunAnz1)
        End If
        ' The caption and the box are switched together by the same test, so they are either both
        ' usable or both greyed out.
        LblObj1Tab0ObjNr.Enabled = (HObjErfAend = "E")
        TxtObj1Tab0ObjNr.Enabled = (HObjErfAend = "E")
130:
        ' Every text field is trimmed on the way in, so leading or trailing spaces in the record
        ' never show in the boxes. The matching save stores untrimmed box text.
        TxtObj1Tab0Str.Text = Trim(H5PKonst.HObjStr)
        TxtObj1Tab0PLZ.Text = Trim(H5PKonst.HObjPLZ)
        TxtObj1Tab0Ort.Text = Trim(H5PKonst.HObjOrt)
        TxtObj1Tab0Eigen1.Text = Trim(H5PKonst.HObjEigen1)
        TxtObj1Tab0Eigen2.Text = Trim(H5PKonst.HObjEigen2)
        TxtObj1Tab0EigenStr.Text = Trim(H5PKonst.HObjEigenStr)
        TxtObj1Tab0EigenLand.Text = Trim(H5PKonst.HObjEigenLand)
        TxtObj1Tab0EigenPLZ.Text = Trim(H5PKonst.HObjEigenPLZ)
        TxtObj1Tab0EigenOrt.Text = Trim(H5PKonst.HObjEigenOrt)
        TxtObj1Tab0EigenTele1.Text = Trim(H5PKonst.HObjEigenTele1)
        TxtObj1Tab0EigenTele2.Text = Trim(H5PKonst.HObjEigenTele2)
        TxtObj1Tab0EigenHandy1.Text = Trim(H5PKonst.HObjEigenHandy1)
        TxtObj1Tab0EigenHandy2.Text = Trim(H5PKonst.HObjEigenHandy2)
140:
        ' A blank date (new house) leaves the picker's value and clears its check box; the save
        ' takes the picker's value either way.
        DTPObj1Tab0lNKAbr.Checked = IsDate(H5PKonst.HObjlNKAbr)
        If IsDate(H5PKonst.HObjlNKAbr) Then
            DTPObj1Tab0lNKAbr.Value = CDate(H5PKonst.HObjlNKAbr)
        End If
        TxtObj1Tab0UStIdNr.Text = Trim(H5PKonst.HObjUstIdNr)
        TxtObj1Tab0BkBez.Text = Trim(H5PKonst.HObjBkBez)
        TxtObj1Tab0BkKtoInh.Text = Trim(H5PKonst.HObjBkKtoInh)
        TxtObj1Tab0BkIBAN.Text = Trim(H5PKonst.HObjBkIBAN)
        TxtObj1Tab0BkBIC.Text = Trim(H5PKonst.HObjBkBIC)
150:
        ' The three remark dates are optional: the check box tells the save whether a date belongs
        ' to the remark (SubObj1Tab0Pruefen writes ten blanks for an unchecked picker).
        TxtObj1Tab0Bem1.Text = Trim(H5PKonst.HObjBem1)
        ' Checked is set before Value, and Value is only touched for a real date. For a blank or
        ' invalid date the picker keeps its previous value, but unchecked.
        DTPObj1Tab0Termi1.Checked = IsDate(H5PKonst.HObjTermi1)
        If IsDate(H5PKonst.HObjTermi1) Then DTPObj1Tab0Termi1.Value = CDate(H5PKonst.HObjTermi1)
        TxtObj1Tab0Bem2.Text = Trim(H5PKonst.HObjBem2)
        DTPObj1Tab0Termi2.Checked = IsDate(H5PKonst.HObjTermi2)
        If IsDate(H5PKonst.HObjTermi2) Then DTPObj1Tab0Termi2.Value = CDate(H5PKonst.HObjTermi2)
        TxtObj1Tab0Bem3.Text = Trim(H5PKonst.HObjBem3)
        DTPObj1Tab0Termi3.Checked = IsDate(H5PKonst.HObjTermi3)
        If IsDate(H5PKonst.HObjTermi3) Then DTPObj1Tab0Termi3.Value = CDate(H5PKonst.HObjTermi3)
        Exit Sub
FehlerId120:
        ' Err.Erl gives the last numbered label reached before the error. That is 120 for the
        ' number box, 130 for the address and owner fields, 140 for the date and bank fields, and
        ' 150 for the remarks. After the message all open files are closed and End stops the whole
        ' program, not just this form.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab0Fuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Tab 1: the five house sums, formatted as their Leave handlers do, and the eight meter names.
    ''' </summary>
    Private Sub SubObj1Tab1Fuellen()
121:
        On Error GoTo FehlerId121
        ' Each sum goes through the shared HNumD before FunNumDru72 formats it. After the last
        ' pair HNumD holds the parking-space sum, HObjStpAnz.
        H5PKonst.HNumD = H5PKonst.HObjEhtAnz
        TxtObj1Tab1EhtAnz.Text = FunNumDru72(H5PKonst.HNumD)
        H5PKonst.HNumD = H5PKonst.HObjQM
        TxtObj1Tab1QM.Text = FunNumDru72(H5PKonst.HNumD)
        H5PKonst.HNumD = H5PKonst.HObjNFl
        TxtObj1Tab1NFl.Text = FunNumDru72(H5PKonst.HNumD)
        H5PKonst.HNumD = H5PKonst.HObjGarAnz
        TxtObj1Tab1GarAnz.Text = FunNumDru72(H5PKonst.HNumD)
        H5PKonst.HNumD = H5PKonst.HObjStpAnz
        TxtObj1Tab1StpAnz.Text = FunNumDru72(H5PKonst.HNumD)

        ' The eight meter names are plain text and are only trimmed. Nothing here checks them; the
        ' blank test happens in SubObj1Tab1Pruefen.
        TxtObj1Tab1KBezZ1.Text = Trim(H5PKonst.HObjKBezZ1)
        TxtObj1Tab1KBezZ2.Text = Trim(H5PKonst.HObjKBezZ2)
        TxtObj1Tab1KBezZ3.Text = Trim(H5PKonst.HObjKBezZ3)
        TxtObj1Tab1KBezZ4.Text = Trim(H5PKonst.HObjKBezZ4)
        TxtObj1Tab1KBezZ5.Text = Trim(H5PKonst.HObjKBezZ5)
        TxtObj1Tab1KBezZ123.Text = Trim(H5PKonst.HObjKBezZ123)
        TxtObj1Tab1KBezZ234.Text = Trim(H5PKonst.HObjKBezZ234)
        TxtObj1Tab1KBezZ345.Text = Trim(H5PKonst.HObjKBezZ345)
        Exit Sub
FehlerId121:
        ' This routine has only the label 121, so every error here reports Fehlerzeile = 121.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab1Fuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Tab 2: the seven extra keys, name and house sum (FunNumDru73 as their Leave handlers).
    ''' </summary>
    Private Sub SubObj1Tab2Fuellen()
122:
        On Error GoTo FehlerId122
        ' Each key is filled as a pair: its short name, then its house sum. Its sum is formatted
        ' through HNumD with FunNumDru73, the same way as tab 1 but with that formatter.
        TxtObj1Tab2KBezZus1.Text = Trim(H5PKonst.HObjKBezZus1)
        H5PKonst.HNumD = H5PKonst.HObjZus1
        TxtObj1Tab2Zus1.Text = FunNumDru73(H5PKonst.HNumD)
        TxtObj1Tab2KBezZus2.Text = Trim(H5PKonst.HObjKBezZus2)
        H5PKonst.HNumD = H5PKonst.HObjZus2
        TxtObj1Tab2Zus2.Text = FunNumDru73(H5PKonst.HNumD)
        TxtObj1Tab2KBezZus3.Text = Trim(H5PKonst.HObjKBezZus3)
        H5PKonst.HNumD = H5PKonst.HObjZus3
        TxtObj1Tab2Zus3.Text = FunNumDru73(H5PKonst.HNumD)
        TxtObj1Tab2KBezZus4.Text = Trim(H5PKonst.HObjKBezZus4)
        H5PKonst.HNumD = H5PKonst.HObjZus4
        TxtObj1Tab2Zus4.Text = FunNumDru73(H5PKonst.HNumD)
        TxtObj1Tab2KBezZus5.Text = Trim(H5PKonst.HObjKBezZus5)
        H5PKonst.HNumD = H5PKonst.HObjZus5
        TxtObj1Tab2Zus5.Text = FunNumDru73(H5PKonst.HNumD)
        TxtObj1Tab2KBezZus6.Text = Trim(H5PKonst.HObjKBezZus6)
        H5PKonst.HNumD = H5PKonst.HObjZus6
        TxtObj1Tab2Zus6.Text = FunNumDru73(H5PKonst.HNumD)
        TxtObj1Tab2KBezZus7.Text = Trim(H5PKonst.HObjKBezZus7)
        H5PKonst.HNumD = H5PKonst.HObjZus7
        TxtObj1Tab2Zus7.Text = FunNumDru73(H5PKonst.HNumD)
        Exit Sub
FehlerId122:
        ' This routine has only the label 122, so the reported line is 122 for any failure in
        ' these seven pairs.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab2Fuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Checks tab 1 as SubObj1Tab2Pruefen checks tab 2: the five sums must be numbers, the eight
    ''' meter names must not be blank. Stops at the first bad entry with HFehlKz = False; values
    ''' checked before it are already in H5PKonst.
    ''' </summary>
    Private Sub SubObj1Tab1Pruefen()
121:
        On Error GoTo FehlerId121
        ' HFehlKz starts as True and is only set to False at a rejected field. The caller must
        ' read it after the call to know whether all of tab 1 was accepted.
        H5PKonst.HFehlKz = True
        ' IsNumeric rejects an empty string, so a blank sum box is reported as wrong rather than
        ' taken as zero. CDec converts only after the check has passed.
        If IsNumeric(TxtObj1Tab1EhtAnz.Text) = True Then
            H5PKonst.HObjEhtAnz = CDec(TxtObj1Tab1EhtAnz.Text)
        Else
            ' The message is the trimmed caption of the field's own label plus " falsch !". It has
            ' the critical icon and HProgBez as its title, so renaming a label changes the
            ' message.
            MsgBox(Trim(LblObj1Tab1EhtAnz.Text) & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            ' Leaving here skips every later field. Sums checked above this one are already
            ' written to H5PKonst, and the ones after it keep their old values.
            Exit Sub
        End If
        If IsNumeric(TxtObj1Tab1QM.Text) = True Then
            H5PKonst.HObjQM = CDec(TxtObj1Tab1QM.Text)
        Else
            MsgBox(Trim(LblObj1Tab1QM.Text) & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        If IsNumeric(TxtObj1Tab1NFl.Text) = True Then
            H5PKonst.HObjNFl = CDec(TxtObj1Tab1NFl.Text)
        Else
            MsgBox(Trim(LblObj1Tab1NFl.Text) & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        If IsNumeric(TxtObj1Tab1GarAnz.Text) = True Then
            H5PKonst.HObjGarAnz = CDec(TxtObj1Tab1GarAnz.Text)
        Else
            MsgBox(Trim(LblObj1Tab1GarAnz.Text) & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
        If IsNumeric(TxtObj1Tab1StpAnz.Text) = True Then
            H5PKonst.HObjStpAnz = CDec(TxtObj1Tab1StpAnz.Text)
        Else
            MsgBox(Trim(LblObj1Tab1StpAnz.Text) & " falsch !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        End If
131:
        ' The text is staged in the shared HZwAlphaFeld for FunAlphaFeldPruefen. On success the
        ' untrimmed box text, not HZwAlphaFeld, is stored in the record. HZwAlphaFeld is left
        ' holding the last name checked.
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ1.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ1.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ1 = TxtObj1Tab1KBezZ1.Text
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ2.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ2.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ2 = TxtObj1Tab1KBezZ2.Text
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ3.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ3.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ3 = TxtObj1Tab1KBezZ3.Text
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ4.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ4.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ4 = TxtObj1Tab1KBezZ4.Text
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ5.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ5.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ5 = TxtObj1Tab1KBezZ5.Text
        End If
        ' The three combined meters follow the same rule as meters 1 to 5. A blank name in any one
        ' of them stops the check with HFehlKz = False.
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ123.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ123.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ123 = TxtObj1Tab1KBezZ123.Text
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ234.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ234.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ234 = TxtObj1Tab1KBezZ234.Text
        End If
        H5PKonst.HZwAlphaFeld = TxtObj1Tab1KBezZ345.Text
        If FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
            MsgBox(Trim(LblObj1Tab1KBezZ345.Text) & "-Bezeichnung fehlt !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            H5PKonst.HFehlKz = False
            Exit Sub
        Else
            H5PKonst.HObjKBezZ345 = TxtObj1Tab1KBezZ345.Text
        End If
        Exit Sub
FehlerId121:
        ' The error line is 121 when the failure happens among the five sums and 131 when it
        ' happens among the eight meter names. Either way the program ends after the message.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab1Pruefen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
End Class
