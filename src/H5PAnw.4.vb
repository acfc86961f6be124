' Event handlers for the form that keeps the list of property-management records. Each record has
' a number; its file name is derived from that number, and this file deletes such a file when the
' record is deleted. To display a record, its number goes into H5PKonst.H6AnwNr,
' H5PALLG2.SubAnwOpen and SubAnwGetH read it, and SubAnwFuellen fills the form, with HAnwErfAend
' marking new entry ("E"), display ("A") or deletion (a space). Most menu items close every open
' file, close this form and open another form. Error handlers report the routine name, close all
' files and end the program with End.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAnw
	Inherits System.Windows.Forms.Form
	
	Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
		
		' The code "FE" is stored in the shared H5PKonst.HComDia1 before the dialog opens, so
		' H5PComDia1 can tell which font setting it was called for. Because Show does not wait,
		' SubBsFelderAkt runs as soon as the dialog appears, not after the user closes it.
		H5PKonst.HComDia1 = "FE" ' Font Data wird aufgerufen
		H5PComDia1.Show()
		
		SubBsFelderAkt()
		
	End Sub
	
	Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
		
		' This handler stores "ME" instead of "FE" and otherwise matches the fields handler above,
		' including the immediate SubBsFelderAkt call.
		H5PKonst.HComDia1 = "ME" ' Font Data wird aufgerufen
		H5PComDia1.Show()
		
		SubBsFelderAkt()
		
	End Sub
	
	''' <summary>
	''' Prepares the form for a new record by setting the mode flag, resetting the form through
	''' H5PALLG2.SubAnwForm and filling it with number 0. The number field is enabled and focused
	''' only here, because the list selection handler disables it for existing records.
	''' </summary>
	Private Sub SubAnwErf()
111:	On Error GoTo SubAnwErfError
		
		' The mode flag is set first so it already holds "E" when SubAnwForm and SubAnwFuellen
		' run.
		HAnwErfAend = "E"
		
		H5PALLG2.SubAnwForm()
		
		H5PKonst.H6AnwNr = 0
		SubAnwFuellen()
		
		LblAnwNr.Enabled = True
		TxtAnwNr.Enabled = True
		TxtAnwNr.Focus()
		
		Exit Sub
		
SubAnwErfError: 
		' Err.Erl returns the most recent numeric label passed before the error, so the reported
		' Fehlerzeile is the label 111 on the On Error line.
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAnwErf !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		H5PALLG2.SubFehlerMeldung()
		
		' FileClose with no arguments closes every file opened through the VB file functions, so
		' nothing stays open when End stops the program.
		FileClose()
		'UPGRADE_ISSUE: Anwendung wird zwangsweise beendet. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		End
		
	End Sub
	
	Public Sub MnuAnwEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnwEnde.Click
		
		' Every open file is closed before the form closes, the same order used by the navigation
		' handlers below.
		FileClose()
		Me.Close()
		
	End Sub
	
	Public Sub MnuAnwErf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnwErf.Click
		
		SubAnwErf()
		
	End Sub
	
	''' <summary>
	''' Deletes the selected records after asking about each one. For each record, the number is
	''' read from column 1, the record is loaded and shown, and the user is asked to confirm. On
	''' Yes, the record's file is removed from H5PKonst.HausMDatenLw.
	''' </summary>
	Public Sub MnuAnwLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAnwLoe.Click
111:	On Error GoTo MnuAnwLoeError
		
		' An empty list leaves nothing to delete. A list with exactly one entry is refused, so at
		' least one record always remains on file, whatever is selected.
		If ListViewAnwNr.Items.Count = 0 Then
			Exit Sub
		End If
		
		If ListViewAnwNr.Items.Count = 1 Then
			MsgBox("Löschung nicht möglich !" & vbNewLine & "Mindestens ein einziger Hausverwalter muss vorhanden sein !" & vbNewLine & "Sie können den vorhandenen Hausverwalternamen ändern !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
			Exit Sub
		End If
		
		' Each selected firm is loaded and shown before the question, so the user sees what is
		' about to be deleted. Answering No leaves the whole routine.
		For	Each LVItemAnwNr In ListViewAnwNr.SelectedItems
			
			' Column 1 holds the record number. Text that is not numeric stops the routine before
			' any file is touched. CShort also needs the value in the Short range; a larger number
			' raises an error, and the handler then ends the program.
			H5PKonst.HText1 = CStr(LVItemAnwNr.SubItems(1).Text)
242:		If Not IsNumeric(H5PKonst.HText1) Then
				MsgBox("Fehler der Anwender-Nr. in Routine MnuAnwLoe.")
				Exit Sub
			End If
			H5PKonst.H6AnwNr = CShort(H5PKonst.HText1)
			
			H5PALLG2.SubAnwOpen()
			H5PALLG2.SubAnwGetH()
			' All files are closed right after reading, so the record file is not open when it is
			' deleted below.
			FileClose()
			
			' A single space marks display for deletion, separate from "E" for new entry and "A"
			' for a normal selection.
			HAnwErfAend = Space(1)
			SubAnwFuellen()
			
			If MsgBox("Hausverwaltung-Nr. " & CStr(H5PKonst.H6AnwNr) & " löschen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then Exit Sub

			H5PKonst.HDatei1 = H5PKonst.H6AnwNr
			' The file extension is the three characters from position four of the name that
			' FunDatei6Name builds from the number (Mid counts from 1). The full path is the data
			' folder plus "H6DANWM." plus that extension.
			H5PKonst.HDatei36 = H5PALLG2.FunDatei6Name(H5PKonst.HDatei1)
			System.IO.File.Delete(H5PKonst.HausMDatenLw & "H6DANWM." & Mid(H5PKonst.HDatei36, 4, 3))
			
		Next LVItemAnwNr
		
		' The index loop uses the shared counter H5PKonst.Z1. It stops after the first selected
		' entry, because removing an item shifts the indexes of the items after it.
		For H5PKonst.Z1 = 0 To ListViewAnwNr.Items.Count - 1
			If ListViewAnwNr.Items.Item(H5PKonst.Z1).Selected Then
				ListViewAnwNr.Items.Item(H5PKonst.Z1).Remove() ' ListView-Listeneinträge löschen
				Exit For
			End If
		Next
		' The message shows H6AnwNr, which holds the number of the last record handled in the loop
		' above.
		MsgBox("Hausverwaltung Nr. " & CStr(H5PKonst.H6AnwNr) & " ist gelöscht !",MsgBoxStyle.Information,H5PKonst.HProgBez)
        ' Selecting the first entry raises SelectedIndexChanged. That handler reloads this record
        ' into the form in "A" mode and disables the number field. The count check at the start
        ' guarantees an entry is still left here.
        ListViewAnwNr.Items.Item(0).Selected = True
        Exit Sub
MnuAnwLoeError: 
        ' As in the other handlers, Err.Erl gives the last numeric label passed, here 111 or 242
        ' depending on how far the routine got.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnwLoe !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        H5PALLG2.SubFehlerMeldung()

        FileClose()
        'UPGRADE_ISSUE: Anwendung wird zwangsweise beendet. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		End
        	
	End Sub
	
	
	''' <summary>
	''' On entry the field's surrounding spaces are removed, and it takes the shared highlight
	''' colour from a label on HausMStart. All forms that read this label use the same colour. The
	''' other Enter handlers below do the same for their own fields.
	''' </summary>
	Private Sub TxtAnwName1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwName1.Enter
		TxtAnwName1.Text = Trim(TxtAnwName1.Text)
		TxtAnwName1.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	
	Private Sub TxtAnwName2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwName2.Enter
		TxtAnwName2.Text = Trim(TxtAnwName2.Text)
		TxtAnwName2.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	
	Private Sub TxtAnwOrt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwOrt.Enter
		TxtAnwOrt.Text = Trim(TxtAnwOrt.Text)
		TxtAnwOrt.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	
	Private Sub TxtAnwPLZ_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwPLZ.Enter
		TxtAnwPLZ.Text = Trim(TxtAnwPLZ.Text)
		TxtAnwPLZ.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	
	Private Sub TxtAnwStr_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwStr.Enter
		TxtAnwStr.Text = Trim(TxtAnwStr.Text)
		TxtAnwStr.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	
	Private Sub TxtAnwTel_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAnwTel.Enter
		TxtAnwTel.Text = Trim(TxtAnwTel.Text)
		TxtAnwTel.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	
	Private Sub TxtAnwEMail_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwEMail.Enter
		TxtAnwEMail.Text = Trim(TxtAnwEMail.Text)
		TxtAnwEMail.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	
	''' <summary>
	''' The same sequence is used by all navigation menus: close all files, close this form, then
	''' show the target form.
	''' </summary>
	Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
		
		FileClose()
		Me.Close()

		H5PObj1.Show()
		
	End Sub
	
	
	Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
		
		FileClose()
		Me.Close()
		
		H5PVKto1.Show()
		
	End Sub
	
	
	Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
		
		' HausMStart.ListViewObjNr holds the stored houses. While it is empty, this target is
		' refused with a message and this form stays open; only entering a house is allowed.
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PEht1.Show()
		End If
		
	End Sub
	
	
	''' <summary>
	''' Choosing this program's own menu entry only tells the user they are already in it.
	''' </summary>
	Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
		
		MsgBox("Falscher Aufruf !" & vbNewLine & "Sie befinden sich bereits im Programm " & H5PKonst.HProgBez, vbInformation, H5PKonst.HProgBez)
		
	End Sub
	
	
	Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PAnzSt.Show()
		End If
		
	End Sub
	
	
	Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PTermigO.Show()
		End If
		
	End Sub
	
	
	Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PWordgO.Show()
		End If
		
	End Sub
	
	
	''' <summary>
	''' The parent menu item only checks whether any house exists; the actual work starts from its
	''' sub-items.
	''' </summary>
	Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
111:	On Error GoTo MnuBuchError
		
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
			Exit Sub
		End If
		
		' Without this Exit Sub, execution would fall through into the error block and end the
		' program.
		Exit Sub
MnuBuchError: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		H5PALLG2.SubFehlerMeldung()
		
		FileClose()
		'UPGRADE_ISSUE: Anwendung wird zwangsweise beendet. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		End
		
	End Sub
	
	''' <summary>
	''' The sub-items go straight to their forms without the house check the parent menu shows.
	''' </summary>
	Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
		
		FileClose()
		Me.Close()

		H5PZahl.Show()
		
	End Sub
	
	Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
		
		FileClose()
		Me.Close()
		H5PBuLoe.Show()
		
	End Sub
	
	
	''' <summary>
	''' Like MnuBuch, this parent menu only warns when no house is stored and then returns.
	''' </summary>
	Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
111:	On Error GoTo MnuAusError
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
			Exit Sub
		End If
		
		Exit Sub
MnuAusError: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAus" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		H5PALLG2.SubFehlerMeldung()
		
		FileClose()
		'UPGRADE_ISSUE: Anwendung wird zwangsweise beendet. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		End
		
	End Sub
	
	Public Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
		
		FileClose()
		Me.Close()
		H5PEinz.Show()
		
	End Sub
	
	Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
		
		FileClose()
		Me.Close()
		H5PObjAu.Show()
		
	End Sub
	Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
		
		FileClose()
		Me.Close()
		H5PEinUeb.Show()
		
	End Sub
	
	Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
		
		FileClose()
		Me.Close()
		H5PVorSt.Show()
		
	End Sub
	Public Sub MnuAusMwSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
		
		FileClose()
		Me.Close()
		H5PMwSt.Show()
		
	End Sub
	
	''' <summary>
	''' Same house check as the other parent menus, with no error handler here.
	''' </summary>
	Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
			Exit Sub
		End If
		
	End Sub
	
	Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
		
		FileClose()
		Me.Close()
		H5PManA.Show()
		
	End Sub
	
	''' <summary>
	''' The billing form opens only when at least one house exists.
	''' </summary>
	Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			FileClose()
			Me.Close()
			H5PAbr1.Show()
		End If
		
	End Sub
	
	Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click
		
	End Sub
	
	''' <summary>
	''' Of the two backup entries, only this one requires a stored house; MnuSichSich2 opens its
	''' form without the check.
	''' </summary>
	Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
		Else
			
			FileClose()
			Me.Close()
			H5PSich1.Show()
		End If
		
	End Sub
	
	Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		
		FileClose()
		Me.Close()
		
		H5PSich2.Show()
		
	End Sub
	
	''' <summary>
	''' SubAnwHilfeBilden fills H5PKonst.Hilfe first, so the popup shows text built at click time.
	''' The popup appears 100 pixels right and 20 down from the number field's top-left corner,
	''' converted to screen coordinates.
	''' </summary>
	Private Sub LblAnwNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAnwNrHilfe.Click
		
		SubAnwHilfeBilden()
		Call Help.ShowPopup(Me, H5PKonst.Hilfe, TxtAnwNr.PointToScreen(New Point(100, 20)))
		
	End Sub
	
	''' <summary>
	''' Moving the mouse over the form background hides LblAnwSpEnde again.
	''' </summary>
	Private Sub H5PAnw_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		
		LblAnwSpEnde.Visible = False
		
	End Sub
	
	
	''' <summary>
	''' Runs on both select and deselect. The guard on SelectedItems.Count ignores the deselect half
	''' of a change, so the form keeps the last loaded record.
	''' </summary>
	Private Sub ListViewAnwNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewAnwNr.SelectedIndexChanged
111:	On Error GoTo ListViewAnwNrSelectedIndexError
		
		If ListViewAnwNr.Items.Count = 0 Then
			Exit Sub
		End If
		
		If ListViewAnwNr.SelectedItems.Count = 0 Then
			Exit Sub
		End If
		
		' Column 0 marks the selected rows with "►" and is cleared on every other row. This keeps
		' the marker matched to the current selection.
		For	Each LVItemAnwNr In ListViewAnwNr.Items
			If LVItemAnwNr.Selected = False Then
				LVItemAnwNr.SubItems(0).Text = Nothing
			Else
				LVItemAnwNr.SubItems(0).Text = "►"
			End If
			
		Next LVItemAnwNr
		
		' Each selected row is loaded in turn. When several rows are selected, the form ends up
		' showing the last one.
		For	Each LVItemAnwNr In ListViewAnwNr.SelectedItems
			
			H5PKonst.HText1 = CStr(LVItemAnwNr.SubItems(1).Text)
			If Not IsNumeric(H5PKonst.HText1) Then
				MsgBox("Hausverwaltung-Nr. falsch !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
				Exit Sub
			End If
			H5PKonst.H6AnwNr = CShort(H5PKonst.HText1)
			
			H5PALLG2.SubAnwOpen()
			H5PALLG2.SubAnwGetH()
			' Only the record file's own file number is closed here, while other handlers close
			' all files.
			FileClose(H5PKonst.DNr6Anw)
			' "A" marks an existing record. The number field is disabled afterwards so the number
			' of a loaded record cannot be changed; only SubAnwErf enables it again.
			HAnwErfAend = "A"
			SubAnwFuellen()
			
			LblAnwNr.Enabled = False
			TxtAnwNr.Enabled = False
			
		Next LVItemAnwNr
		
		Exit Sub
ListViewAnwNrSelectedIndexError: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnwNrSelectedIndex !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		H5PALLG2.SubFehlerMeldung()
		
		FileClose()
		'UPGRADE_ISSUE: Anwendung wird zwangsweise beendet. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
		End
		
	End Sub
	
	''' <summary>
	''' The button uses the same enter and leave colours from HausMStart as the text fields.
	''' </summary>
	Private Sub ButtonAnwSp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnwSp.MouseEnter
		ButtonAnwSp.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub ButtonAnwSp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnwSp.MouseLeave
		ButtonAnwSp.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	''' <summary>
	''' Leave and MouseLeave both restore the normal colour from HausMStart.LblColorLeave. This
	''' means leaving by mouse also removes the highlight from a field that still has focus.
	''' </summary>
	Private Sub TxtAnwEMail_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwEMail.Leave
		TxtAnwEMail.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtAnwName1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwName1.Leave
		TxtAnwName1.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtAnwName2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwName2.Leave
		TxtAnwName2.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	''' <summary>
	''' TxtAnwNr has Leave and MouseEnter handlers but no Enter handler, so its text is not trimmed
	''' on focus.
	''' </summary>
	Private Sub TxtAnwNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwNr.Leave
		TxtAnwNr.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtAnwOrt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwOrt.Leave
		TxtAnwOrt.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtAnwPLZ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwPLZ.Leave
		TxtAnwPLZ.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtAnwStr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwStr.Leave
		TxtAnwStr.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtAnwTel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwTel.Leave
		TxtAnwTel.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	''' <summary>
	''' Hovering highlights a field with the same colour used on focus, whether or not it has focus.
	''' </summary>
	Private Sub TxtAnwEMail_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwEMail.MouseEnter
		TxtAnwEMail.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub TxtAnwName1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwName1.MouseEnter
		TxtAnwName1.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub TxtAnwName2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwName2.MouseEnter
		TxtAnwName2.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub TxtAnwNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwNr.MouseEnter
		TxtAnwNr.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub TxtAnwOrt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwOrt.MouseEnter
		TxtAnwOrt.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub TxtAnwPLZ_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwPLZ.MouseEnter
		TxtAnwPLZ.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub TxtAnwStr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwStr.MouseEnter
		TxtAnwStr.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	Private Sub TxtAnwTel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwTel.MouseEnter
		TxtAnwTel.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	
	''' <summary>
	''' Moving the mouse off the field resets its colour even while the cursor is still in it.
	''' </summary>
	Private Sub TxtAnwEMail_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnwEMail.MouseLeave
		TxtAnwEMail.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	Private Sub TxtAnwName1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwName1.MouseLeave
		TxtAnwName1.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
	
	''' <summary>
	''' The MouseLeave handlers cover only the e-mail and the two name fields; the other fields keep
	''' the hover colour until they lose focus.
	''' </summary>
	Private Sub TxtAnwName2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnwName2.MouseLeave
		TxtAnwName2.BackColor = HausMStart.LblColorLeave.BackColor
	End Sub
  
End Class
