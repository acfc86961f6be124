' Maintains the HausM account master records of the current house on a Windows form. A list view
' shows the stored accounts, selecting a row loads that account into the input fields, and menu
' items start a new entry or delete the marked accounts. Deleting first walks the payment file
' record by record and rewrites each matching payment. It then rewrites the account's own record,
' whose record number equals the account number, and refills the list. Account numbers are held to
' the range 1 to 99 throughout. The navigation menu items close all open files and this form
' before showing another form, and print and preview share one PrintDocument whose counters
' restart on each job.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic 'Imports veranlasst, das alle Funktionen benutzbar sind
Imports System.IO 'Imports veranlasst, das alle Funktionen benutzbar sind
Imports Microsoft.Win32 ' registry 'Imports veranlasst, das alle Funktionen benutzbar sind
Partial Friend Class H5PVKto1
	Inherits System.Windows.Forms.Form
	'------------------------------------------------------------------------------------------------
	' H5: BildVKto1
	' * erfassen,
	' * ändern,
	' * löschen
	' * Daten lesen,schreiben
	' Daten formatieren und anzeigen (SubVKto1LesenAnzeigen)'
	' Daten übertragen auf Bildschirm/Datei (SubVKto1BildAbDatei
	' Daten übertragen von Bildschirm auf Datei (SubVKto1BildschirmLesen)
	'------------------------------------------------------------------------------------------------
	'
	Public WithEvents TxtVKto1MwSt As System.Windows.Forms.TextBox
	Public WithEvents CboVKto1Ver As System.Windows.Forms.ComboBox
	Public WithEvents TxtVKto1Kurz As System.Windows.Forms.TextBox
	Public WithEvents TxtVKto1Nr As System.Windows.Forms.TextBox
	Public WithEvents MnuVKto1Erf As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuVKto1Loe As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' Closes every file opened through FileOpen before the form closes, so no file number stays
	''' open once the form is gone.
	''' </summary>
	Public Sub MnuVKto1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVKto1Ende.Click
		FileClose()
		Close()
	End Sub
	''' <summary>
	''' Prepares a new entry. SubVKtoMForm runs before the screen is cleared, the processing-type
	''' combo is set to its first entry, and the mode flag becomes "E", the same value the number
	''' field's Leave handler sets when a typed number is not found.
	''' </summary>
	Public Sub MnuVKto1Erf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVKto1Erf.Click
		Call SubVKtoMForm()
		SubVKto1BildschirmLoe()
		CboVKto1Ver.SelectedIndex = 0
		HVKto1ErfAend = "E"
		TxtVKto1Nr.Focus()
	End Sub
	''' <summary>
	''' Deletes the marked accounts one at a time, asking for confirmation per account. For each
	''' account it rewrites the matching payments, then the account record, refills the list and
	''' selects its first row.
	''' </summary>
	Public Sub MnuVKto1Loe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVKto1Loe.Click
		Try
20:			If ListViewVKtoNr.Items.Count = 0 Then
				' With no accounts stored, nothing can be deleted and only the new-entry menu is
				' offered.
				MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !" & vbNewLine & "nur Aufruf " & MnuVKto1Erf.Text & " möglich!", MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If
			If ListViewVKtoNr.SelectedItems.Count = 0 Then
				MsgBox("kein Konto zum Löschen markiert !", MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
			' Column 1 of each marked row holds the account number and column 2 its short name.
			' Text that is not numeric makes CShort throw, which ends in the Catch block.
			For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
				HText1 = LVItemVKtoNr.SubItems(1).Text
				HVKtoNr = CShort(HText1)
				HVKtoKurz = LVItemVKtoNr.SubItems(2).Text
				If (HVKtoNr < 1) Or (HVKtoNr > 99) Then
					MsgBox("HausM-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
				' Answering No leaves the whole method, so any further marked accounts in the same
				' selection are not processed either.
				If MsgBox("Mit dem Löschbefehl wird das Konto mit allen Buchungen gelöscht!" & vbNewLine & "Eine Wiederherstellung der Daten ist mit dem Programm '" & MnuSich.Text & "/" & MnuSichSich2.Text & "' möglich." & vbNewLine & vbNewLine & "Konto-Nr. " & CStr(HVKtoNr) & Space(1) & HVKtoKurz & " löschen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
					Exit Sub
				End If
				'Zahlungen durchsuchen und bei Kontonr. gleich, löschen
				Cursor = System.Windows.Forms.Cursors.WaitCursor
				SubZalOpen()
				' Payment records are 500 bytes long, so the record count is the file length
				' divided by 500 and truncated. A 25,000-byte file gives 50 records, and a
				' 25,499-byte file still gives 50 because the partial tail is ignored.
				IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
				' Records are numbered from 1. An empty file gives an end value of 0, so the loop
				' body never runs.
				For IndZalAnf = 1 To IndZalEnd 'Zahlungen lesen zum Test Kontonr.
					HZalSatzNr = IndZalAnf
					Call SubZalGetH()
					' Records marked ZAL60 are skipped whatever account number they carry.
					If HZalSKZ = "ZAL60" Then
						GoTo BearbNZal3Test
					End If
					' A matching record goes through SubZalForm and is written back at the same
					' record number, HZalSatzNr. HZalGeloescht is not reset in this method, so it
					' keeps counting across accounts.
					If HZalVKtoNr = HVKtoNr Then 'Alle Zahlungen und Buchungen löschen
						SubZalForm()
						SubZalPutH()
						HZalGeloescht += 1
					End If
BearbNZal3Test:
				Next
				' The payment file is closed before the account file is opened and written.
				FileClose(DNr6Zal)
				Cursor = System.Windows.Forms.Cursors.Default
				SubVKtoMOpen()
				SubVKtoMForm()
				' The account's record number is the account number itself, so account 7 is
				' written as record 7.
				HVKtoSatzNr = HVKtoNr
				' The number is saved because selecting row 0 below runs the selection handler,
				' which overwrites HVKtoNr with that row's number. The closing message uses this
				' saved copy.
				Dim HVKto1ObjNrKenn As Short = HVKtoNr
				SubVKtoMPutH()
				FileClose(DNrMVKto)
				SubListViewVKtoNrFuellen()
				' If the last account has just been deleted, the list is empty, so the method
				' leaves before trying to select row 0.
				If ListViewVKtoNr.Items.Count = 0 Then
					MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !" & vbNewLine & "nur Aufruf " & MnuVKto1Erf.Text & " möglich!", MsgBoxStyle.Information, HProgBez)
					Exit Sub
				End If
270:			ListViewVKtoNr.Items(0).Selected = True
				MsgBox("Konto-Nr. " & CStr(HVKto1ObjNrKenn) & " mit allen Buchungen ist gelöscht !", MsgBoxStyle.Information, HProgBez)
			Next
			SubVKto1BildschirmLoe()
		Catch ex As Exception
			' On any exception the message carries Err.Erl. All files are then closed, and End
			' terminates the whole application, not just this form.
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuVKto1Loe !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	Private Sub TxtVKto1Kurz_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtVKto1Kurz.Enter
		' Trims the text and sets the shared "entered" colour taken from the start form, which the
		' Leave handlers switch back to the "leave" colour.
		TxtVKto1Kurz.Text = Trim(TxtVKto1Kurz.Text)
		TxtVKto1Kurz.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	''' <summary>
	''' Non-numeric text is left as typed. Numeric text is converted to Decimal and rewritten
	''' through FunNumDru22.
	''' </summary>
	Private Sub TxtVKto1MWStProz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtVKto1MwSt.Leave
		TxtVKto1MwSt.BackColor = HausMStart.LblColorLeave.BackColor
		If IsNumeric(TxtVKto1MwSt.Text) Then
			HNumD = CDec(TxtVKto1MwSt.Text)
			TxtVKto1MwSt.Text = FunNumDru22(HNumD)
		End If
	End Sub
	''' <summary>
	''' Tests the rounded value before CShort, so out-of-range input never reaches the record read.
	''' For example, "0.4" rounds to 0 and "99.6" rounds to 100, and both leave silently, while "12"
	''' reads account 12.
	''' </summary>
	Private Sub TxtVKto1VKtoNr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtVKto1Nr.Leave
		TxtVKto1Nr.BackColor = HausMStart.LblColorLeave.BackColor
		If Not IsNumeric(TxtVKto1Nr.Text) Then
			Exit Sub
		End If
		If Math.Round(CDbl(TxtVKto1Nr.Text)) < 1 Or Math.Round(CDbl(TxtVKto1Nr.Text)) > 99 Then
			Exit Sub
		End If
		HVKtoNr = CShort(TxtVKto1Nr.Text)
		SubVKto1LesenAnzeigen()
		' If account 12 is not stored, the form switches to new-entry mode without clearing what
		' is already on screen.
		If HSatzGefunden = False Then
			HVKto1ErfAend = "E"
			Call SubVKtoMForm()
			CboVKto1Ver.SelectedIndex = 0
		End If
	End Sub
	''' <summary>
	''' Switches to the house master-data form with no check that a house exists, unlike the
	''' handlers below that test HausMStart's list.
	''' </summary>
	Private Sub MnuStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
		FileClose()
		Close()
		H5PObj1.Show()
	End Sub
	''' <summary>
	''' This form already is the account program, so the menu item only shows a notice and closes
	''' nothing.
	''' </summary>
	Private Sub MnuStVKto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStVKto.Click
		MsgBox("Falscher Aufruf !" & vbNewLine & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
	End Sub
	Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
		'HausM Start - Stammdaten pflegen
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Close()
		H5PEht1.Show()
	End Sub
	Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
		FileClose()
		Close()
		H5PAnw.Show()
	End Sub
	Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
		'Anzeigen / Stammdaten
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Close()
		H5PAnzSt.Show()
	End Sub
	Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
		' Stammdaten Termine erfassen
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Close()
		H5PTermigO.Show()
	End Sub
	Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
		'Begrüßung und Anrede erfassen
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Close()
		H5PWordgO.Show()
	End Sub
	Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
		FileClose()
		Close()
		H5PZahl.Show()
	End Sub
	Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
		FileClose()
		Close()
		H5PBuLoe.Show()
	End Sub
	''' <summary>
	''' Opening the parent menu does nothing; the work is done by its sub-items.
	''' </summary>
	Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
	End Sub
	Public Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
		FileClose()
		Close()
		H5PEinz.Show()
	End Sub
	Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
		FileClose()
		Close()
		H5PObjAu.Show()
	End Sub
	Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
		FileClose()
		Close()
		H5PEinUeb.Show()
	End Sub
	Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
		FileClose()
		Close()
		H5PVorSt.Show()
	End Sub
	Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
		FileClose()
		Close()
		H5PMwSt.Show()
	End Sub
	Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
		FileClose()
		Close()
		H5PManA.Show()
	End Sub
	Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
		If HausMStart.ListViewObjNr.Items.Count = 0 Then
			MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
			Exit Sub
		End If
		FileClose()
		Close()
		H5PAbr1.Show()
	End Sub
	Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
		FileClose()
		Close()
		H5PSich1.Show()
	End Sub
	Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
		FileClose()
		Close()
		H5PSich2.Show()
	End Sub
	Private Sub LblVKto1VerHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblVKto1VerHilfe.Click
		Hilfe = "Durch die Verarbeitungsart wird die weitere Verarbeitung der Zahlungen bestimmt,"
		Hilfe = Hilfe & vbNewLine & "z.B. Einzahlungen, Verteilung der Ausgaben."
		Hilfe = Hilfe & vbNewLine & "Änderungen sind für Verteilerschlüssel möglich, klicken Sie auf die Verarbeitungsart."
		' The popup appears 100 pixels right and 20 pixels down from the combo's top-left corner,
		' converted to screen coordinates. The other help labels follow the same pattern.
		Help.ShowPopup(Me, Hilfe, CboVKto1Ver.PointToScreen(New System.Drawing.Point(100, 20)))
	End Sub
	Private Sub LblVKto1MwStHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblVKto1MwStHilfe.Click
		Hilfe = "Vorsteuer: "
		Hilfe = Hilfe & vbNewLine & "Gibt es in dem Haus einen gewerblichen Mieter,"
		Hilfe = Hilfe & vbNewLine & "wird der MwSt-Prozentsatz hier bestimmt, z.B. 19%."
		Hilfe = Hilfe & vbNewLine & vbNewLine & "Mehrwertsteuer:"
		Hilfe = Hilfe & vbNewLine & "Gibt es in dem Haus auch nur einen gewerblichen Mieter"
		Hilfe = Hilfe & vbNewLine & "wird bei den Verarbeitungsarten 'Zahlungen Mieter Vorjahr und Abrechnungsjahr' "
		Hilfe = Hilfe & vbNewLine & "der volle MwSt.-Satz, z. Zt. 19%, eingetragen."
		Hilfe = Hilfe & vbNewLine & "Für Gewerbemieter wird in den Mieter-Stammdaten, Registerkarte Geld,"
		Hilfe = Hilfe & vbNewLine & "das Kennzeichen: 'Gewerbemieter mit MwSt.? = Ja' gesetzt."
		Hilfe = Hilfe & vbNewLine & "Für Privatmieter hat der MwSt-Satz keine Bedeutung."
		Hilfe = Hilfe & vbNewLine & "Im Buchungsvorgang wird bei den Gewerbemietern der MwSt.-Betrag der Miete ausgewiesen."
		Help.ShowPopup(Me, Hilfe, TxtVKto1MwSt.PointToScreen(New System.Drawing.Point(100, 20)))
	End Sub
	Private Sub TxtVKto1Bem_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtVKto1Bem.Enter
		TxtVKto1Bem.Text = Trim(TxtVKto1Bem.Text)
		TxtVKto1Bem.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub
	Private Sub LblVKto1BemHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblVKto1BemHilfe.Click
		Hilfe = "Hier ist Platz für beliebige Notizen."
		Help.ShowPopup(Me, Hilfe, TxtVKto1Bem.PointToScreen(New System.Drawing.Point(100, 20)))
	End Sub
	Private Sub H5PVKto1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		' Any mouse movement over the form surface hides this label again.
		LblVKto1SpEnde.Visible = False
	End Sub
	Private Sub ListViewVKtoNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewVKtoNr.SelectedIndexChanged
		' Reacts to every change of selection, including the one the delete routine makes by
		' selecting row 0.
		Try
22:			If ListViewVKtoNr.Items.Count = 0 Then
				Exit Sub
			End If
			If ListViewVKtoNr.SelectedItems.Count = 0 Then
				Exit Sub
			End If
			' Column 0 is a marker column. It is cleared on unselected rows and set to a marker
			' character on selected ones, so only the current rows show a marker.
			For Each LVItemVKtoNr In ListViewVKtoNr.Items
				If LVItemVKtoNr.Selected = False Then
					LVItemVKtoNr.SubItems(0).Text = Nothing
				Else
					'aktuelle
					LVItemVKtoNr.SubItems(0).Text = ChrW(9658)
				End If
			Next
			'Lesen und Anzeigen
25:			For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
				HText1 = LVItemVKtoNr.SubItems(1).Text
				' Unlike the delete routine, this loop checks IsNumeric before CShort, so bad row
				' text gives a message instead of an exception.
				If Not IsNumeric(HText1) Then
					MsgBox("falsche Konto-Nr. , Routine ListViewVKtoNr.Changed!", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
				HVKtoNr = CShort(HText1)
				If (HVKtoNr < 1) Or (HVKtoNr > 99) Then
					MsgBox("HausM-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
				SubVKto1LesenAnzeigen()
				If HSatzGefunden = True Then
					' Taste Nr. disable wenn Konto oder Zahlungen vorhanden sind
					TxtVKto1Nr.Enabled = False
				Else
					' A row whose account cannot be read stops the loop, so any later selected
					' rows are not loaded.
					MsgBox("Konto konnte nicht gelesen werden !", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
			Next
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewVKtoNr.SelectedIndexChanged !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	''' <summary>
	''' Sets the print code "KTO" before the dialog opens, so it is in place when PrintDocument1
	''' raises its page events.
	''' </summary>
	Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click
		Try
100:		HDruKZ = "KTO"
			PrintDialog1.Document = PrintDocument1
			PrintDialog1.AllowSelection = False
			PrintDialog1.AllowPrintToFile = True
			' No page range: the print routine always prints every page.
			PrintDialog1.AllowSomePages = False
			' Display the Print dialog and allow the 
			' user to specify what to print.
			If PrintDialog1.ShowDialog() = DialogResult.OK Then
				' HDruZ2 is zeroed here and again in BeginPrint, so the counter starts at zero
				' however printing is begun.
				HDruZ2 = 0
				PrintDocument1.Print()
			End If
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".VKto1Drucken !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	Private Sub Druckerschrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
		Try
120:		HComDia1 = "DS"
			H5PComDia1.Show()
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in VKto1.DruckerSchrift" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
		HDruKZ = "KTO"
		PrintPreviewDialog1.Document = PrintDocument1
		' The preview window opens at 10,10 with width HW900 and height HH540. Printing follows
		' only if the dialog returns OK.
		PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
		' Vorschau ausführen
		If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
			HDruZ2 = 0
			PrintDocument1.Print()
		End If
	End Sub
	''' <summary>
	''' BeginPrint fires at the start of every job, including the pass the preview renders, so SZ
	''' and HDruZ2 never carry over from an earlier job.
	''' </summary>
	Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		' Bei jedem Druck die Zeilenzahl auf null setzen 
		SZ = 0
		HDruZ2 = 0
	End Sub
End Class
