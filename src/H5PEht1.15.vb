Option Strict Off
Option Explicit On

''' <summary>
''' Tab routines of the tenant form: SubEht1TabNFuellen copies the tenant record in the HEht*
''' fields (and the house sums in HObj*) into the controls of tab N; SubEht1TabNPruefen checks the
''' controls of tab N and copies them back into the HEht* fields. A Pruefen routine sets HFehlKz to
''' True first and to False at its first error, after showing the message. Fields no tab shows keep
''' the values read from the file, because SubEhtPutH writes every HEht* field. Dates are stored as
''' 10 characters "dd.MM.yyyy", a date not given as Space(10).
''' </summary>
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Fuellen"

    ''' <summary>
    ''' Every control of tab 0 is overwritten from the HEht* fields, so anything typed into the tab
    ''' before the call is replaced by the record.
    ''' </summary>
    Private Sub SubEht1Tab0Fuellen()
        'Allgemeine Mieterdaten in die Felder übertragen
120:    Try
            ' Each number is staged in HFunAnz1 and formatted by FunAnz3N. HFunAnz1 is reused for
            ' the second number, so afterwards it holds HEhtNr2.
            HFunAnz1 = HEhtNr1
            TxtEht1Tab0EhtNr1.Text = FunAnz3N(HFunAnz1)
            HFunAnz1 = HEhtNr2
            TxtEht1Tab0EhtNr2.Text = FunAnz3N(HFunAnz1)
            ' Texts are trimmed for display only. SubEht1Tab0Pruefen takes them back as typed, and
            ' only the alpha code is trimmed again there.
            TxtEht1Tab0Lage.Text = Trim(HEhtLage)
            ' GetH keeps the type within 0 to 3, the four entries of the list.
            If HEhtArt >= 0 And HEhtArt < CboEht1Tab0EhtArt.Items.Count Then
                ' Setting SelectedIndex outside the list would throw and end the program through
                ' the Catch below. An out-of-range type instead leaves the previous selection of
                ' the list in place.
                CboEht1Tab0EhtArt.SelectedIndex = HEhtArt
            End If
            ' Checking a radio button sets the texts of the date labels (tenancy or vacancy).
            If HEhtLeerJN = True Then
                ' Checking one button of a pair clears the other, so HEhtLeerJN alone decides
                ' which button is set.
                RadioEht1Tab0LeerJ.Checked = True
            Else
                RadioEht1Tab0LeerN.Checked = True
            End If
130:        TxtEht1Tab0Name1.Text = Trim(HEhtName1)
            TxtEht1Tab0Name2.Text = Trim(HEhtName2)
            TxtEht1Tab0Str.Text = Trim(HEhtStr)
            TxtEht1Tab0Land.Text = Trim(HEhtLand)
            TxtEht1Tab0PLZ.Text = Trim(HEhtPLZ)
            TxtEht1Tab0Ort.Text = Trim(HEhtOrt)
            TxtEht1Tab0Anrede1.Text = Trim(HEhtAnrede1)
            TxtEht1Tab0Anrede2.Text = Trim(HEhtAnrede2)
            TxtEht1Tab0Tele1.Text = Trim(HEhtTele1)
            TxtEht1Tab0Tele2.Text = Trim(HEhtTele2)
            TxtEht1Tab0Handy1.Text = Trim(HEhtHandy1)
            TxtEht1Tab0Handy2.Text = Trim(HEhtHandy2)
            TxtEht1Tab0EMail1.Text = Trim(HEhtEMail1)
            TxtEht1Tab0EMail2.Text = Trim(HEhtEMail2)
            TxtEht1Tab0Code.Text = Trim(HEhtAlphaCode)
140:        SubEht1DatumFuellen(DTPEht1Tab0VBeg, HEhtVBeg)
            ' Each date goes through SubEht1DatumFuellen, so a blank end date or deadline
            ' (Space(10)) shows as an unchecked picker.
            SubEht1DatumFuellen(DTPEht1Tab0VEnd, HEhtVEnd)
            TxtEht1Tab0Bem1.Text = Trim(HEhtBem1)
            SubEht1DatumFuellen(DTPEht1Tab0Termi1, HEhtTermi1)
            TxtEht1Tab0Bem2.Text = Trim(HEhtBem2)
            SubEht1DatumFuellen(DTPEht1Tab0Termi2, HEhtTermi2)

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed (120, 130, 140 ...), so the message
            ' points to a block of the routine, not to a single statement.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab0Fuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened with FileOpen. The End that
            ' follows stops the whole program, so an error here ends the session instead of
            ' returning to the form.
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubEht1Tab1Fuellen()
        'Miete und Abrechnungsdaten in die Felder übertragen
120:    Try
            ' Garage and parking rent share one field, as do running costs and heating, the same
            ' sums the payment entry reads.
            HNumD = HEhtMKMiete1
            TxtEht1Tab1LKMiete.Text = FunNumDru72(HNumD)
            HNumD = HEhtMGMiete1 + HEhtMSMiete1
            TxtEht1Tab1LGSMiete.Text = FunNumDru72(HNumD)
            HNumD = HEhtMLNK + HEhtMLHz
            TxtEht1Tab1LNK.Text = FunNumDru72(HNumD)
            ' The sum covers the three monthly amounts, not the carried-forward amount.
            HNumD = HEhtMKMiete1 + HEhtMGMiete1 + HEhtMSMiete1 + HEhtMLNK + HEhtMLHz
            ' Example: basic rent 500, garage 40, parking 20, running costs 100 and heating 80
            ' show as 500, 60 and 180, with the sum 740. The VNK amount shown below is not part of
            ' that sum.
            LblEht1Tab1SummeBetr.Text = FunNumDru72(HNumD)
            HNumD = HEhtMVNK
            TxtEht1Tab1VNK.Text = FunNumDru72(HNumD)

130:        If HEhtMGewerbeMwStJN = True Then
                RadioEht1Tab1GewerbeMwStJ.Checked = True
            Else
                RadioEht1Tab1GewerbeMwStN.Checked = True
            End If
            If HEhtLastAbrJN = True Then
                RadioEht1Tab1LastAbrJ.Checked = True
            Else
                RadioEht1Tab1LastAbrN.Checked = True
            End If
            ' The bank details are shown trimmed, and Pruefen stores them back as typed.
            TxtEht1Tab1LastBkBez.Text = Trim(HEhtLastBkBez)
            TxtEht1Tab1LastBkIBAN.Text = Trim(HEhtLastBkIBAN)
            TxtEht1Tab1LastBkBIC.Text = Trim(HEhtLastBkBIC)
            TxtEht1Tab1LastBkInh.Text = Trim(HEhtLastBkInh)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab1Fuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The tenant's share of each key goes into the boxes, and the same key summed over the house
    ''' (HObj*) goes into the labels beside them. The meter rows follow, and the consumption labels
    ''' are computed last.
    ''' </summary>
    Private Sub SubEht1Tab2Fuellen()
        'Verteilerschlüssel des Mieters, Haus-Summen daneben, Zählerstände
120:    Try
            HNumD = HEhtEhtAnz
            TxtEht1Tab2EhtAnz.Text = FunNumDru72(HNumD)
            HNumD = HEhtQM
            TxtEht1Tab2QM.Text = FunNumDru72(HNumD)
            HNumD = HEhtNFl
            TxtEht1Tab2NFl.Text = FunNumDru72(HNumD)
            HNumD = HEhtGarAnz
            TxtEht1Tab2GarAnz.Text = FunNumDru72(HNumD)
            HNumD = HEhtStpAnz
            TxtEht1Tab2StpAnz.Text = FunNumDru72(HNumD)
            HNumD = HEhtProz1
            TxtEht1Tab2Proz1.Text = FunNumDru72(HNumD)
            HNumD = HEhtProz2
            TxtEht1Tab2Proz2.Text = FunNumDru72(HNumD)

            ' Haus-Summen; those of the two percentage keys are fixed at 100 by the layout.
130:        HNumD = HObjEhtAnz
            LblEht1Tab2ObjSuEhtAnz.Text = FunNumDru72(HNumD)
            HNumD = HObjQM
            LblEht1Tab2ObjSuQM.Text = FunNumDru72(HNumD)
            HNumD = HObjNFl
            LblEht1Tab2ObjSuNFl.Text = FunNumDru72(HNumD)
            HNumD = HObjGarAnz
            LblEht1Tab2ObjSuGarAnz.Text = FunNumDru72(HNumD)
            HNumD = HObjStpAnz
            LblEht1Tab2ObjSuStpAnz.Text = FunNumDru72(HNumD)

140:        SubEht1ZaehlerFuellen(TxtEht1Tab2Z1Nr, TxtEht1Tab2Z1Anf, TxtEht1Tab2Z1End, HEhtZ1Nr, HEhtZ1Anf, HEhtZ1End)
            SubEht1ZaehlerFuellen(TxtEht1Tab2Z2Nr, TxtEht1Tab2Z2Anf, TxtEht1Tab2Z2End, HEhtZ2Nr, HEhtZ2Anf, HEhtZ2End)
            SubEht1ZaehlerFuellen(TxtEht1Tab2Z3Nr, TxtEht1Tab2Z3Anf, TxtEht1Tab2Z3End, HEhtZ3Nr, HEhtZ3Anf, HEhtZ3End)
            SubEht1ZaehlerFuellen(TxtEht1Tab2Z4Nr, TxtEht1Tab2Z4Anf, TxtEht1Tab2Z4End, HEhtZ4Nr, HEhtZ4Anf, HEhtZ4End)
            SubEht1ZaehlerFuellen(TxtEht1Tab2Z5Nr, TxtEht1Tab2Z5Anf, TxtEht1Tab2Z5End, HEhtZ5Nr, HEhtZ5Anf, HEhtZ5End)
            ' This call must come after the five meter rows, because it reads the start and end
            ' boxes just filled, not the HEht* fields.
            SubEht1Tab2VerbrauchAnzeigen()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab2Fuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Tab 3 has three person keys, each with rows a, b and c. Every row holds a number of persons
    ''' with its from and to dates.
    ''' </summary>
    Private Sub SubEht1Tab3Fuellen()
        'Personenanzahl für die 3 Personenschlüssel mit 2 Änderungen
120:    Try
            SubEht1PersFuellen(TxtEht1Tab3Pers1aAnz, DTPEht1Tab3Pers1aBeg, DTPEht1Tab3Pers1aEnd, HEhtPers1aAnz, HEhtPers1aBeg, HEhtPers1aEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers1bAnz, DTPEht1Tab3Pers1bBeg, DTPEht1Tab3Pers1bEnd, HEhtPers1bAnz, HEhtPers1bBeg, HEhtPers1bEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers1cAnz, DTPEht1Tab3Pers1cBeg, DTPEht1Tab3Pers1cEnd, HEhtPers1cAnz, HEhtPers1cBeg, HEhtPers1cEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers2aAnz, DTPEht1Tab3Pers2aBeg, DTPEht1Tab3Pers2aEnd, HEhtPers2aAnz, HEhtPers2aBeg, HEhtPers2aEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers2bAnz, DTPEht1Tab3Pers2bBeg, DTPEht1Tab3Pers2bEnd, HEhtPers2bAnz, HEhtPers2bBeg, HEhtPers2bEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers2cAnz, DTPEht1Tab3Pers2cBeg, DTPEht1Tab3Pers2cEnd, HEhtPers2cAnz, HEhtPers2cBeg, HEhtPers2cEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers3aAnz, DTPEht1Tab3Pers3aBeg, DTPEht1Tab3Pers3aEnd, HEhtPers3aAnz, HEhtPers3aBeg, HEhtPers3aEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers3bAnz, DTPEht1Tab3Pers3bBeg, DTPEht1Tab3Pers3bEnd, HEhtPers3bAnz, HEhtPers3bBeg, HEhtPers3bEnd)
            SubEht1PersFuellen(TxtEht1Tab3Pers3cAnz, DTPEht1Tab3Pers3cBeg, DTPEht1Tab3Pers3cEnd, HEhtPers3cAnz, HEhtPers3cBeg, HEhtPers3cEnd)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab3Fuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubEht1Tab4Fuellen()
        'Zusatzschlüssel des Mieters, Haus-Summen daneben
        Dim TxtZus() As TextBox = {TxtEht1Tab4Zus1, TxtEht1Tab4Zus2, TxtEht1Tab4Zus3, TxtEht1Tab4Zus4, TxtEht1Tab4Zus5, TxtEht1Tab4Zus6, TxtEht1Tab4Zus7}
        Dim LblObjSuZus() As Label = {LblEht1Tab4ObjSuZus1, LblEht1Tab4ObjSuZus2, LblEht1Tab4ObjSuZus3, LblEht1Tab4ObjSuZus4, LblEht1Tab4ObjSuZus5, LblEht1Tab4ObjSuZus6, LblEht1Tab4ObjSuZus7}
        ' The four arrays pair the seven boxes, labels and values by index, so entry Z1 belongs to
        ' key Z1 + 1. The value arrays hold copies of the Decimal fields and are only read.
        Dim HEhtZus() As Decimal = {HEhtZus1, HEhtZus2, HEhtZus3, HEhtZus4, HEhtZus5, HEhtZus6, HEhtZus7}
        Dim HObjZus() As Decimal = {HObjZus1, HObjZus2, HObjZus3, HObjZus4, HObjZus5, HObjZus6, HObjZus7}

120:    Try
            ' The range 0 to 6 covers the seven entries of each array. A key added to the layout
            ' must be added to all four arrays and to this bound.
            For Z1 = 0 To 6
                HNumD = HEhtZus(Z1)
                TxtZus(Z1).Text = FunNumDru73(HNumD)
                HNumD = HObjZus(Z1)
                LblObjSuZus(Z1).Text = FunNumDru73(HNumD)
            Next Z1

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab4Fuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' A stored date shows in the picker with its box checked; blanks or any other text leave the
    ''' box unchecked, which Pruefen reads back as no date.
    ''' </summary>
    Private Sub SubEht1DatumFuellen(ByVal DTP As DateTimePicker, ByVal HDatum As String)
        ' A Space(10) date fails IsDate and leaves the box unchecked. The picker then keeps its
        ' previous Value, which FunEht1DatumLesen ignores while the box is unchecked.
        If IsDate(HDatum) = True Then
            DTP.Value = CDate(HDatum)
            DTP.Checked = True
        Else
            DTP.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows one person row: the count is formatted by FunNumDru22, and the two dates become
    ''' pickers that are unchecked when the stored date is blank.
    ''' </summary>
    Private Sub SubEht1PersFuellen(ByVal TxtAnz As TextBox, ByVal DTPBeg As DateTimePicker, ByVal DTPEnd As DateTimePicker,
                                   ByVal HAnz As Decimal, ByVal HBeg As String, ByVal HEnd As String)
        HNumD = HAnz
        TxtAnz.Text = FunNumDru22(HNumD)
        SubEht1DatumFuellen(DTPBeg, HBeg)
        SubEht1DatumFuellen(DTPEnd, HEnd)
    End Sub

    Private Sub SubEht1ZaehlerFuellen(ByVal TxtNr As TextBox, ByVal TxtAnf As TextBox, ByVal TxtEnd As TextBox,
                                      ByVal HNr As String, ByVal HAnf As Decimal, ByVal HEnd As Decimal)
        ' Readings have 3 decimals.
        TxtNr.Text = Trim(HNr)
        HNumD = HAnf
        TxtAnf.Text = FunNumDru73(HNumD)
        HNumD = HEnd
        TxtEnd.Text = FunNumDru73(HNumD)
    End Sub

    ''' <summary>
    ''' Shows the consumption of each meter row from the readings on the screen: end minus start,
    ''' only once an end reading above 0 is given, as the display of the tenant does.
    ''' </summary>
    Private Sub SubEht1Tab2VerbrauchAnzeigen()
        ' Rows are paired by index across the three arrays: meters Z1 to Z5 are entries 0 to 4.
        Dim TxtAnf() As TextBox = {TxtEht1Tab2Z1Anf, TxtEht1Tab2Z2Anf, TxtEht1Tab2Z3Anf, TxtEht1Tab2Z4Anf, TxtEht1Tab2Z5Anf}
        Dim TxtEnd() As TextBox = {TxtEht1Tab2Z1End, TxtEht1Tab2Z2End, TxtEht1Tab2Z3End, TxtEht1Tab2Z4End, TxtEht1Tab2Z5End}
        Dim LblVerbrauch() As Label = {LblEht1Tab2Z1Verbrauch, LblEht1Tab2Z2Verbrauch, LblEht1Tab2Z3Verbrauch, LblEht1Tab2Z4Verbrauch, LblEht1Tab2Z5Verbrauch}

        For Z1 = 0 To 4
            ' Each label is cleared first, so a row whose readings were removed or made
            ' non-numeric shows nothing rather than an old value.
            LblVerbrauch(Z1).Text = vbNullString
            If IsNumeric(TxtAnf(Z1).Text) And IsNumeric(TxtEnd(Z1).Text) Then
                ' Example: start 1234.5 and end 1300 give 65.5. An empty or 0 end leaves the label
                ' blank. An end below the start shows a negative value, because only the end
                ' reading is tested here.
                If CDec(TxtEnd(Z1).Text) > 0 Then
                    HNumD = CDec(TxtEnd(Z1).Text) - CDec(TxtAnf(Z1).Text)
                    LblVerbrauch(Z1).Text = FunNumDru73(HNumD)
                End If
            End If
        Next Z1
    End Sub

#End Region

#Region "Pruefen"

    ''' <summary>
    ''' Tab 0 is checked top to bottom, and each value is copied into its HEht* field as soon as it
    ''' passes. After an error, the fields checked before it already hold the new values.
    ''' </summary>
    Private Sub SubEht1Tab0Pruefen()
120:    Try
            ' HFehlKz True means the tab passed. Every error path below sets it to False after its
            ' message and then leaves.
            HFehlKz = True
            ' The number is the key of the tenant: 1 - 999 for the unit, 0 - 99 for its tenants.
            If IsNumeric(TxtEht1Tab0EhtNr1.Text) = False Then
                MsgBox(Trim(LblEht1Tab0EhtNr1.Text) & " von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            ' Both bounds are compared as Decimal, before the conversion to Short below. So 0 and
            ' 1000 fail, while 999.4 passes.
            If CDec(TxtEht1Tab0EhtNr1.Text) < 1 Or CDec(TxtEht1Tab0EhtNr1.Text) > 999 Then
                MsgBox(Trim(LblEht1Tab0EhtNr1.Text) & " von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            ' CShort rounds a fraction that passed the range test: 12.6 is stored as 13, so the
            ' stored number can differ from the text.
            HEhtNr1 = CShort(TxtEht1Tab0EhtNr1.Text)
130:        If IsNumeric(TxtEht1Tab0EhtNr2.Text) = False Then
                MsgBox(Trim(LblEht1Tab0EhtNr2.Text) & " von 0 - 99 !", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            ' Example: -1 and 100 fail. An empty box already failed IsNumeric above.
            If CDec(TxtEht1Tab0EhtNr2.Text) < 0 Or CDec(TxtEht1Tab0EhtNr2.Text) > 99 Then
                MsgBox(Trim(LblEht1Tab0EhtNr2.Text) & " von 0 - 99 !", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            HEhtNr2 = CShort(TxtEht1Tab0EhtNr2.Text)

140:        HEhtLage = TxtEht1Tab0Lage.Text
            ' With no entry selected, the type is stored as 0, the first entry of the list.
            If CboEht1Tab0EhtArt.SelectedIndex >= 0 Then
                HEhtArt = CboEht1Tab0EhtArt.SelectedIndex
            Else
                HEhtArt = 0
            End If
            ' Only the Yes button is read, since the No button of the pair is always its
            ' complement.
            HEhtLeerJN = RadioEht1Tab0LeerJ.Checked
            HEhtName1 = TxtEht1Tab0Name1.Text
            HEhtName2 = TxtEht1Tab0Name2.Text
            HEhtStr = TxtEht1Tab0Str.Text
            HEhtLand = TxtEht1Tab0Land.Text
            HEhtPLZ = TxtEht1Tab0PLZ.Text
            HEhtOrt = TxtEht1Tab0Ort.Text
            HEhtAnrede1 = TxtEht1Tab0Anrede1.Text
            HEhtAnrede2 = TxtEht1Tab0Anrede2.Text
            HEhtTele1 = TxtEht1Tab0Tele1.Text
            HEhtTele2 = TxtEht1Tab0Tele2.Text
            HEhtHandy1 = TxtEht1Tab0Handy1.Text
            HEhtHandy2 = TxtEht1Tab0Handy2.Text
            HEhtEMail1 = TxtEht1Tab0EMail1.Text
            HEhtEMail2 = TxtEht1Tab0EMail2.Text

            ' The alpha code sorts the tenants and must always be given.
150:        HZwAlphaFeld = TxtEht1Tab0Code.Text
            ' FunAlphaFeldPruefen receives the text through HZwAlphaFeld. On False the code counts
            ' as missing and nothing of it is stored.
            If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                MsgBox(Trim(LblEht1Tab0Code.Text) & " fehlt !", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            ' The code is stored trimmed and in upper case, so " abc" is kept as "ABC". The other
            ' texts of the tab keep their blanks as typed.
            HEhtAlphaCode = UCase(Trim(TxtEht1Tab0Code.Text))

            ' The start of the tenancy (or vacancy) must always be given.
160:        If DTPEht1Tab0VBeg.Checked = False Then
                MsgBox("Das Datum '" & Trim(LblEht1Tab0VBeg.Text) & "' muss immer ausgefüllt sein.", MsgBoxStyle.Critical, HProgBez)
                HFehlKz = False
                Exit Sub
            End If
            ' The end of the tenancy and the two deadlines are optional: an unchecked picker is
            ' stored as Space(10).
            HEhtVBeg = FunEht1DatumLesen(DTPEht1Tab0VBeg)
            HEhtVEnd = FunEht1DatumLesen(DTPEht1Tab0VEnd)
            HEhtBem1 = TxtEht1Tab0Bem1.Text
            HEhtTermi1 = FunEht1DatumLesen(DTPEht1Tab0Termi1)
            HEhtBem2 = TxtEht1Tab0Bem2.Text
            HEhtTermi2 = FunEht1DatumLesen(DTPEht1Tab0Termi2)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab0Pruefen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The amounts are checked in screen order and stored one by one. An error in VNK therefore
    ''' leaves the new values already in HEhtMKMiete1, HEhtMGMiete1 and HEhtMLNK.
    ''' </summary>
    Private Sub SubEht1Tab1Pruefen()
120:    Try
            HFehlKz = True
            If FunEht1BetragPruefen(TxtEht1Tab1LKMiete, LblEht1Tab1LKMiete.Text, HEhtMKMiete1) = False Then Exit Sub
            ' The combined garage and parking amount is stored in HEhtMGMiete1 alone, and the
            ' combined running costs and heating in HEhtMLNK.
            If FunEht1BetragPruefen(TxtEht1Tab1LGSMiete, LblEht1Tab1LGSMiete.Text, HEhtMGMiete1) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab1LNK, LblEht1Tab1LNK.Text, HEhtMLNK) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab1VNK, LblEht1Tab1VNK.Text, HEhtMVNK) = False Then Exit Sub
            ' The screen shows garage with parking and running costs with heating as one amount
            ' each, so the second part of each pair is kept at 0 and the sums stay the same.
            HEhtMSMiete1 = 0
            ' Example: garage 40 and parking 20, shown as 60, are stored as 60 and 0. Running
            ' costs 100 and heating 80, shown as 180, are stored as 180 and 0. The next fill of
            ' tab 1 therefore shows the same 60 and 180.
            HEhtMLHz = 0

130:        HEhtMGewerbeMwStJN = RadioEht1Tab1GewerbeMwStJ.Checked
            ' Only the Yes buttons are read. The bank texts are stored as typed, without trimming.
            HEhtLastAbrJN = RadioEht1Tab1LastAbrJ.Checked
            HEhtLastBkBez = TxtEht1Tab1LastBkBez.Text
            HEhtLastBkIBAN = TxtEht1Tab1LastBkIBAN.Text
            HEhtLastBkBIC = TxtEht1Tab1LastBkBIC.Text
            HEhtLastBkInh = TxtEht1Tab1LastBkInh.Text

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab1Pruefen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The key shares are checked first, then the five meter rows. The first failure stops the
    ''' routine, and every field after it keeps its old value.
    ''' </summary>
    Private Sub SubEht1Tab2Pruefen()
120:    Try
            HFehlKz = True
            ' The keys use the amount range of FunEht1BetragPruefen, ±9,999,999.99. No share is
            ' compared with its house sum here.
            If FunEht1BetragPruefen(TxtEht1Tab2EhtAnz, LblEht1Tab2EhtAnz.Text, HEhtEhtAnz) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab2QM, LblEht1Tab2QM.Text, HEhtQM) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab2NFl, LblEht1Tab2NFl.Text, HEhtNFl) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab2GarAnz, LblEht1Tab2GarAnz.Text, HEhtGarAnz) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab2StpAnz, LblEht1Tab2StpAnz.Text, HEhtStpAnz) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab2Proz1, LblEht1Tab2Proz1.Text, HEhtProz1) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab2Proz2, LblEht1Tab2Proz2.Text, HEhtProz2) = False Then Exit Sub

            ' End readings below the start are checked afterwards by SubEhtPruefenZ15.
130:        If FunEht1ZaehlerPruefen(TxtEht1Tab2Z1Nr, TxtEht1Tab2Z1Anf, TxtEht1Tab2Z1End, LblEht1Tab2Z1Bez.Text, HEhtZ1Nr, HEhtZ1Anf, HEhtZ1End) = False Then Exit Sub
            If FunEht1ZaehlerPruefen(TxtEht1Tab2Z2Nr, TxtEht1Tab2Z2Anf, TxtEht1Tab2Z2End, LblEht1Tab2Z2Bez.Text, HEhtZ2Nr, HEhtZ2Anf, HEhtZ2End) = False Then Exit Sub
            If FunEht1ZaehlerPruefen(TxtEht1Tab2Z3Nr, TxtEht1Tab2Z3Anf, TxtEht1Tab2Z3End, LblEht1Tab2Z3Bez.Text, HEhtZ3Nr, HEhtZ3Anf, HEhtZ3End) = False Then Exit Sub
            If FunEht1ZaehlerPruefen(TxtEht1Tab2Z4Nr, TxtEht1Tab2Z4Anf, TxtEht1Tab2Z4End, LblEht1Tab2Z4Bez.Text, HEhtZ4Nr, HEhtZ4Anf, HEhtZ4End) = False Then Exit Sub
            If FunEht1ZaehlerPruefen(TxtEht1Tab2Z5Nr, TxtEht1Tab2Z5Anf, TxtEht1Tab2Z5End, LblEht1Tab2Z5Bez.Text, HEhtZ5Nr, HEhtZ5Anf, HEhtZ5End) = False Then Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab2Pruefen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubEht1Tab3Pruefen()
        ' The dates are checked afterwards by SubEhtPruefenPers (from-date for a number of
        ' persons, end not before start).
120:    Try
            ' There are nine rows, three per key. The message of a failing count joins the key
            ' heading and the row caption.
            HFehlKz = True
            If FunEht1PersPruefen(TxtEht1Tab3Pers1aAnz, DTPEht1Tab3Pers1aBeg, DTPEht1Tab3Pers1aEnd, LblEht1Tab3UebPers1Schl.Text, LblEht1Tab3Pers1aAnz.Text, HEhtPers1aAnz, HEhtPers1aBeg, HEhtPers1aEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers1bAnz, DTPEht1Tab3Pers1bBeg, DTPEht1Tab3Pers1bEnd, LblEht1Tab3UebPers1Schl.Text, LblEht1Tab3Pers1bAnz.Text, HEhtPers1bAnz, HEhtPers1bBeg, HEhtPers1bEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers1cAnz, DTPEht1Tab3Pers1cBeg, DTPEht1Tab3Pers1cEnd, LblEht1Tab3UebPers1Schl.Text, LblEht1Tab3Pers1cAnz.Text, HEhtPers1cAnz, HEhtPers1cBeg, HEhtPers1cEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers2aAnz, DTPEht1Tab3Pers2aBeg, DTPEht1Tab3Pers2aEnd, LblEht1Tab3UebPers2Schl.Text, LblEht1Tab3Pers2aAnz.Text, HEhtPers2aAnz, HEhtPers2aBeg, HEhtPers2aEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers2bAnz, DTPEht1Tab3Pers2bBeg, DTPEht1Tab3Pers2bEnd, LblEht1Tab3UebPers2Schl.Text, LblEht1Tab3Pers2bAnz.Text, HEhtPers2bAnz, HEhtPers2bBeg, HEhtPers2bEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers2cAnz, DTPEht1Tab3Pers2cBeg, DTPEht1Tab3Pers2cEnd, LblEht1Tab3UebPers2Schl.Text, LblEht1Tab3Pers2cAnz.Text, HEhtPers2cAnz, HEhtPers2cBeg, HEhtPers2cEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers3aAnz, DTPEht1Tab3Pers3aBeg, DTPEht1Tab3Pers3aEnd, LblEht1Tab3UebPers3Schl.Text, LblEht1Tab3Pers3aAnz.Text, HEhtPers3aAnz, HEhtPers3aBeg, HEhtPers3aEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers3bAnz, DTPEht1Tab3Pers3bBeg, DTPEht1Tab3Pers3bEnd, LblEht1Tab3UebPers3Schl.Text, LblEht1Tab3Pers3bAnz.Text, HEhtPers3bAnz, HEhtPers3bBeg, HEhtPers3bEnd) = False Then Exit Sub
            If FunEht1PersPruefen(TxtEht1Tab3Pers3cAnz, DTPEht1Tab3Pers3cBeg, DTPEht1Tab3Pers3cEnd, LblEht1Tab3UebPers3Schl.Text, LblEht1Tab3Pers3cAnz.Text, HEhtPers3cAnz, HEhtPers3cBeg, HEhtPers3cEnd) = False Then Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab3Pruefen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Only the seven tenant values are taken back. The house sums shown beside them are display
    ''' only.
    ''' </summary>
    Private Sub SubEht1Tab4Pruefen()
120:    Try
            HFehlKz = True
            If FunEht1BetragPruefen(TxtEht1Tab4Zus1, LblEht1Tab4Zus1.Text, HEhtZus1) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab4Zus2, LblEht1Tab4Zus2.Text, HEhtZus2) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab4Zus3, LblEht1Tab4Zus3.Text, HEhtZus3) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab4Zus4, LblEht1Tab4Zus4.Text, HEhtZus4) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab4Zus5, LblEht1Tab4Zus5.Text, HEhtZus5) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab4Zus6, LblEht1Tab4Zus6.Text, HEhtZus6) = False Then Exit Sub
            If FunEht1BetragPruefen(TxtEht1Tab4Zus7, LblEht1Tab4Zus7.Text, HEhtZus7) = False Then Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab4Pruefen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' 10 characters "dd.MM.yyyy" for a checked picker, Space(10) for an unchecked one.
    ''' </summary>
    Private Function FunEht1DatumLesen(ByVal DTP As DateTimePicker) As String
        ' An unchecked picker still holds a Value, so only Checked decides whether a date is
        ' stored.
        If DTP.Checked = True Then
            ' The dots in the pattern are literal and day and month are padded, so a checked
            ' picker always gives exactly 10 characters.
            FunEht1DatumLesen = Format(DTP.Value, "dd.MM.yyyy")
        Else
            FunEht1DatumLesen = Space(10)
        End If
    End Function

    ''' <summary>
    ''' Takes the number of a field into HBetrag. A text that is no number or lies outside
    ''' ±9,999,999.99 shows "caption falsch !", sets HFehlKz to False and returns False; HBetrag
    ''' is then left as it was.
    ''' </summary>
    Private Function FunEht1BetragPruefen(ByVal Txt As TextBox, ByVal HBez As String, ByRef HBetrag As Decimal) As Boolean
        ' The result starts as False, so every path that does not reach the success exit returns
        ' False.
        FunEht1BetragPruefen = False
        If IsNumeric(Txt.Text) = True Then
            ' IsNumeric and CDec both follow the separators of the current culture, so the text is
            ' read as typed in that culture.
            HNumD = CDec(Txt.Text)
            ' Example: 10000000 and -10000000 fail, while 9999999.99 passes. The D suffix keeps
            ' both bounds Decimal.
            If HNumD >= -9999999.99D And HNumD <= 9999999.99D Then
                HBetrag = HNumD
                FunEht1BetragPruefen = True
                Exit Function
            End If
        End If
        ' One message covers both cases, a text that is no number and an amount out of range,
        ' headed by the trimmed caption.
        MsgBox(Trim(HBez) & " falsch !", MsgBoxStyle.Critical, HProgBez)
        HFehlKz = False
    End Function

    ''' <summary>
    ''' Stores one person row: the count through FunEht1BetragPruefen, then both dates. When the
    ''' count fails it returns False, and the two dates keep their old values.
    ''' </summary>
    Private Function FunEht1PersPruefen(ByVal TxtAnz As TextBox, ByVal DTPBeg As DateTimePicker, ByVal DTPEnd As DateTimePicker,
                                        ByVal HSchl As String, ByVal HBez As String,
                                        ByRef HAnz As Decimal, ByRef HBeg As String, ByRef HEnd As String) As Boolean
        FunEht1PersPruefen = FunEht1BetragPruefen(TxtAnz, Trim(HSchl) & ", " & HBez, HAnz)
        If FunEht1PersPruefen = False Then Exit Function
        ' The dates are only read here. The from-date rule and the order of the dates are checked
        ' afterwards by SubEhtPruefenPers.
        HBeg = FunEht1DatumLesen(DTPBeg)
        HEnd = FunEht1DatumLesen(DTPEnd)
    End Function

    ''' <summary>
    ''' Stores one meter row in three steps: the start reading, then the end reading, then the
    ''' number. It returns False at the first reading that fails.
    ''' </summary>
    Private Function FunEht1ZaehlerPruefen(ByVal TxtNr As TextBox, ByVal TxtAnf As TextBox, ByVal TxtEnd As TextBox, ByVal HBez As String,
                                           ByRef HNr As String, ByRef HAnf As Decimal, ByRef HEnd As Decimal) As Boolean
        ' The message joins the row label with the caption of the start or end column, for example
        ' the meter label followed by the end caption and "falsch !".
        FunEht1ZaehlerPruefen = FunEht1BetragPruefen(TxtAnf, Trim(HBez) & Space(1) & Trim(LblEht1Tab2UebZ15Anf.Text), HAnf)
        If FunEht1ZaehlerPruefen = False Then Exit Function
        FunEht1ZaehlerPruefen = FunEht1BetragPruefen(TxtEnd, Trim(HBez) & Space(1) & Trim(LblEht1Tab2UebZ15End.Text), HEnd)
        If FunEht1ZaehlerPruefen = False Then Exit Function
        ' The number is stored only when both readings passed. A failing end reading thus leaves
        ' the new start in HAnf but the old number in HNr.
        HNr = TxtNr.Text
    End Function

#End Region

End Class
