' Lets the user pick a house from a copy of the start form's house list, shows that house's tenant
' (Eht) records in a second list, and writes chosen or all of them as semicolon-separated lines to
' a file picked in a save dialog. Selecting a house or checking a radio button runs
' SubListViewAnzeigeAufbau, which scans the Eht records and fills ListViewAnzeige; each row keeps
' its record number in a hidden column. The two transfer buttons open the output file through
' SubWordgOUebergabeStart, which writes a header line. They then reload each row's record and
' append one line per row through SubWordUebergabeSchreiben. Much state travels through shared
' globals such as H6ObjNr, HEhtSatzNr, HText1 and HSortSpalte, so the order of calls matters. On
' closing, the house list, with its selection and header texts, is copied back to HausMStart.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class H5PWordgO
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared cursor for ListViewObjNr rows; several For Each loops use this field itself as the
    ''' iteration variable, so after any loop it holds the last row visited.
    ''' </summary>
    Private LVItemObjNr As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Same role for ListViewAnzeige rows; the transfer loops also use it as their For Each
    ''' variable.
    ''' </summary>
    Private LVItemAnzeige As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Set by SubWordgOUebergabeStart: True only when the save dialog returned OK and the output
    ''' file was opened; both transfer routines stop when it is False.
    ''' </summary>
    Private HOpenFileDialogOK As Boolean
    ''' <summary>
    ''' Field separator of the output file; every value, including the last one on a line, is
    ''' followed by it, so header and data lines each end in a semicolon before the line break.
    ''' </summary>
    Const TZ As String = ";"
	''' <summary>
	''' File number from FreeFile for the output file; it stays open across the
	''' SubWordUebergabeSchreiben calls until the transfer routine's FileClose().
	''' </summary>
	Dim DNrWord As Short
	''' <summary>
	''' Full path chosen in the save dialog, shown again in the completion message.
	''' </summary>
	Dim H5PWordFileAus As String
    ''' <summary>
    ''' Enlarged height of ListViewObjNr; comparing the current height with this value decides
    ''' whether a click or Escape shrinks or enlarges the list.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
	Dim HListViewObjNrHoeheKlein As Short
	''' <summary>
	''' Row count that must be exceeded before the list is enlarged; with 4 or fewer houses the list
	''' stays at the small height.
	''' </summary>
	Dim HListViewObjNrMaxAnz As Short
	''' <summary>
	''' Sets the shared HComDia1 code, shows H5PComDia1, then copies the background colour held by
	''' HausMStart onto this form.
	''' </summary>
	Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
		HComDia1 = "HF"
		H5PComDia1.Show()
		Me.BackColor = HausMStart.BackColor
	End Sub

	''' <summary>
	''' Same pattern for the field font; SubBsFelderAkt then reapplies the fonts stored on
	''' HausMStart labels to the controls.
	''' </summary>
	Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
		HComDia1 = "FE"
		H5PComDia1.Show()
		SubBsFelderAkt()
	End Sub
	
	''' <summary>
	''' Menu-font variant; it reuses SubBsFelderAkt because that method sets both the menu and the
	''' field fonts.
	''' </summary>
	Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
		HComDia1 = "ME"
		H5PComDia1.Show()
		SubBsFelderAkt()
	End Sub

	''' <summary>
	''' Takes fonts from two labels on HausMStart that hold the stored settings: the menu font for
	''' both menu strips, the field font for each content control. A control added to this form
	''' keeps its designer font unless a line is added here.
	''' </summary>
	Private Sub SubBsFelderAkt()
		MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
		MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
		LblWordgOUeb1.Font = HausMStart.LblBsFontFelder.Font
		ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
		GroupBoxWordgO.Font = HausMStart.LblBsFontFelder.Font
		RadioWordgOAlle.Font = HausMStart.LblBsFontFelder.Font
		RadioWordgOAkt.Font = HausMStart.LblBsFontFelder.Font
		LblWordgOAnzahl.Font = HausMStart.LblBsFontFelder.Font
		ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
		ButtonUebergabeMarkierteEht.Font = HausMStart.LblBsFontFelder.Font
		ButtonUebergabeAlleEht.Font = HausMStart.LblBsFontFelder.Font
	End Sub
	
	''' <summary>
	''' Rebuilds ListViewObjNr as a copy of HausMStart.ListViewObjNr: same columns, same rows in the
	''' same order, and the first selected row selected again. Because rows are copied in index
	''' order, index Z1 names the same house in both lists, which the selection step here and
	''' FormClosing rely on. Selecting a row here raises SelectedIndexChanged, which may build the
	''' display list at once.
	''' </summary>
	Private Sub SubListViewObjNrFuellen()
		Try
110:		ListViewObjNr.Columns.Clear()
			ListViewObjNr.Items.Clear()
			' The sorter is removed so the copied rows keep the source order while they are added.
			ListViewObjNr.ListViewItemSorter = Nothing

115:		For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns.Item(Z1).Text, HausMStart.ListViewObjNr.Columns.Item(Z1).Width, HausMStart.ListViewObjNr.Columns.Item(Z1).TextAlign)
			Next Z1

125:		For Z1 = 3 To ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns(Z1).Width = 0
			Next Z1

			' Column 2 is the only widened column; columns 0 and 1 keep the source widths.
			ListViewObjNr.Columns(2).Width = HW300

			' With no houses the list stays empty with headers only; Load makes the same check
			' before calling this method.
			If HausMStart.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)
				Exit Sub
			End If

180:		For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
				' HausMStart.LVItemObjNr is reused as the cursor over the source list, so that
				' shared field is changed by this copy.
				HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Item(Z1)
				HText1 = HausMStart.LVItemObjNr.SubItems(0).Text
				' SubItems(0) is the item text; the inner loop copies subitems 1 to Columns.Count
				' - 1, so each copied row has one cell per column even if the source row has more.
				With ListViewObjNr
					LVItemObjNr = .Items.Add(HText1)
					For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
						HText1 = HausMStart.LVItemObjNr.SubItems.Item(Z2).Text
						LVItemObjNr.SubItems.Add(HText1)
					Next Z2
				End With
			Next Z1

220:		For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
				' Only the first selected source row is carried over; Exit For stops there. With
				' source rows 2 and 5 selected, only row 2 is selected here.
				If HausMStart.ListViewObjNr.Items.Item(Z1).Selected = True Then
					ListViewObjNr.Items.Item(Z1).Selected = True
					Exit For
				End If
			Next Z1

			' Scrolls the selected house into view, since the list normally sits at its small
			' height.
			If ListViewObjNr.SelectedIndices.Count > 0 Then
310:		HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
			If HListViewObjNrIndex >= 0 Then
312:			ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
			End If
			End If

		Catch ex As Exception
			' Reports the routine name and Err.Erl, which refers to the numeric line labels such
			' as 110 in this method, closes every open file and ends the whole program with End;
			' every Catch in this form follows this pattern.
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			Call SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Writes one line per row of ListViewAnzeige, in the list's current display order, to a newly
	''' chosen file. Each row is read back through its hidden record number because the visible
	''' cells hold only the Einheit key and the name.
	''' </summary>
	Private Sub SubWordUebergabeAlleEht()
		Try
600:		If ListViewAnzeige.Items.Count = 0 Then
				MsgBox("keine Mieter vorhanden !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)
				Exit Sub
			End If

			' Opens the file and writes the header; if the dialog was cancelled HOpenFileDialogOK
			' is False and nothing is written.
			Call SubWordgOUebergabeStart()
			If HOpenFileDialogOK = False Then Exit Sub

660:		For Z2 = 0 To ListViewAnzeige.Items.Count - 1
				LVItemAnzeige = ListViewAnzeige.Items.Item(Z2)
				' Column 3 holds HEhtSatzNr.ToString from SubListViewAnzeigeAufbau; a non-numeric
				' value ends the run after the lines already written.
				HText1 = LVItemAnzeige.SubItems(3).Text
				If IsNumeric(HText1) = False Then
					MsgBox("falsche Eht-SatzNr., interner Fehler !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)
					Exit Sub
				End If
				' The record is loaded by setting HEhtSatzNr before SubEhtOpen and SubEhtGetH, and
				' DNr6Eht is closed again at once, so each row opens and closes it once. The house
				' fields are not reloaded: SubWordUebergabeSchreiben uses H6ObjNr and the house
				' globals left by the last SubObjGetH in SubListViewAnzeigeAufbau.
				HEhtSatzNr = CInt(HText1)
				Call SubEhtOpen()
				Call SubEhtGetH()
				FileClose(DNr6Eht)

				Call SubWordUebergabeSchreiben()
			Next Z2
			MsgBox(CStr(ListViewAnzeige.Items.Count) & " Anschriften an die Datei " & vbCrLf & H5PWordFileAus & vbCrLf & "übergeben !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)

			' FileClose() without arguments closes every open file, including DNrWord, which
			' finishes the output file.
			FileClose()

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWordUebergabeAlleEht !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			Call SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Same as SubWordUebergabeAlleEht but only for the selected rows of ListViewAnzeige, with a
	''' wait cursor during the loop. The checks before the dialog mean a file is only created when
	''' there is something to write.
	''' </summary>
	Private Sub SubWordUebergabeMarkierteEht()
111:
		Try
			If ListViewAnzeige.Items.Count = 0 Then
				MsgBox("keine Mieter angezeigt !" & vbCrLf & "'Anzeige neu' starten!", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)
				Exit Sub
			End If

			If ListViewAnzeige.SelectedItems.Count = 0 Then
				MsgBox("keine Mieter-Anschrift zur Übergabe markiert !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)
				Exit Sub
			End If

			Call SubWordgOUebergabeStart()
			If HOpenFileDialogOK = False Then Exit Sub

			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			' SelectedItems is walked in list order, so the output lines follow the current sort
			' of the display list, not the order in which rows were selected.
			For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
				HText1 = LVItemAnzeige.SubItems(3).Text 'Feld-EhtSatznr
				'MsgBox("hier ÜbergabeMarkierteEht, EhtSatzNr = " & HText1)
				If IsNumeric(HText1) = False Then
					MsgBox("falsche Eht-SatzNr., interner Fehler !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)
					Exit Sub
				End If
				HEhtSatzNr = CInt(HText1)
				Call SubEhtOpen()
				Call SubEhtGetH()
				FileClose(DNr6Eht)

				Call SubWordUebergabeSchreiben()
			Next LVItemAnzeige
			' The count shown is the number of selected rows, which equals the lines written when
			' every row passed the numeric check.
			MsgBox(CStr(ListViewAnzeige.SelectedItems.Count) & " Anschriften an die Datei " & vbCrLf & H5PWordFileAus & vbCrLf & "übergeben !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)

			Me.Cursor = System.Windows.Forms.Cursors.Default
			FileClose()

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWordUebergabeMarkierteEht !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			Call SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Fills ListViewAnzeige with the Eht records of the selected house: it loads the house through
	''' SubObjOpen and SubObjGetH, derives the record count from the EHT file length, then reads
	''' each record and keeps those passing the filters below. Each row holds display text, hidden
	''' sort keys and the record number the transfer routines need. It runs from
	''' SelectedIndexChanged and from either radio button, and returns quietly while no radio is
	''' checked or no house is selected.
	''' </summary>
	Private Sub SubListViewAnzeigeAufbau()
80:
		Try
			If RadioWordgOAlle.Checked = False And RadioWordgOAkt.Checked = False Then
				Exit Sub
			End If

			If ListViewObjNr.Items.Count = 0 Then
				Exit Sub
			End If

			If ListViewObjNr.SelectedItems.Count = 0 Then
				Exit Sub
			End If

			' Six columns are rebuilt on every call: 0 hidden ascending Einheit key, 1 "Woh."
			' visible key, 2 name, 3 hidden record number, 4 hidden descending key, 5 hidden name
			' sort key. ListViewAnzeige_ColumnClick and the transfer routines depend on these
			' positions.
			ListViewAnzeige.Columns.Clear()
			ListViewAnzeige.Columns.Add(Nothing, 0)
			ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Center)
			ListViewAnzeige.Columns.Add("Name", HW480, HorizontalAlignment.Left)
			ListViewAnzeige.Columns.Add(Nothing, 0)
			ListViewAnzeige.Columns.Add(Nothing, 0)
			ListViewAnzeige.Columns.Add(Nothing, 0)
			ListViewAnzeige.Items.Clear()

			' H6ObjNr comes from cell 1 of the selected house row; it must be numeric and within 1
			' to 999. "12" passes, "0" shows the range message and stops, and text too large for a
			' Short makes CShort throw into the Catch.
			For Each LVItemObjNr In ListViewObjNr.SelectedItems
				HText1 = LVItemObjNr.SubItems(1).Text
				If IsNumeric(HText1) = False Then
					MsgBox("Hier Routine  SubListViewAnzeigeAufbau, interner Fehler")
					Exit Sub
				End If
				H6ObjNr = CShort(HText1)
				If H6ObjNr < 1 Or H6ObjNr > 999 Then
					MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
					Exit Sub
				End If
				' The house record is read into the globals, HObjEM among them, that the filter
				' and later SubWordUebergabeSchreiben use; its file is closed right after.
				SubObjOpen()
				SubObjGetH()
				FileClose(DNr6Obj)
				SubEhtOpen()
				' The record count is the file length in whole blocks of 10000 bytes, truncated by
				' Int: a file of 25000 bytes gives 2, so records 1 and 2 are read and the partial
				' block is ignored.
				HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)
				FileClose(DNr6Eht)

				Me.Cursor = Cursors.WaitCursor
				' Rows are cleared and the sorter removed before the scan, so the rows go in in
				' record order and the single sort happens when the sorter is set after the loop.
				Me.ListViewAnzeige.Items.Clear()
				Me.ListViewAnzeige.ListViewItemSorter = Nothing
				' Records are numbered from 1; each is loaded by setting HEhtSatzNr and calling
				' SubEhtOpen and SubEhtGetH, with DNr6Eht closed again before the next one.
				For IndEhtAnf = 1 To HEhtSatzAnz
					HEhtSatzNr = IndEhtAnf
130:				SubEhtOpen()
					SubEhtGetH()
					FileClose(DNr6Eht)
					'Feste EH, tauschen, möblierte EHT 
					If HEhtSKZ <> "EHT61" Then Continue For
					' Besides the HEhtSKZ check above, a record is kept only if its HEhtEM matches
					' the house's HObjEM and HEhtLeerJN is False. With RadioWordgOAkt checked,
					' records whose HEhtVEnd holds a valid date are dropped too; with
					' RadioWordgOAlle they stay.
					If HObjEM <> HEhtEM Then Continue For
					If HEhtLeerJN = True Then Continue For
					If RadioWordgOAkt.Checked = True And IsDate(HEhtVEnd) = True Then Continue For
					' The ascending key FunAnzEhtNr12(HEhtNr1, HEhtNr2) goes into both cell 0 and
					' cell 1, so the initial sort on column 0 orders rows by that Einheit text.
					HFunAnz1 = HEhtNr1
					HFunAnz2 = HEhtNr2
					HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
					' These are keys for descending order: 1000 - HEhtNr1 and 99 - HEhtNr2. Unit
					' 3/5 gives 997/94 and unit 4/1 gives 996/98, so an ascending text sort on
					' column 4 lists 4/1 before 3/5. The text order only reverses if FunAnzEhtNr12
					' returns text of one width for all values.
					HFunAnz1 = 1000 - HEhtNr1
					HFunAnz2 = 99 - HEhtNr2
					HZwStaEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
170:				LVItemAnzeige = Me.ListViewAnzeige.Items.Add(HZwStaEhtNr12SortAuf)
173:				LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAuf)
176:				LVItemAnzeige.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
					' The record number in cell 3 is the only link back to the file; the transfer
					' routines parse it with CInt.
					LVItemAnzeige.SubItems.Add(HEhtSatzNr.ToString)
					LVItemAnzeige.SubItems.Add(HZwStaEhtNr12SortAb)
					'SortierFelder abhängig von Sortierung der Anzeige vorbereiten 
					HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
					SubSortAlphaFeldAb()
					LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)

				Next IndEhtAnf
			Next LVItemObjNr

			' Counts rows after filtering, not records read.
			LblWordgOAnzahl.Text = "Anzahl = " & CStr(ListViewAnzeige.Items.Count)

200:		HSortSpalte = 0
			' Setting ListViewItemSorter sorts the list at once with HSortSpalte 0, ascending by
			' cell 0; the "▲" appended to "Woh." matches that state, and the column rebuild at the
			' start of each call removes the old arrow.
			ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
			ListViewAnzeige.Columns.Item(1).Text = ListViewAnzeige.Columns.Item(1).Text & "▲"
			Me.Cursor = System.Windows.Forms.Cursors.Default

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau, Fehlerzeile = " & Err.Erl
			Call SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Writes this form's house list back into HausMStart.ListViewObjNr: header texts with any sort
	''' arrow, rows in this list's current order including the "►" marks in cell 0, and the
	''' selection by index. The navigation handlers call Me.Close before showing the next form, so
	''' the shared list is updated before that form is shown.
	''' </summary>
	Private Sub H5PWordgO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Try
			FileClose()
			Me.Cursor = System.Windows.Forms.Cursors.Default
200:		HausMStart.ListViewObjNr.Items.Clear()
			' Without a sorter the rows copied back keep this list's order while they are added.
			HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
			' Only header texts are copied; the columns themselves already exist in HausMStart,
			' and SubListViewObjNrFuellen made this list's columns as copies of them, so the
			' counts match.
			For Z1 = 0 To ListViewObjNr.Columns.Count - 1
				HausMStart.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
			Next Z1

222:		For Z1 = 0 To ListViewObjNr.Items.Count - 1
				LVItemObjNr = ListViewObjNr.Items.Item(Z1)
				HText1 = LVItemObjNr.SubItems(0).Text
224:			HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To ListViewObjNr.Columns.Count - 1
					LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:				HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:				HausMStart.LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1

230:		For Each LVItemObjNr In ListViewObjNr.SelectedItems
				' Indices match because the rows were just re-added in this list's index order.
				HausMStart.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
			Next LVItemObjNr

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			Call SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	
	''' <summary>
	''' Sees keys before the controls because Load sets KeyPreview. Asc of the key character is
	''' compared with Keys values whose codes, 27 and 13, equal the Escape and carriage-return
	''' characters.
	''' </summary>
	Private Sub H5PWordgO_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
111:
		Try
			Select Case Asc(eventArgs.KeyChar)
				Case System.Windows.Forms.Keys.Escape
					' Escape only acts on the enlarged house list: it shrinks it, restores the
					' leave colour and scrolls the selection into view; at the small height Escape
					' does nothing here.
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
						ListViewObjNr.Height = HListViewObjNrHoeheKlein
						ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
							'wird für das Click-Event benötigt, ohne soll 'An'Vis" unterdrückt werden
310:						HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
							If HListViewObjNrIndex >= 0 Then
312:							ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
							End If
						End If
						Exit Sub
					End If
				' Enter is swallowed (KeyChar 0, Handled) and replaced by a Tab, so it moves focus
				' to the next control instead of reaching the focused one.
				Case System.Windows.Forms.Keys.Enter
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					SendKeys.Send("{TAB}")
			End Select

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub

    ''' <summary>
    ''' Takes size, colours, icon, fonts and menu texts from HausMStart, then lays the controls out
    ''' top to bottom from computed positions, overriding the designer positions. The steps must
    ''' stay in this order because each Top is derived from the control placed before it.
    ''' </summary>
    Private Sub H5PWordgO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
111:
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            KeyPreview = True
            SubBsFelderAkt()
            MnuSt.Text = HausMStart.MnuSt.Text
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
            MenuStrip1.Left = HausMStart.MenuStrip1.Left
            MenuStrip1.Top = HausMStart.MenuStrip1.Top
            MenuStrip1.Height = HausMStart.MenuStrip1.Height
            MenuStrip1.Width = HausMStart.MenuStrip1.Width
            MenuStrip2.Left = HausMStart.MenuStrip2.Left
            MenuStrip2.Top = HausMStart.MenuStrip2.Top
            MenuStrip2.Height = HausMStart.MenuStrip2.Height
            MenuStrip2.Width = HausMStart.MenuStrip2.Width
            ' HProgBez is the caption of the message boxes in this form; SubMeTextProgBezAnw runs
            ' before the window title is taken from HMeTextProgBezAnw.
            HProgBez = "HausM.3.0 " & HausMStart.MnuStWordgO.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = HausMStart.Icon
            LblWordgOUeb1.Left = 0
            ' The heading sits HH6 below both menu strips, which are stacked one above the other.
            LblWordgOUeb1.Top = MenuStrip1.Height + MenuStrip2.Height + HH6
            LblWordgOUeb1.Height = HH24
            LblWordgOUeb1.Width = MenuStrip2.Width
            LblWordgOUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblWordgOUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblWordgOUeb1.Text = "Hier schreiben Sie die Anschriften der Mieter in eine Zwischendatei und bestimmen damit die Datenquelle für den WORD-Serienbrief."

            'ListViewObjNr
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblWordgOUeb1.Top + LblWordgOUeb1.Height
            ' The list starts at the small height; Click, ColumnClick, Escape and Leave switch
            ' between the two heights.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = HW415
            'GroupBoxWordgO
            GroupBoxWordgO.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW9
            GroupBoxWordgO.Top = ListViewObjNr.Top
            GroupBoxWordgO.Height = ListViewObjNr.Height
            GroupBoxWordgO.Width = LblWordgOUeb1.Width - ListViewObjNr.Width - HW9
            RadioWordgOAlle.Left = HW18
            RadioWordgOAlle.Top = HH24
            RadioWordgOAlle.Height = HH24
            RadioWordgOAlle.Width = GroupBoxWordgO.Width - HW45
            RadioWordgOAkt.Left = RadioWordgOAlle.Left
            RadioWordgOAkt.Top = RadioWordgOAlle.Top + RadioWordgOAlle.Height + HH6
            RadioWordgOAkt.Height = RadioWordgOAlle.Height
            RadioWordgOAkt.Width = RadioWordgOAlle.Width
            'ListViewAnzeige
            ListViewAnzeige.Left = 0
            ' The display list is placed under the group box, which has the small list height, so
            ' an enlarged house list overlaps it; enlarging therefore calls BringToFront.
            ListViewAnzeige.Top = GroupBoxWordgO.Top + GroupBoxWordgO.Height + HH6
            ListViewAnzeige.Height = HH360
            ListViewAnzeige.Width = LblWordgOUeb1.Width
            'LblWordgOAnz
            LblWordgOAnzahl.Left = ListViewAnzeige.Left
            LblWordgOAnzahl.Top = ListViewAnzeige.Top + ListViewAnzeige.Height
            LblWordgOAnzahl.Height = HH24
            LblWordgOAnzahl.Width = HW165
            LblWordgOAnzahl.BackColor = System.Drawing.Color.WhiteSmoke
            LblWordgOAnzahl.ForeColor = System.Drawing.Color.Black
            LblWordgOAnzahl.Text = Nothing
            LblWordgOAnzahl.BringToFront()
            'ButtonMarkierteEht
            ButtonUebergabeMarkierteEht.Left = 0
            ButtonUebergabeMarkierteEht.Top = LblWordgOAnzahl.Top + LblWordgOAnzahl.Height + HH9
            ButtonUebergabeMarkierteEht.Height = HH30
            ' The two buttons share the display width: the first is half as wide, the second
            ' starts HW9 later and is HW9 narrower. With a width of 1000 and HW9 = 9 they span 0
            ' to 500 and 509 to 1000.
            ButtonUebergabeMarkierteEht.Width = ListViewAnzeige.Width / 2
            ButtonUebergabeMarkierteEht.BackColor = System.Drawing.Color.White
            'ButtonAlleEht
            ButtonUebergabeAlleEht.Left = ButtonUebergabeMarkierteEht.Left + ButtonUebergabeMarkierteEht.Width + HW9
            ButtonUebergabeAlleEht.Top = ButtonUebergabeMarkierteEht.Top
            ButtonUebergabeAlleEht.Height = ButtonUebergabeMarkierteEht.Height
            ButtonUebergabeAlleEht.Width = ButtonUebergabeMarkierteEht.Width - HW9
            ButtonUebergabeAlleEht.BackColor = System.Drawing.Color.White

            ' Without houses the list is not filled and no radio button is checked here, so the
            ' display list stays empty.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, HProgBez)
                Exit Sub
            End If
            ' Order matters: the house list is filled first, then checking RadioWordgOAlle raises
            ' its CheckedChanged handler, which builds the display for the selected house.
            ' Selection changes during filling reach SubListViewAnzeigeAufbau earlier and return
            ' there while no radio is checked.
            SubListViewObjNrFuellen()
            RadioWordgOAlle.Checked = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Builds the header line into the shared HText1 instead of returning it;
    ''' SubWordgOUebergabeStart writes HText1 right afterwards. Its 29 names must keep the same
    ''' order and count as the 29 values written by SubWordUebergabeSchreiben, or names and values
    ''' no longer line up.
    ''' </summary>
    Sub SubWordUebergabeFeldNamen()
        Try
100:        HText1 = "ObjektNr" & TZ & "ObjektStr" & TZ & "ObjektPLZ" & TZ
            HText1 = HText1 & "ObjektOrt" & TZ & "Einheit" & TZ & "Name1" & TZ
            HText1 = HText1 & "Name2" & TZ & "Strasse" & TZ & "Land" & TZ
            HText1 = HText1 & "PLZ" & TZ & "Ort" & TZ & "Lage" & TZ & "Anrede1" & TZ
            HText1 = HText1 & "Anrede2" & TZ
            HText1 = HText1 & "Zähler1Nr" & TZ & "Zähler1Anf" & TZ & "Zähler1End" & TZ
            HText1 = HText1 & "Zähler2Nr" & TZ & "Zähler2Anf" & TZ & "Zähler2End" & TZ
            HText1 = HText1 & "Zähler3Nr" & TZ & "Zähler3Anf" & TZ & "Zähler3End" & TZ
            HText1 = HText1 & "Zähler4Nr" & TZ & "Zähler4Anf" & TZ & "Zähler4End" & TZ
            HText1 = HText1 & "Zähler5Nr" & TZ & "Zähler5Anf" & TZ & "Zähler5End" & TZ

            ' The line break after the last separator ends the header line; each data line ends
            ' the same way.
            HText1 = HText1 & vbCrLf

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWordUebergabeFeldNamen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Appends one data line for the Eht record held in the globals, led by house number, street,
    ''' postal code and town from the house globals. Each value goes out with its own FilePut at the
    ''' current file position, so the order of the calls is the column order. Optional texts go
    ''' through FunAlphaFeldPruefen; when it returns False only the separator is written, which
    ''' keeps 29 fields on every line.
    ''' </summary>
    Sub SubWordUebergabeSchreiben()

        Dim HWordZeile As String
        Try
            HWordZeile = Nothing

            'ObjektNr
110:        HFunAnz1 = H6ObjNr
            ' The house number comes from H6ObjNr, set by SubListViewAnzeigeAufbau and
            ' SelectedIndexChanged, not from the Eht record.
            HWordZeile = FunAnz3N(HFunAnz1) & TZ

            FilePut(DNrWord, HWordZeile)
            'ObjektStr
120:        HWordZeile = Trim(HObjStr) & TZ
            FilePut(DNrWord, HWordZeile)
            'ObjektPLZ, ObjektOrt
130:        HWordZeile = HObjPLZ & TZ
            FilePut(DNrWord, HWordZeile)
            HWordZeile = Trim(HObjOrt) & TZ
            FilePut(DNrWord, HWordZeile)

            'Einheit mit FunAnzEhtNr12
            HFunAnz1 = HEhtNr1 : HFunAnz2 = HEhtNr2
            ' Einheit uses the same FunAnzEhtNr12 text as the visible "Woh." column of the display
            ' list.
            HWordZeile = FunAnzEhtNr12(HFunAnz1, HFunAnz2) & TZ 'Einheit
            FilePut(DNrWord, HWordZeile)
            'Name1, Name2
            HWordZeile = RTrim(HEhtName1) & TZ
            FilePut(DNrWord, HWordZeile)
            HZwAlphaFeld = HEhtName2
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = Trim(HEhtName2) & TZ
            Else
                HWordZeile = TZ
            End If
            FilePut(DNrWord, HWordZeile)

            'Strasse mit Land
            HWordZeile = Trim(HEhtStr) & TZ
            FilePut(DNrWord, HWordZeile)
            HZwAlphaFeld = HEhtLand
            ' A land value gets " - " appended before the separator; when FunAlphaFeldPruefen
            ' returns False only the separator is written.
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = HEhtLand & " - " & TZ
            Else
                HWordZeile = TZ
            End If
            FilePut(DNrWord, HWordZeile)

            'PLZ, Ort, Lage
            HWordZeile = HEhtPLZ & TZ
            FilePut(DNrWord, HWordZeile)
            HWordZeile = RTrim(HEhtOrt) & TZ
            FilePut(DNrWord, HWordZeile)
            HWordZeile = HEhtLage & TZ
            FilePut(DNrWord, HWordZeile)
            '
            'Anrede1
            HWordZeile = RTrim(HEhtAnrede1) & TZ
            FilePut(DNrWord, HWordZeile)
            '
            'Anrede2
            HZwAlphaFeld = HEhtAnrede2
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = HEhtAnrede2 & TZ
            Else
                HWordZeile = TZ
            End If
            FilePut(DNrWord, HWordZeile)

            'Zähler1, Zähler2, Zähler3, Zähler4, Zähler5

            'Zäh1Nr
            HZwAlphaFeld = HEhtZ1Nr
            ' Each of the five meters gives three fields: the number, checked like the other
            ' optional texts, then start and end readings formatted by FunNumDru73, which are
            ' written in every case.
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = HEhtZ1Nr & TZ
                FilePut(DNrWord, HWordZeile)
            Else
                HWordZeile = TZ
                FilePut(DNrWord, HWordZeile)
            End If
            'Zäh1Anf
            HNumD = HEhtZ1Anf
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh1End
            HNumD = HEhtZ1End
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)

            'Zäh2Nr
            HZwAlphaFeld = HEhtZ2Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = HEhtZ2Nr & TZ
                FilePut(DNrWord, HWordZeile)
            Else
                HWordZeile = TZ
                FilePut(DNrWord, HWordZeile)
            End If
            'Zäh2Anf
            HNumD = HEhtZ2Anf
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh2End
            HNumD = HEhtZ2End
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh3Nr
            HZwAlphaFeld = HEhtZ3Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = HEhtZ3Nr & TZ
                FilePut(DNrWord, HWordZeile)
            Else
                HWordZeile = TZ
                FilePut(DNrWord, HWordZeile)
            End If
            'Zäh3Anf
            HNumD = HEhtZ3Anf
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh3End
            HNumD = HEhtZ3End
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh4Nr
            HZwAlphaFeld = HEhtZ4Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = HEhtZ4Nr & TZ
                FilePut(DNrWord, HWordZeile)
            Else
                HWordZeile = TZ
                FilePut(DNrWord, HWordZeile)
            End If
            'Zäh4Anf
            HNumD = HEhtZ4Anf
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh4End
            HNumD = HEhtZ4End
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh5Nr
            HZwAlphaFeld = HEhtZ5Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HWordZeile = HEhtZ5Nr & TZ
                FilePut(DNrWord, HWordZeile)
            Else
                HWordZeile = TZ
                FilePut(DNrWord, HWordZeile)
            End If
            'Zäh5Anf
            HNumD = HEhtZ5Anf
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)
            'Zäh5End
            HNumD = HEhtZ5End
            HWordZeile = FunNumDru73(HNumD) & TZ
            FilePut(DNrWord, HWordZeile)

            'für ÜbergabeMarkierteEht und übergabeAlleEht 'gemeinsame Routine

            HWordZeile = vbCrLf
300:        FilePut(DNrWord, HWordZeile)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWordUebergabeSchreiben !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the output path, replaces any existing file and writes the header. CheckFileExists
    ''' False lets the user type a new name, CheckPathExists requires an existing folder. The filter
    ''' offers .doc, but the content written is text with semicolon-separated fields.
    ''' </summary>
    Private Sub SubWordgOUebergabeStart()
        Try
800:        SaveFileDialog1.CheckFileExists = False
            SaveFileDialog1.CheckPathExists = True
            SaveFileDialog1.InitialDirectory = HausMDatenLw
            SaveFileDialog1.Filter = "WORD-Datenquelle (*.DOC)|*.doc"
            SaveFileDialog1.Title = "Datei für WORD-Datenquelle bestimmen"
            ' Reset first, so a cancelled dialog leaves the flag False even after an earlier
            ' successful run.
            HOpenFileDialogOK = False
            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                HOpenFileDialogOK = True
                H5PWordFileAus = SaveFileDialog1.FileName
                Dim TestFile As New System.IO.FileInfo(H5PWordFileAus)
                ' The old file is deleted because Binary mode opens an existing file without
                ' truncating it; if the new content were shorter, the old file's tail would
                ' remain.
                If TestFile.Exists = True Then System.IO.File.Delete(H5PWordFileAus)
                ' FreeFile gives an unused file number, kept in DNrWord for all following FilePut
                ' calls.
                DNrWord = FreeFile()
                FileOpen(DNrWord, H5PWordFileAus, OpenMode.Binary)
                ' The header comes back in HText1 and is written at once, before anything else can
                ' overwrite that shared variable.
                SubWordUebergabeFeldNamen()
                FilePut(DNrWord, HText1)
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubWordgOUebergabeStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The navigation handlers close all files and this form before showing the target form;
    ''' closing runs FormClosing, which writes the house list back to HausMStart first.
    ''' </summary>
    Public Sub MnuWordgOEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuWordgOEnde.Click

        FileClose()
        Me.Close()

    End Sub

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

    ''' <summary>
    ''' Targets that need a saved house are blocked with a message while HausMStart lists none; this
    ''' form then stays open.
    ''' </summary>
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click

        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
            Exit Sub
        End If

        FileClose()
        Me.Close()
        H5PEht1.Show()

    End Sub
	
	Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click

		FileClose()
		Me.Close()
        H5PAnw.Show()

	End Sub

    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click

        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
            Exit Sub
        End If

        FileClose()
        Me.Close()
        H5PAnzSt.Show()

    End Sub

    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click

        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
            Exit Sub
        End If

        FileClose()
        Me.Close()
        H5PTermigO.Show()

    End Sub

    ''' <summary>
    ''' Choosing this form's own menu entry only shows a message.
    ''' </summary>
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click

        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, HProgBez)

    End Sub

    ''' <summary>
    ''' MnuBuch, MnuAus and MnuAbr only show the no-house message when HausMStart lists no house and
    ''' otherwise do nothing.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
111:
        Try
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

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

    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click

111:
        Try
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAus" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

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

    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click

        FileClose()
        Me.Close()
        H5PMwSt.Show()

    End Sub

    Private Sub MnuAbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr.Click

        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
            Exit Sub
        End If

    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click

        FileClose()
        Me.Close()
        H5PManA.Show()

    End Sub

    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click

        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
            Exit Sub
        End If

        FileClose()
        Me.Close()
        H5PAbr1.Show()

    End Sub

    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click

        FileClose()
        Me.Close()
        H5PSich1.Show()

    End Sub

    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click

        FileClose()
        Me.Close()
        H5PSich2.Show()

    End Sub

    ''' <summary>
    ''' Sorts the house list by header click, with the arrow at the end of the header text holding
    ''' the state. Column 1: a header ending in ▲ switches to ascending text order of hidden column
    ''' 3 and shows ▼; ▼ or no arrow sorts column 1 and shows ▲. Column 2 works the same with hidden
    ''' column 5. Column 0 and columns past 2 do not sort.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        'Anpassung an Zo/Wsp-Windows, Sortierfähig bis max. Zo angezeigt 
        'Bildausschnitt, Bildlauf-Element entsteht, s. ListViewobjNr.Window gibt den exakten Ausschnitt
        '
        Try
            If e.Column = 0 Then Exit Sub
            ' A header click also enlarges the list when it holds more than HListViewObjNrMaxAnz
            ' rows.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

6:          HColTextGes = ListViewObjNr.Columns.Item(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)
10:         Select Case e.Column
                ' A header "X▲" clicked gives HSortSpalte 3 and "X▼"; clicked again it gives
                ' HSortSpalte 1 and "X▲".
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3 'Zahlen wie Text sortieren
                            ' Setting ListViewItemSorter sorts immediately, and CompareByColumnA
                            ' reads HSortSpalte during that sort, so HSortSpalte must be set
                            ' first.
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5 'Zahlen wie Text sortieren
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' Arrows are stripped from every header first, so only the clicked column shows
                ' one afterwards.
                HSortSpalte1 = ListViewObjNr.Columns.Item(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1
110:        ListViewObjNr.Columns.Item(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Runs on each selection change, including the intermediate one with nothing selected when the
    ''' user picks another row, which exits early. It puts "►" in cell 0 of selected rows and clears
    ''' it on the others, then for each selected house sets H6ObjNr, updates the MnuAnzStObj caption
    ''' and rebuilds the display list.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged

112:
        Try
150:        If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub

            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next LVItemObjNr

            'WordgOAnzeigeAufbau mit LVItemObjNr.Selected
220:        For Each LVItemObjNr In ListViewObjNr.SelectedItems 'markiter LVItemObjNr / nur ein Satz wird bearbeitet 
                If IsNumeric(LVItemObjNr.SubItems(1).Text) = False Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
                    Exit Sub
                End If
                ' Assigning the cell text to H6ObjNr relies on the implicit conversion allowed by
                ' Option Strict Off; the IsNumeric check above keeps text out, and the range check
                ' matches SubListViewAnzeigeAufbau.
                H6ObjNr = LVItemObjNr.SubItems(1).Text 'Feld-ObjektNr
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, HProgBez)
                    Exit Sub
                End If
                '
                'Wenn ObjektStr 40 und ObjektOrt 40, dann passt Text nicht in die Anzeige 
                '
                MnuAnzStObj.Text = "Stammdaten für das Haus Nr. " & H6ObjNr.ToString & " anzeigen"
                SubListViewAnzeigeAufbau()
            Next LVItemObjNr

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub ButtonUebergabeAlleEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeAlleEht.Click

        SubWordUebergabeAlleEht()

    End Sub

    Private Sub ButtonUebergabeMarkierteEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeMarkierteEht.Click

        SubWordUebergabeMarkierteEht()

    End Sub

    ''' <summary>
    ''' Only the button that became checked rebuilds; the CheckedChanged of the button being
    ''' unchecked also fires but does nothing, so each switch builds once.
    ''' </summary>
    Private Sub RadioWordgOAkt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAkt.CheckedChanged

        If RadioWordgOAkt.Checked = True Then
            SubListViewAnzeigeAufbau()
        End If

    End Sub

    Private Sub RadioWordgOAlle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAlle.CheckedChanged
        If RadioWordgOAlle.Checked = True Then
            SubListViewAnzeigeAufbau()
        End If

    End Sub

    ''' <summary>
    ''' Sorts the display list. Column 1: ▲ switches to hidden cell 4, the descending keys built in
    ''' SubListViewAnzeigeAufbau; otherwise cell 0 ascending. Column 2: ▲ switches to hidden cell 5
    ''' from SubSortAlphaFeldAb; otherwise the visible name. Other columns are ignored.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        Try
6:          HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text
7:          HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:          HColZeichenRechts = VB.Right(HColTextGes, 1)
100:        Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 4
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 5
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    Exit Sub
            End Select

120:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Same arrow cleanup as in the house list: strip it from every header, then set
                ' the clicked one.
                HSortSpalte1 = ListViewAnzeige.Columns.Item(Z1).Text
                HSortSpalte2 = VB.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns.Item(Z1).Text = HSortSpalte1
                End If
            Next Z1
150:        ListViewAnzeige.Columns.Item(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeigeColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Hover colours come from two labels on HausMStart holding the enter and leave colours; the
    ''' highlight handlers below all use them.
    ''' </summary>
    Private Sub ButtonUebergabeAlleEht_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeAlleEht.MouseEnter
        ButtonUebergabeAlleEht.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonUebergabeAlleEht_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeAlleEht.MouseLeave
        ButtonUebergabeAlleEht.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonUebergabeMarkierteEht_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeMarkierteEht.MouseEnter
        ButtonUebergabeMarkierteEht.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonUebergabeMarkierteEht_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebergabeMarkierteEht.MouseLeave
        ButtonUebergabeMarkierteEht.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioWordgOAkt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAkt.MouseEnter
        RadioWordgOAkt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioWordgOAlle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAlle.MouseEnter
        RadioWordgOAlle.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioWordgOAkt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAkt.MouseLeave
        RadioWordgOAkt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioWordgOAlle_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWordgOAlle.MouseLeave
        RadioWordgOAlle.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
35:
        Try
            FileClose()
            Me.Close()
            H5PJourHaus.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
30:
        Try
            FileClose()
            Me.Close()
            H5PJourAlle.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJour" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Passes the current H6ObjNr and the caller tag "WordgO" through shared globals, then disables
    ''' this form while H5PObj1Anz is shown without blocking.
    ''' </summary>
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "WordgO"
        Me.Enabled = False
        H5PObj1Anz.Show()

    End Sub
	
    ''' <summary>
    ''' Click toggles the height: an enlarged list shrinks and keeps the selection visible; a small
    ''' list grows only when it has more rows than HListViewObjNrMaxAnz, and is brought to the front
    ''' because the enlarged list overlaps the controls below it.
    ''' </summary>
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:
        Try
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                'wird für SelectedIndexChanged benötigt, 'An' soll unterdrückt werden
                If ListViewObjNr.SelectedIndices.Count > 0 Then
310:            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                End If
                End If
            Else
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub ListViewObjNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leaving the list returns it to the small height so it no longer covers the display list,
    ''' with the selected house scrolled into view.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
        ListViewObjNr.Height = HListViewObjNrHoeheKlein  'Nur kleinen Bereich der ObjNrView anzeigen
        'wird für SelectedIndexChanged benötigt, 'An' soll unterdrückt werden
        If ListViewObjNr.SelectedIndices.Count > 0 Then
            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            If HListViewObjNrIndex >= 0 Then
                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If
        End If

    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Enter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseEnter
        ListViewAnzeige.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewAnzeige_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.MouseLeave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewAnzeige.Leave
        ListViewAnzeige.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ' Implements the manual sorting of items by columns.
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer

        ''' <summary>
        ''' Compares two rows by the text of cell HSortSpalte with String.Compare, culture-aware and
        ''' ascending only; the other order is reached by switching HSortSpalte to another column.
        ''' HSortSpalte is a shared global read on every call, so both lists' sorters use whatever
        ''' value was set last, and a row with fewer than HSortSpalte + 1 cells makes SubItems
        ''' throw.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            'Aktiver Ausschnitt aus dem Bildschirm erforderlich
            Return [String].Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function 'IComparer.Compare 

    End Class
End Class
