' Form code for maintaining tenant ("Mieter") master records, built on routines and globals that
' live elsewhere in the class and in shared modules. A list of tenants (ListViewEhtNr) drives the
' form: selecting an entry loads its record into five tabs, the save button checks all tabs and
' writes the record, and the delete menu blanks the record and all of its bookings. Record access
' always follows the same order: set the record number (HEhtSatzNr or HZalSatzNr), open the file,
' get or put the record through the H… globals, then close the file. Text boxes are highlighted on
' Enter, restored on Leave, and numeric fields are reformatted on Leave.
Option Strict Off
Option Explicit On
Partial Friend Class H5PEht1
	Inherits System.Windows.Forms.Form

	Public Sub MnuEht1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuEht1Ende.Click
		' FileClose without arguments closes every file opened with FileOpen, so nothing stays
		' open after the form is gone.
		FileClose()
		Me.Close()
	End Sub
	
	Public Sub MnuEht1Erf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuEht1Erf.Click
		
		SubEht1Erf()
	End Sub
	
	
	''' <summary>
	''' For each selected list entry, this loads the record, fills the tabs so the user sees what
	''' will be removed, and asks for confirmation. It then blanks every matching booking of the
	''' current object and finally blanks the tenant record itself.
	''' </summary>
	Sub MnuEht1Loe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuEht1Loe.Click
        ' These copies of the loaded number pair are what the booking scan compares against.
        Dim HLoeEhtNr1, HLoeEhtNr2 As Short
120:
        Try

            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("In der Anzeige der Mieter fehlt die Markierung für einen Mieter !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            HLoeEhtNr1 = 0
            HLoeEhtNr2 = 0
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The record number sits in the last list column; text that is not numeric is
                ' treated as an internal error and stops the deletion.
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("interner Fehler in Routine SubEht1EhtLoe für HEhtSatzNr !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                HEhtSatzNr = CInt(HText1)

                ' Valid record numbers run from 1 to 32000; anything outside that range counts as
                ' not found.
                If HEhtSatzNr < 1 Or HEhtSatzNr > 32000 Then
                    MsgBox("Mieter-Stammsatz nicht gefunden !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' SubEhtGetH needs the file open and HEhtSatzNr set; the file is closed straight
                ' after reading because it is reopened for the write further down.
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)
                HLoeEhtNr1 = HEhtNr1
                HLoeEhtNr2 = HEhtNr2

                ' All five tabs are filled from the loaded record, and tab 0 is shown while the
                ' confirmation question is open.
                SubEht1Tab4Fuellen()
                SubEht1Tab3Fuellen()
                SubEht1Tab2Fuellen()
                SubEht1Tab1Fuellen()
                SubEht1Tab0Fuellen()
                TabControl.SelectedIndex = 0

                ' Answering No leaves the files and the list unchanged, since nothing has been
                ' written yet.
                If MsgBox("Mit dem Löschbefehl werden alle Daten und Buchungen des Mieters gelöscht!" & vbCrLf & "Eine Wiederherstellung der Daten ist mit dem Programm '" & MnuSich.Text & "/" & MnuSichSich2.Text & "' möglich." & vbCrLf & vbCrLf & "Mieter Nr. " & HEhtNr1 & "/" & HEhtNr2 & Space(1) & HEhtAlphaCode & " löschen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor

                Me.Cursor = Cursors.WaitCursor
                ' SubZalGetH blanks every booking whose account is not in the account table, so
                ' the table is loaded first, as the booking deletion does.
                SubVKtoTLaden()
                SubZalOpen()
                ' The booking count is the file length divided by 500 and truncated by Int, e.g. a
                ' 25,250-byte file gives 50.5 and so 50 records.
                IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
                For IndZalAnf = 1 To IndZalEnd
40:
                    HZalSatzNr = IndZalAnf
                    SubZalGetH()
                    ' Only bookings of the current object are considered, and records with key
                    ' ZAL60 or ZAL61 are skipped whatever their tenant number.
                    If HZalObjNr <> H6ObjNr Then Continue For
                    If HZalSKZ = "ZAL60" Then Continue For
                    If HZalSKZ = "ZAL61" Then Continue For
                    ' A booking is deleted only when both tenant number parts match. It is filled
                    ' by SubZalForm and written back through SubZalPutH while HZalSatzNr still
                    ' holds the loop position, and HZalGeloescht counts these deletions.
                    If HZalEhtNr1 = HLoeEhtNr1 And HZalEhtNr2 = HLoeEhtNr2 Then
                        SubZalForm()
                        SubZalPutH()
                        HZalGeloescht = HZalGeloescht + 1
                    End If
                Next IndZalAnf
                FileClose(DNr6Zal)
50:
                Me.Cursor = Cursors.Default
                ' The tenant record is replaced by SubEhtForm's values and written with HEhtSatzNr
                ' still set from the read above; the file has to be reopened because it was closed
                ' after reading.
                SubEhtForm()
                SubEhtOpen()
                SubEhtPutH()
                FileClose(DNr6Eht)
                HWohGeloescht = CShort(HWohGeloescht + 1)

                Me.Cursor = Cursors.Default

                ' Exit For stops after the first selected entry is removed, because removing an
                ' item shifts the indices of the entries after it.
                For Z1 = 0 To ListViewEhtNr.Items.Count - 1
                    If ListViewEhtNr.Items(Z1).Selected = True Then
                        ListViewEhtNr.Items(Z1).Remove()
                        Exit For
                    End If
                Next Z1

                MsgBox("Mieter-Nr. " & HLoeEhtNr1 & "/" & HLoeEhtNr2 & " mit allen Buchungen ist gelöscht !", MsgBoxStyle.Information, HProgBez)

                ' When no tenants remain, processing stops with a notice instead of selecting a
                ' non-existent item.
                If ListViewEhtNr.Items.Count = 0 Then
                    MsgBox("Die Stammdaten für die Mieter fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Information, HProgBez)
                    Exit Sub
                End If

                ' Reselecting the first entry keeps the list from being left without a selection.
                ListViewEhtNr.Items(0).Selected = True
                TabControl.SelectedIndex = 0
            Next

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed (120, 40 or 50 here), which locates
            ' the failure. All files are then closed and End terminates the whole application.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuEht1EhtLoe !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

	End Sub
	
	
	''' <summary>
	''' Saves the tenant record. HEhtErfAend must be "E" for a new record or "A" for a change. The
	''' tabs are checked in order 0 to 4, and the first one that fails is brought to front. Three
	''' general checks follow, each reporting HFehlText.
	''' </summary>
	Private Sub ButtonEht1Sp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonEht1Sp.Click
        Dim FunAnzErg As String
        Dim FunAnzEhtWert1, FunAnzEhtWert2 As Short

12:
        Try

            If HEhtErfAend <> "E" And HEhtErfAend <> "A" Then
                MsgBox("Mieterstammdaten erfassen oder ändern ?", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If

            SubEht1Tab0Pruefen()
            If HFehlKz = False Then
                TabControl.SelectedIndex = 0
                Exit Sub
            End If
            SubEht1Tab1Pruefen()
            If HFehlKz = False Then
                TabControl.SelectedIndex = 1
                Exit Sub
            End If
            SubEht1Tab2Pruefen()
            If HFehlKz = False Then
                TabControl.SelectedIndex = 2
                Exit Sub
            End If
            SubEht1Tab3Pruefen()
            If HFehlKz = False Then
                TabControl.SelectedIndex = 3
                Exit Sub
            End If
            SubEht1Tab4Pruefen()
            If HFehlKz = False Then
                TabControl.SelectedIndex = 4
                Exit Sub
            End If

50:
            SubEhtPruefenAllg()
            If HFehlKzSubEhtPruefenAllg = False Then
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            SubEhtPruefenZ15()
            If HFehlKzSubEhtPruefenZ15 = False Then
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            SubEhtPruefenPers()
            If HFehlKzSubEhtPruefenPers = False Then
                MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' For a new record, the formatted number pair is compared with column 1 of every list
            ' entry, so duplicate numbers are rejected before anything is written. CShort throws
            ' on non-numeric text, which ends in the Catch block.
            If HEhtErfAend = "E" Then
                If ListViewEhtNr.Items.Count > 0 Then
                    FunAnzErg = Nothing
                    HFunAnz1 = CShort(TxtEht1Tab0EhtNr1.Text)
                    HFunAnz2 = CShort(TxtEht1Tab0EhtNr2.Text)
                    FunAnzEhtWert1 = CShort(HFunAnz1)
                    FunAnzEhtWert2 = CShort(HFunAnz2)
                    ' FunAnzEhtNr12 produces the same text form as list column 1, so the two can
                    ' be compared as plain strings.
                    FunAnzErg = FunAnzEhtNr12(FunAnzEhtWert1, FunAnzEhtWert2)
                    HFunAnz2 = FunAnzEhtWert2
                    HFunAnz1 = FunAnzEhtWert1
150:
                    For Z1 = 0 To ListViewEhtNr.Items.Count - 1
152:
                        LVItemEhtNr = ListViewEhtNr.Items(Z1)
                        If LVItemEhtNr.SubItems(1).Text = FunAnzErg Then
158:
                            MsgBox("Mieter-Nr. " & FunAnzErg & " bereits vorhanden !" & vbCrLf & "Vergeben Sie eine andere Mieter-Nr.", MsgBoxStyle.Critical, HProgBez)
                            Exit Sub
                        End If
                    Next Z1
                End If
            End If

            Select Case HEhtErfAend
                Case "E"
                    SubEhtOpen()
                    ' A new record is appended: its number is the count of whole 10,000-byte
                    ' records plus one, e.g. a 30,000-byte file gives record 4.
                    HEhtSatzNr = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000) + 1
                    ' Every newly created record is given the key EHT61 before it is written.
                    HEhtSKZ = "EHT61"
                    SubEhtPutH()
                    FileClose()

                ' A change writes back to whatever HEhtSatzNr currently holds, which is not set in
                ' this method, so it must still refer to the loaded record.
                Case "A"
                    SubEhtOpen()
                    SubEhtPutH()
                    FileClose()
            End Select

            LblEht1SpEnde.Visible = True
            LblEht1SpEnde.Text = "Mieter-Stammdaten gespeichert !"
            ZKeyPress = 0
200:
            ' The list is rebuilt from the file, which drops the previous selection; the loop
            ' below selects the saved number again.
            SubListViewEhtNrFuellen()

            'jetzt wieder erf. Satz anzeigen:
450:
            For Z1 = 0 To ListViewEhtNr.Items.Count - 1
452:
                LVItemEhtNr = ListViewEhtNr.Items(Z1)
                ' If either number field no longer holds numeric text, the method ends without
                ' selecting anything.
                If IsNumeric(TxtEht1Tab0EhtNr1.Text) = True Then
                    HFunAnz1 = CShort(TxtEht1Tab0EhtNr1.Text)
                Else
                    Exit Sub
                End If
455:
                If IsNumeric(TxtEht1Tab0EhtNr2.Text) = True Then
                    HFunAnz2 = CShort(TxtEht1Tab0EhtNr2.Text)
                Else
                    Exit Sub
                End If
                FunAnzEhtWert1 = CShort(HFunAnz1)
                FunAnzEhtWert2 = CShort(HFunAnz2)
                FunAnzErg = FunAnzEhtNr12(FunAnzEhtWert1, FunAnzEhtWert2)
                HFunAnz2 = FunAnzEhtWert2
                HFunAnz1 = FunAnzEhtWert1
                HText1 = FunAnzErg
                If LVItemEhtNr.SubItems(1).Text = HText1 Then
458:
                    ListViewEhtNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1

            ' HListViewEhtNrIndex is set only when an entry was found, and EnsureVisible scrolls
            ' that entry into view.
            If ListViewEhtNr.SelectedItems.Count > 0 Then
510:
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                If HListViewEhtNrIndex >= 0 Then
512:
                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ButtonEht1Sp !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub RadioEht1Tab0LeerJ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEht1Tab0LeerJ.CheckedChanged
        ' Setting HEhtLeerJN and relabelling the begin and end dates switches the dates between a
        ' vacancy period ("Leerstand") and a tenancy period; the partner radio button handles the
        ' opposite case.
        If RadioEht1Tab0LeerJ.Checked = True Then
            HEhtLeerJN = True
            LblEht1Tab0VBeg.Text = "Leerstand ab "
            LblEht1Tab0VEnd.Text = "Leerstand bis "
        End If
    End Sub

    Private Sub RadioEht1Tab0LeerN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioEht1Tab0LeerN.CheckedChanged
        If RadioEht1Tab0LeerN.Checked = True Then
            HEhtLeerJN = False
            LblEht1Tab0VBeg.Text = "Mieter ab "
            LblEht1Tab0VEnd.Text = "Mieter bis "
        End If
    End Sub

    ''' <summary>
    ''' Each tab rebuilds its content whenever it becomes the selected tab; indices above 4 do
    ''' nothing.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabControl.SelectedIndexChanged
122:
        Try
            Select Case TabControl.SelectedIndex
                Case 0
                    SubEht1Tab0Aufbau()

                Case 1
                    SubEht1Tab1Aufbau()

                Case 2
                    SubEht1Tab2Aufbau()

                Case 3
                    SubEht1Tab3Aufbau()

                Case 4
                    SubEht1Tab4Aufbau()
            End Select

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".TabControl.SelectedIndex !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
	
	Private Sub TxtEht1Tab0EhtNr1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab0EhtNr1.Leave
		' Restores the normal background that the Enter highlight replaced.
		TxtEht1Tab0EhtNr1.BackColor = HausMStart.LblColorLeave.BackColor
		' Resetting HEhtNr1 to 0 first means that any rejected input leaves it at 0, and 0 also
		' skips the default-value step below.
		HEhtNr1 = 0
		If Len(Trim(TxtEht1Tab0EhtNr1.Text)) > 3 Then
			MsgBox("falsche Eingabe im Feld " & LblEht1Tab0EhtNr1.Text)
			Exit Sub
		End If
		' The range check against Short runs before CShort so that large numeric input is refused
		' instead of overflowing. For example, "7" becomes HEhtNr1 = 7 and the field shows
		' FunAnz3N(7).
		If IsNumeric(TxtEht1Tab0EhtNr1.Text) AndAlso CDbl(TxtEht1Tab0EhtNr1.Text) >= Short.MinValue AndAlso CDbl(TxtEht1Tab0EhtNr1.Text) <= Short.MaxValue Then
			HEhtNr1 = CShort(TxtEht1Tab0EhtNr1.Text)
			HFunAnz1 = HEhtNr1
			TxtEht1Tab0EhtNr1.Text = FunAnz3N(HFunAnz1)
		Else
			MsgBox("falsche Eingabe im Feld " & LblEht1Tab0EhtNr1.Text)
			Exit Sub
		End If
		' Only numbers of 1 or more trigger SubEht1ErfWerteVorgabe.
		If HEhtNr1 < 1 Then
			Exit Sub
		End If
        SubEht1ErfWerteVorgabe()
    End Sub
	
	Private Sub TxtEht1Tab0EhtNr2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab0EhtNr2.Leave
		TxtEht1Tab0EhtNr2.BackColor = HausMStart.LblColorLeave.BackColor
		' The second number part allows at most two characters and is formatted with FunAnz3N like
		' the first, but it triggers no default-value step.
		HEhtNr2 = 0
		If Len(Trim(TxtEht1Tab0EhtNr2.Text)) > 2 Then
			MsgBox("falsche Eingabe im Feld " & LblEht1Tab0EhtNr2.Text)
			Exit Sub
		End If
		If IsNumeric(TxtEht1Tab0EhtNr2.Text) AndAlso CDbl(TxtEht1Tab0EhtNr2.Text) >= Short.MinValue AndAlso CDbl(TxtEht1Tab0EhtNr2.Text) <= Short.MaxValue Then
			HEhtNr2 = CShort(TxtEht1Tab0EhtNr2.Text)
			HFunAnz1 = HEhtNr2
			TxtEht1Tab0EhtNr2.Text = FunAnz3N(HFunAnz1)
		Else
			MsgBox("falsche Eingabe im Feld " & LblEht1Tab0EhtNr2.Text)
			Exit Sub
		End If
	End Sub
	
	Private Sub TxtEht1Tab0Land_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Land.Enter
		' Enter handlers mark the active field with the start form's highlight colour and trim
		' surrounding spaces, so the user edits the bare text.
		TxtEht1Tab0Land.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Land.Text = Trim(TxtEht1Tab0Land.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Land_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab0Land.Leave
		TxtEht1Tab0Land.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtEht1Tab2EhtAnz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab2EhtAnz.Leave
		TxtEht1Tab2EhtAnz.BackColor = HausMStart.LblColorLeave.BackColor
		' Non-numeric input becomes 0 rather than being rejected, and the value is then
		' redisplayed through FunNumDru72. The other Tab2 numeric fields below follow the same
		' pattern.
		If IsNumeric(TxtEht1Tab2EhtAnz.Text) Then
			HNumD = CDec(TxtEht1Tab2EhtAnz.Text)
		Else
			HNumD = 0
		End If
		TxtEht1Tab2EhtAnz.Text = FunNumDru72(HNumD)
	End Sub
	
	Private Sub TxtEht1Tab2GarAnz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab2GarAnz.Leave
		TxtEht1Tab2GarAnz.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab2GarAnz.Text) Then
			HNumD = CDec(TxtEht1Tab2GarAnz.Text)
		Else
			HNumD = 0
		End If
		TxtEht1Tab2GarAnz.Text = FunNumDru72(HNumD)
	End Sub
	
	Private Sub TxtEht1Tab2NFl_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab2NFl.Leave
		TxtEht1Tab2NFl.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab2NFl.Text) Then
			HNumD = CDec(TxtEht1Tab2NFl.Text)
		Else
			HNumD = 0
		End If
		TxtEht1Tab2NFl.Text = FunNumDru72(HNumD)
	End Sub
	
	Private Sub TxtEht1Tab2Proz1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab2Proz1.Leave
		TxtEht1Tab2Proz1.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab2Proz1.Text) Then
			HNumD = CDec(TxtEht1Tab2Proz1.Text)
		Else
			HNumD = 0
		End If
		TxtEht1Tab2Proz1.Text = FunNumDru72(HNumD)
	End Sub
	
	Private Sub TxtEht1Tab2Proz2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab2Proz2.Leave
		TxtEht1Tab2Proz2.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab2Proz2.Text) Then
			HNumD = CDec(TxtEht1Tab2Proz2.Text)
		Else
			HNumD = 0
		End If
		TxtEht1Tab2Proz2.Text = FunNumDru72(HNumD)
	End Sub
	
	Private Sub TxtEht1Tab2QM_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab2QM.Leave
		TxtEht1Tab2QM.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab2QM.Text) Then
			HNumD = CDec(TxtEht1Tab2QM.Text)
		Else
			HNumD = 0
		End If
		TxtEht1Tab2QM.Text = FunNumDru72(HNumD)
	End Sub
	
	Private Sub TxtEht1Tab2StpAnz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtEht1Tab2StpAnz.Leave
		TxtEht1Tab2StpAnz.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtEht1Tab2StpAnz.Text) Then
			HNumD = CDec(TxtEht1Tab2StpAnz.Text)
		Else
			HNumD = 0
		End If
		TxtEht1Tab2StpAnz.Text = FunNumDru72(HNumD)
	End Sub
	
	Private Sub TxtEht1Tab0Anrede1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede1.Enter
		TxtEht1Tab0Anrede1.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Anrede1.Text = Trim(TxtEht1Tab0Anrede1.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Anrede2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede2.Enter
		TxtEht1Tab0Anrede2.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Anrede2.Text = Trim(TxtEht1Tab0Anrede2.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Bem1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem1.Enter
		TxtEht1Tab0Bem1.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Bem1.Text = Trim(TxtEht1Tab0Bem1.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Bem2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Bem2.Enter
		TxtEht1Tab0Bem2.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Bem2.Text = Trim(TxtEht1Tab0Bem2.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Code_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Code.Enter
		TxtEht1Tab0Code.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Code.Text = Trim(TxtEht1Tab0Code.Text)
	End Sub
	
	Private Sub TxtEht1Tab0EMail1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail1.Enter
		TxtEht1Tab0EMail1.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0EMail1.Text = Trim(TxtEht1Tab0EMail1.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Handy1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy1.Enter
		TxtEht1Tab0Handy1.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Handy1.Text = Trim(TxtEht1Tab0Handy1.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Lage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Lage.Enter
		TxtEht1Tab0Lage.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Lage.Text = Trim(TxtEht1Tab0Lage.Text)
	End Sub
	
	Private Sub TxtEht1Tab0Name1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name1.Enter
		TxtEht1Tab0Name1.BackColor = HausMStart.LblColorEnter.BackColor
		TxtEht1Tab0Name1.Text = Trim(TxtEht1Tab0Name1.Text)
	End Sub
	
End Class
