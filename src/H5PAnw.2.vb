' A form for entering and changing Hausverwaltung master data, which exchanges values through
' shared variables (HAnwName1–4, HAnwStr, HAnwPLZ, H6AnwNr and others) rather than through
' parameters. SubAnwFuellen copies those variables into the input boxes, and SubAnwPruefen
' validates the boxes and copies them back, reporting the outcome in HFehlKz. The save button
' depends on the mode in HAnwErfAend ("E" or "A"). It saves the record, updates ListViewAnwNr,
' re-sorts it and reselects the saved number. On closing, the form's list, headers and selection
' are mirrored into HausMStart.ListViewAnwNr.
Partial Friend Class H5PAnw
    Inherits System.Windows.Forms.Form
	''' <summary>
	''' Takes the fonts from labels on HausMStart: the menu font goes to both menu strips, and the
	''' field font goes to every label, box, group, radio button and button listed.
	''' </summary>
	Private Sub SubBsFelderAkt()

		MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
		MenuStrip2.Font = HausMStart.LblBsFontMenus.Font

		LblAnwUeb1.Font = HausMStart.LblBsFontFelder.Font
		ListViewAnwNr.Font = HausMStart.LblBsFontFelder.Font
		LblAnwNr.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwNr.Font = HausMStart.LblBsFontFelder.Font

		LblAnwName1.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwName1.Font = HausMStart.LblBsFontFelder.Font
		LblAnwName2.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwName2.Font = HausMStart.LblBsFontFelder.Font
		LblAnwName3.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwName3.Font = HausMStart.LblBsFontFelder.Font
		LblAnwName4.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwName4.Font = HausMStart.LblBsFontFelder.Font

		LblAnwStr.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwStr.Font = HausMStart.LblBsFontFelder.Font

		LblAnwPLZOrt.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwPLZ.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwOrt.Font = HausMStart.LblBsFontFelder.Font

		LblAnwTel.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwTel.Font = HausMStart.LblBsFontFelder.Font

		LblAnwEMail.Font = HausMStart.LblBsFontFelder.Font
		TxtAnwEMail.Font = HausMStart.LblBsFontFelder.Font

		LblAnwUeb2.Font = HausMStart.LblBsFontFelder.Font

		GroupAnwBkNk.Font = HausMStart.LblBsFontFelder.Font
		RadioAnwBk.Font = HausMStart.LblBsFontFelder.Font
		RadioAnwNk.Font = HausMStart.LblBsFontFelder.Font

		ButtonAnwAbbruch.Font = HausMStart.LblBsFontFelder.Font
		ButtonAnwSp.Font = HausMStart.LblBsFontFelder.Font
		LblAnwSpEnde.Font = HausMStart.LblBsFontFelder.Font

	End Sub
	''' <summary>
	''' Shared values are trimmed on display. Only the first letter of HAnwBkNk matters: "Betriebs"
	''' checks RadioAnwBk, and anything else, including an empty value, checks RadioAnwNk.
	''' </summary>
	Private Sub SubAnwFuellen()
55:		Try
			TxtAnwNr.Text = CStr(H6AnwNr)

			TxtAnwName1.Text = Trim(HAnwName1)
			TxtAnwName2.Text = Trim(HAnwName2)
			TxtAnwName3.Text = Trim(HAnwName3)
			TxtAnwName4.Text = Trim(HAnwName4)

			TxtAnwStr.Text = Trim(HAnwStr)

			TxtAnwPLZ.Text = Trim(HAnwPLZ)
			TxtAnwOrt.Text = Trim(HAnwOrt)

			TxtAnwTel.Text = Trim(HAnwTel)

			TxtAnwEMail.Text = Trim(HAnwEMail)
			If Microsoft.VisualBasic.Left(HAnwBkNk, 1) = "B" Then
				RadioAnwBk.Checked = True
			Else
				RadioAnwNk.Checked = True
			End If

		Catch ex As Exception
			' On any error a message is shown, all open files are closed, and End terminates the
			' whole program.
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAnwFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	Private Sub SubAnwPruefen()
111:	Try
			' HFehlKz starts as True, meaning valid, and each failed check sets it to False before
			' leaving. ButtonAnwSp_Click relies on this.
			HFehlKz = True
			If IsNumeric(TxtAnwNr.Text) = False Then
				MsgBox(LblAnwNr.Text & "  ist falsch !", MsgBoxStyle.Critical, HProgBez)
				HFehlKz = False
				Exit Sub
			End If
			' The rounded value must lie between 1 and 99. For example, "99.6" rounds to 100 and
			' is rejected, and "0.4" rounds to 0 and is rejected.
			If Math.Round(CDbl(TxtAnwNr.Text)) < 1 Or Math.Round(CDbl(TxtAnwNr.Text)) > 99 Then
				MsgBox("Hausverwaltung-Nr. nur von 1 bis 99 !", MsgBoxStyle.Critical, HProgBez)
				HFehlKz = False
				Exit Sub
			End If
			H6AnwNr = CShort(TxtAnwNr.Text)
			If HAnwErfAend = "E" Then
				' The duplicate check runs only in entry mode "E". Column 1 text is compared with
				' a Short, so VB compares the two numerically, and a padded "007" matches 7.
				For Z4 = 0 To ListViewAnwNr.Items.Count - 1
					LVItemAnwNr = ListViewAnwNr.Items(Z4)
					If LVItemAnwNr.SubItems(1).Text = H6AnwNr Then
						MsgBox("keine Erfassung möglich !" & vbNewLine & "Hausverwaltung Nr. " & CStr(H6AnwNr) & " bereits vorhanden !", MsgBoxStyle.Critical, HProgBez)
						HFehlKz = False
						Exit For
					End If
				Next Z4
				If HFehlKz = False Then Exit Sub
			End If
			HAnwName1 = TxtAnwName1.Text
			HAnwName2 = TxtAnwName2.Text
			HAnwName3 = TxtAnwName3.Text
			HAnwName4 = TxtAnwName4.Text

			HAnwPLZ = TxtAnwPLZ.Text
			HAnwOrt = TxtAnwOrt.Text

			HAnwStr = TxtAnwStr.Text

			HAnwTel = TxtAnwTel.Text

			HAnwEMail = TxtAnwEMail.Text

			' Both values are 8 characters long, because "Neben" is padded with three spaces.
			If RadioAnwBk.Checked = True Then
				HAnwBkNk = "Betriebs"
			Else
				HAnwBkNk = "Neben   "
			End If

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAnwPruefen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	Private Sub SubAnwGrundst()
111:	Try

			' A single space is neither "E" nor "A", so the save button refuses to work until a
			' mode is set again elsewhere.
			HAnwErfAend = Space(1)

			MnuAnwErf.Enabled = True

			LblAnwNr.Enabled = True
			TxtAnwNr.Enabled = True


		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAnwGrundst !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	Private Sub ButtonAnwSp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonAnwSp.Click
111:	Try
120:		If HAnwErfAend <> "E" And HAnwErfAend <> "A" Then
				' Without a mode there is nothing to save, so the user only gets a hint.
				MsgBox("Hausverwaltung-Stammdaten erfassen oder ändern ?", MsgBoxStyle.Question, HProgBez)
				Exit Sub
			End If

			SubAnwPruefen()
			If HFehlKz <> True Then Exit Sub

			' The file is opened, written by SubAnwPutH, and then closed by its number DNr6Anw, in
			' that order.
			SubAnwOpen()
			SubAnwPutH()
			FileClose(DNr6Anw)
			LblAnwSpEnde.Visible = True

			LblAnwSpEnde.Text = "Hausverwaltung gespeichert !"

			' Clearing ZKeyPress stops FormClosing from asking again about unsaved input.
			ZKeyPress = 0

100:		If HAnwErfAend = "A" Then
110:			For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
					' In change mode, only the name column of the selected rows is refreshed, with
					' the four names joined by single spaces.
					HText3 = Trim(HAnwName1) & Space(1) & Trim(HAnwName2) & Space(1) & Trim(HAnwName3) & Space(1) & Trim(HAnwName4)
					LVItemAnwNr.SubItems(2).Text = HText3
115:			Next
			End If

222:		If HAnwErfAend = "E" Then
				' The sorter is removed so the new row is not re-sorted while its sub-items are
				' still being added. Column 3 gets 100 minus the number, so 7 gives 93.
				ListViewAnwNr.ListViewItemSorter = Nothing
				LVItemAnwNr = ListViewAnwNr.Items.Add(vbNullString)
225:			HFunAnz1 = H6AnwNr
				LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
230:			HText3 = Trim(HAnwName1) & Space(1) & Trim(HAnwName2) & Space(1) & Trim(HAnwName3) & Space(1) & Trim(HAnwName4)
				LVItemAnwNr.SubItems.Add(HText3)
235:			HFunAnz1 = 100 - H6AnwNr
				LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
240:			HSortAlphaFeldAbVorgabe = Trim(HAnwName1) & Space(1) & Trim(HAnwName2)
				' SubSortAlphaFeldAb converts HSortAlphaFeldAbVorgabe, built from the first two
				' names, into HSortAlphaFeldAbAusgabe, which fills column 4.
				SubSortAlphaFeldAb()
				LVItemAnwNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
			End If

290:		For Z1 = 0 To ListViewAnwNr.Columns.Count - 1
				' Trailing ▲/▼ markers are stripped from every header, and the list is then sorted
				' by column 1, as set in HMarkierteSpalte.
				HSortSpalte1 = ListViewAnwNr.Columns(Z1).Text
				HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
				If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
					HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
					ListViewAnwNr.Columns(Z1).Text = HSortSpalte1
				End If
			Next Z1
			HMarkierteSpalte = 1
			SubSORTListViewAnwNr()

450:		For Z1 = 0 To ListViewAnwNr.Items.Count - 1
452:			LVItemAnwNr = ListViewAnwNr.Items(Z1)
455:			HText1 = LVItemAnwNr.SubItems(1).Text
				' After sorting, the saved number is looked up again and selected. Any non-numeric
				' number text stops the search with a message.
				If IsNumeric(HText1) = False Then
					MsgBox("Hausverwalter-Nr. falsch !", MsgBoxStyle.Critical, HProgBez)
					Exit Sub
				End If
456:			If CShort(HText1) = H6AnwNr Then
458:				ListViewAnwNr.Items(Z1).Selected = True
					Exit For
				End If
			Next Z1

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".ButtonAnwSp !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
	Private Sub H5PAnw_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
10:		Try

			' ZKeyPress greater than 0 means input since the last save. Cancel keeps the form
			' open, and Yes calls the save handler directly with Nothing arguments.
			FileClose()

			If ZKeyPress > 0 Then
				result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
				If result = MsgBoxResult.Cancel Then
					ZKeyPress = 0
					e.Cancel = True
					Exit Sub
				End If
				If result = MsgBoxResult.Yes Then
					ButtonAnwSp_Click(Nothing, Nothing)
				End If
			End If

200:		HausMStart.ListViewAnwNr.Items.Clear()
			' The main list is cleared and unsorted first, so rows are added in the same order and
			' keep the same indices. This lets the selection be copied over by Index.
			HausMStart.ListViewAnwNr.ListViewItemSorter = Nothing

			For Z1 = 0 To ListViewAnwNr.Columns.Count - 1
				HausMStart.ListViewAnwNr.Columns(Z1).Text = ListViewAnwNr.Columns(Z1).Text
			Next Z1
222:		For Z1 = 0 To ListViewAnwNr.Items.Count - 1
				LVItemAnwNr = ListViewAnwNr.Items(Z1)
				HText1 = LVItemAnwNr.SubItems(0).Text
224:			HausMStart.LVItemAnwNr = HausMStart.ListViewAnwNr.Items.Add(HText1)
				For Z2 = 1 To ListViewAnwNr.Columns.Count - 1
					LVItemAnwNr = ListViewAnwNr.Items(Z1)
226:				HText1 = LVItemAnwNr.SubItems(Z2).Text
228:				HausMStart.LVItemAnwNr.SubItems.Add(HText1)
				Next Z2
			Next Z1

230:		For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
				HausMStart.ListViewAnwNr.Items(LVItemAnwNr.Index).Selected = True
			Next

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try
	End Sub
End Class
