' Handles focus and validation for the entry fields of a multi-tab house-record form, and drives
' navigation from its menu to the program's other forms. Enter handlers trim a field and highlight
' it with the colour of HausMStart.LblColorEnter. Leave handlers restore the LblColorLeave colour,
' parse numeric fields through the shared scratch value HNumD, and write the reformatted number
' back. Menu handlers close every open runtime file, close this form and then show the target
' form, always in that order. Several of them first refuse to go on while ListViewObjNr holds no
' entries.
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PObj1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Trimming on entry means the user starts editing without leading or trailing blanks. The
    ''' highlight colours come from labels on HausMStart, so changing those labels' BackColor
    ''' restyles every field here.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenPLZ_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab0EigenPLZ.Enter
        TxtObj1Tab0EigenPLZ.Text = Trim(TxtObj1Tab0EigenPLZ.Text)
        TxtObj1Tab0EigenPLZ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0EigenStr_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab0EigenStr.Enter
        TxtObj1Tab0EigenStr.Text = Trim(TxtObj1Tab0EigenStr.Text)
        TxtObj1Tab0EigenStr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
	''' <summary>
	''' Validates the house number typed on tab 0. A valid entry is stored in H6ObjNr and shown
	''' again in FunAnz3N's format. Any rejected entry leaves H6ObjNr at 0.
	''' </summary>
	Private Sub TxtObj1Tab0ObjNr_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab0ObjNr.Leave
		TxtObj1Tab0ObjNr.BackColor = HausMStart.LblColorLeave.BackColor
		' Resetting H6ObjNr first ensures that no earlier valid number survives a rejected entry.
		H6ObjNr = 0
		' Anything longer than three characters after trimming is cleared and refused. A number
		' that passes is therefore at most three characters, e.g. "999" or "-99", though exponent
		' notation can still exceed a Short.
		If Len(Trim(TxtObj1Tab0ObjNr.Text)) > 3 Then
			' Only this length error clears the box. The Short-range error further down leaves the
			' user's text in place.
			TxtObj1Tab0ObjNr.Text = vbNullString
			MsgBox("falsche Eingabe im Feld " & LblObj1Tab0ObjNr.Text, MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		' Text that is not numeric or does not fit in a Short gets the message but stays in the box,
		' unlike the length error above, which clears it. H6ObjNr stays 0 in both cases.
		If IsNumeric(TxtObj1Tab0ObjNr.Text) AndAlso CDbl(TxtObj1Tab0ObjNr.Text) >= Short.MinValue AndAlso CDbl(TxtObj1Tab0ObjNr.Text) <= Short.MaxValue Then
			' CShort rounds a fractional value to the nearest even integer. For example, "2.5"
			' passes the checks and becomes 2, while "3.5" becomes 4.
			H6ObjNr = CShort(TxtObj1Tab0ObjNr.Text)
			' FunAnz3N takes its input through the shared HFunAnz1, so the value is copied there
			' before the call.
			HFunAnz1 = H6ObjNr
			' The box is rewritten with the formatted value, so the user sees the number as stored
			' and not as typed.
			TxtObj1Tab0ObjNr.Text = FunAnz3N(HFunAnz1)
		Else
			MsgBox("falsche Eingabe im Feld " & LblObj1Tab0ObjNr.Text, MsgBoxStyle.Critical, HProgBez)
		End If
	End Sub
    Private Sub TxtObj1Tab0Ort_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab0Ort.Enter
        TxtObj1Tab0Ort.Text = Trim(TxtObj1Tab0Ort.Text)
        TxtObj1Tab0Ort.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0PLZ_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab0PLZ.Enter
        TxtObj1Tab0PLZ.Text = Trim(TxtObj1Tab0PLZ.Text)
        TxtObj1Tab0PLZ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0Str_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab0Str.Enter
        TxtObj1Tab0Str.Text = Trim(TxtObj1Tab0Str.Text)
        TxtObj1Tab0Str.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0UStIdNr_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab0UStIdNr.Enter
        TxtObj1Tab0UStIdNr.Text = Trim(TxtObj1Tab0UStIdNr.Text)
        TxtObj1Tab0UStIdNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Numeric Leave handlers on tab 1 follow one pattern: text that IsNumeric accepts becomes a
    ''' Decimal in HNumD, anything else becomes 0. The box then always ends up holding FunNumDru72's
    ''' rendering of that value.
    ''' </summary>
    Private Sub TxtObj1Tab1GarAnz_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1GarAnz.Leave
        TxtObj1Tab1GarAnz.BackColor = HausMStart.LblColorLeave.BackColor
        ' HNumD is a shared scratch value that each Leave handler overwrites. Read it only inside
        ' the handler that has just set it.
        If IsNumeric(TxtObj1Tab1GarAnz.Text) Then
            HNumD = CDec(TxtObj1Tab1GarAnz.Text)
        Else
            HNumD = 0
        End If
        ' Non-numeric input is not reported. It is silently replaced by the formatted 0, so a typo
        ' such as "12a" becomes the formatted zero.
        TxtObj1Tab1GarAnz.Text = FunNumDru72(HNumD)
    End Sub
    ''' <summary>
    ''' Same trim-and-highlight pattern as the tab 0 Enter handlers, here for the tab 1 description
    ''' lines.
    ''' </summary>
    Private Sub TxtObj1Tab1KBezZ1_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ1.Enter
        TxtObj1Tab1KBezZ1.Text = Trim(TxtObj1Tab1KBezZ1.Text)
        TxtObj1Tab1KBezZ1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1KBezZ123_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ123.Enter
        TxtObj1Tab1KBezZ123.Text = Trim(TxtObj1Tab1KBezZ123.Text)
        TxtObj1Tab1KBezZ123.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1KBezZ2_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ2.Enter
        TxtObj1Tab1KBezZ2.Text = Trim(TxtObj1Tab1KBezZ2.Text)
        TxtObj1Tab1KBezZ2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1KBezZ234_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ234.Enter
        TxtObj1Tab1KBezZ234.Text = Trim(TxtObj1Tab1KBezZ234.Text)
        TxtObj1Tab1KBezZ234.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1KBezZ3_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ3.Enter
        TxtObj1Tab1KBezZ3.Text = Trim(TxtObj1Tab1KBezZ3.Text)
        TxtObj1Tab1KBezZ3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1KBezZ345_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ345.Enter
        TxtObj1Tab1KBezZ345.Text = Trim(TxtObj1Tab1KBezZ345.Text)
        TxtObj1Tab1KBezZ345.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1KBezZ4_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ4.Enter
        TxtObj1Tab1KBezZ4.Text = Trim(TxtObj1Tab1KBezZ4.Text)
        TxtObj1Tab1KBezZ4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1KBezZ5_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1KBezZ5.Enter
        TxtObj1Tab1KBezZ5.Text = Trim(TxtObj1Tab1KBezZ5.Text)
        TxtObj1Tab1KBezZ5.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab1NFl_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1NFl.Leave
        TxtObj1Tab1NFl.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1NFl.Text) Then
            HNumD = CDec(TxtObj1Tab1NFl.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1NFl.Text = FunNumDru72(HNumD)
    End Sub
	Private Sub TxtObj1Tab1EhtAnz_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1EhtAnz.Leave
		TxtObj1Tab1EhtAnz.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtObj1Tab1EhtAnz.Text) Then
			HNumD = CDec(TxtObj1Tab1EhtAnz.Text)
		Else
			HNumD = 0
		End If
		TxtObj1Tab1EhtAnz.Text = FunNumDru72(HNumD)
	End Sub
    Private Sub TxtObj1Tab1QM_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1QM.Leave
        TxtObj1Tab1QM.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1QM.Text) Then
            HNumD = CDec(TxtObj1Tab1QM.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1QM.Text = FunNumDru72(HNumD)
    End Sub
    Private Sub TxtObj1Tab1StpAnz_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab1StpAnz.Leave
        TxtObj1Tab1StpAnz.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab1StpAnz.Text) Then
            HNumD = CDec(TxtObj1Tab1StpAnz.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab1StpAnz.Text = FunNumDru72(HNumD)
    End Sub
    ''' <summary>
    ''' Same Enter pattern for the tab 2 surcharge description lines.
    ''' </summary>
    Private Sub TxtObj1Tab2KBezZus1_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2KBezZus1.Enter
        TxtObj1Tab2KBezZus1.Text = Trim(TxtObj1Tab2KBezZus1.Text)
        TxtObj1Tab2KBezZus1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2KBezZus3_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2KBezZus3.Enter
        TxtObj1Tab2KBezZus3.Text = Trim(TxtObj1Tab2KBezZus3.Text)
        TxtObj1Tab2KBezZus3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2KBezZus4_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2KBezZus4.Enter
        TxtObj1Tab2KBezZus4.Text = Trim(TxtObj1Tab2KBezZus4.Text)
        TxtObj1Tab2KBezZus4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2KBezZus5_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2KBezZus5.Enter
        TxtObj1Tab2KBezZus5.Text = Trim(TxtObj1Tab2KBezZus5.Text)
        TxtObj1Tab2KBezZus5.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2KBezZus6_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2KBezZus6.Enter
        TxtObj1Tab2KBezZus6.Text = Trim(TxtObj1Tab2KBezZus6.Text)
        TxtObj1Tab2KBezZus6.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab2KBezZus7_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2KBezZus7.Enter
        TxtObj1Tab2KBezZus7.Text = Trim(TxtObj1Tab2KBezZus7.Text)
        TxtObj1Tab2KBezZus7.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The tab 2 numeric fields use the same parse-or-zero rule as tab 1 but format with
    ''' FunNumDru73 instead of FunNumDru72. Changing the formatter here changes how all seven of
    ''' these fields display.
    ''' </summary>
    Private Sub TxtObj1Tab2Zus1_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2Zus1.Leave
        TxtObj1Tab2Zus1.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2Zus1.Text) Then
            HNumD = CDec(TxtObj1Tab2Zus1.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2Zus1.Text = FunNumDru73(HNumD)
    End Sub
    Private Sub TxtObj1Tab2Zus2_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2Zus2.Leave
        TxtObj1Tab2Zus2.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2Zus2.Text) Then
            HNumD = CDec(TxtObj1Tab2Zus2.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2Zus2.Text = FunNumDru73(HNumD)
    End Sub
    Private Sub TxtObj1Tab2Zus3_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2Zus3.Leave
        TxtObj1Tab2Zus3.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2Zus3.Text) Then
            HNumD = CDec(TxtObj1Tab2Zus3.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2Zus3.Text = FunNumDru73(HNumD)
    End Sub
    Private Sub TxtObj1Tab2Zus4_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2Zus4.Leave
        TxtObj1Tab2Zus4.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2Zus4.Text) Then
            HNumD = CDec(TxtObj1Tab2Zus4.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2Zus4.Text = FunNumDru73(HNumD)
    End Sub
    Private Sub TxtObj1Tab2Zus5_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2Zus5.Leave
        TxtObj1Tab2Zus5.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2Zus5.Text) Then
            HNumD = CDec(TxtObj1Tab2Zus5.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2Zus5.Text = FunNumDru73(HNumD)
    End Sub
    Private Sub TxtObj1Tab2Zus6_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2Zus6.Leave
        TxtObj1Tab2Zus6.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2Zus6.Text) Then
            HNumD = CDec(TxtObj1Tab2Zus6.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2Zus6.Text = FunNumDru73(HNumD)
    End Sub
    Private Sub TxtObj1Tab2Zus7_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtObj1Tab2Zus7.Leave
        TxtObj1Tab2Zus7.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtObj1Tab2Zus7.Text) Then
            HNumD = CDec(TxtObj1Tab2Zus7.Text)
        Else
            HNumD = 0
        End If
        TxtObj1Tab2Zus7.Text = FunNumDru73(HNumD)
    End Sub
    ''' <summary>
    ''' The menu entry for this very form only shows a notice and navigates nowhere.
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        MsgBox("Falscher Aufruf !" & vbNewLine & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub
    ''' <summary>
    ''' Navigation handlers share a fixed sequence: close files, close this form, show the target
    ''' form's default instance.
    ''' </summary>
    Public Sub MnuStVKto_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStVKto.Click
        ' FileClose without arguments closes every file opened through the Visual Basic runtime's
        ' FileOpen. No file handle stays open while another form takes over.
        FileClose()
        Close()
        H5PVKto1.Show()
    End Sub
    ''' <summary>
    ''' The unit form needs at least one saved house. An empty ListViewObjNr stops the switch with a
    ''' message, and this form stays open.
    ''' </summary>
    Public Sub MnuStEht_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStEht.Click
        ' ListViewObjNr's item count serves as the test for whether any house has been saved. The
        ' same guard appears in several menu handlers.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PEht1.Show()
    End Sub
    Public Sub MnuStAnw_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStAnw.Click
        FileClose()
        Close()
        H5PAnw.Show()
    End Sub
    Public Sub MnuStAnz_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStAnz.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PAnzSt.Show()
    End Sub
    Public Sub MnuStTermigO_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Close()
        H5PTermigO.Show()
    End Sub
    Public Sub MnuStWordgO_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Close()
        H5PWordgO.Show()
    End Sub
    ''' <summary>
    ''' The top-level booking menu only performs the saved-house check. The booking sub-items
    ''' MnuBuchZahl and MnuBuchLoe navigate without repeating it.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
12:
		Try
			' With no saved house the handler just shows the warning and returns. Nothing else
			' runs in this handler either way.
			If ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If

		Catch ex As Exception
			' The error text names this form and routine and appends Err.Erl, which reports a
			' numbered line such as the label 12 above the Try.
			HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuBuch !" & vbNewLine & "Fehlerzeile = " & VB.Err.Erl
			SubFehlerMeldung()
			' Files are closed before End terminates the whole application. Any unsaved form input
			' is lost.
			FileClose()
			End
		End Try
	End Sub
    Public Sub MnuBuchZahl_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Close()
        H5PZahl.Show()
    End Sub
    Public Sub MnuBuchLoe_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Close()
        H5PBuLoe.Show()
    End Sub
    ''' <summary>
    ''' Same guard as MnuBuch, for the print menu. Its sub-items navigate without checking
    ''' ListViewObjNr.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAus.Click
12:
		Try
			If ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAus" & vbNewLine & "Fehlerzeile = " & VB.Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
    Public Sub MnuAusEinz_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Close()
        H5PEinz.Show()
    End Sub
    Public Sub MnuAusObjAu_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Close()
        H5PObjAu.Show()
    End Sub
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Close()
        H5PEinUeb.Show()
    End Sub
    Public Sub MnuAusVorSt_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Close()
        H5PVorSt.Show()
    End Sub
    Public Sub MnuAusMWSt_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Close()
        H5PMwSt.Show()
    End Sub
	''' <summary>
	''' Only warns when no house is saved. Of its sub-items, MnuAbrAbr repeats the check itself,
	''' while MnuAbrManA does not.
	''' </summary>
	Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
		If ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
	End Sub
    Public Sub MnuAbrManA_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Close()
        H5PManA.Show()
    End Sub
    ''' <summary>
    ''' The statement form repeats the saved-house guard, so it is refused even if reached without
    ''' MnuAbr's warning.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuAbrAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PAbr1.Show()
    End Sub
	Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click
	End Sub
    Public Sub MnuSichSich1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Close()
        H5PSich1.Show()
    End Sub
    Public Sub MnuSichSich2_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Close()
        H5PSich2.Show()
    End Sub
    ''' <summary>
    ''' Builds a two-line help text in the shared Hilfe variable and shows it as a popup near the
    ''' label.
    ''' </summary>
    Private Sub LblObj1Tab0ObjNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblObj1Tab0ObjNrHilfe.Click
        Hilfe = "Die Haus-Nr. muss bei der Erfassung mit vorgegeben werden."
        Hilfe = Hilfe & vbNewLine & "Eine Änderung ist später nicht mehr möglich."
        ' PointToScreen converts the offset (100, 20) from the label's own coordinates to screen
        ' coordinates. The popup therefore appears just right of and below the label's top-left
        ' corner, wherever the form sits.
        Help.ShowPopup(Me, Hilfe, LblObj1Tab0ObjNrHilfe.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
End Class
