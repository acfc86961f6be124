' Shows a stored-data evaluation window that mirrors the main window's look, menu texts and
' house-number list. Load copies colours, size and menu captions from HausMStart, lays the
' controls out top to bottom, then calls SubVKtoTLaden and fills ListViewObjNr from the main
' window's list. FormClosing writes that list, including header texts and selection, back into
' HausMStart.ListViewObjNr, which Load's filling step first emptied and rebuilt. KeyPress toggles
' the list back to its small height on ESC and turns Enter into a Tab. Every Try block records the
' last numeric label reached through Err.Erl, reports it with SubFehlerMeldung and then ends the
' whole program.
Option Strict Off
Option Explicit On

Partial Friend Class H5PAnzSt
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region


	''' <summary>
	''' Rebuilds this form's house list as a copy of the main window's list, with the same headers,
	''' rows and first selected row. A failure anywhere ends the program through the Catch block.
	''' </summary>
	Private Sub SubListViewObjNrFuellen()
		Dim Index As Integer

		Try
110:
			ListViewObjNr.Columns.Clear()
			ListViewObjNr.Items.Clear()
			ListViewObjNr.ListViewItemSorter = Nothing
115:
			' Copies header text, width and alignment, so this list has exactly as many columns as
			' the main list. The row loop below relies on that count.
			For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns.Item(Z1).Text, HausMStart.ListViewObjNr.Columns.Item(Z1).Width, HausMStart.ListViewObjNr.Columns.Item(Z1).TextAlign)
			Next Z1
125:
			' Keeps the widths of columns 0 and 1 and hides every column from index 3 onward.
			' Column 2 is then widened. The main list needs at least three columns, otherwise
			' Item(2) throws and the Catch block ends the program.
			For Z1 = 3 To ListViewObjNr.Columns.Count - 1
				ListViewObjNr.Columns.Item(Z1).Width = 0
			Next Z1
			ListViewObjNr.Columns.Item(2).Width = HW315 - HW9
			'    '2. HausM-Nr von HAUS1 auf Listview6 übertragen
			If HausMStart.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Information, HProgBez)
				Exit Sub
			End If
180:
			' Rows are added in the main list's order, so row Z1 here matches row Z1 there.
			' Example: with 5 columns, each row gets its item text plus 4 subitems.
			For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
				HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Item(Z1)
				HText1 = HausMStart.LVItemObjNr.SubItems.Item(0).Text
				LVItemObjNr = ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
					HText1 = HausMStart.LVItemObjNr.SubItems.Item(Z2).Text
					LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1
220:
			' Transfers only the first selected row; Exit For stops after it. Indices line up
			' because both lists share the same row order.
			For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
				If HausMStart.ListViewObjNr.Items.Item(Z1).Selected = True Then
					ListViewObjNr.Items.Item(Z1).Selected = True
					Exit For
				End If
			Next Z1
310:
			' Only a selected row is scrolled into view.
			If ListViewObjNr.SelectedItems.Count > 0 Then
				HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
				If HListViewObjNrIndex >= 0 Then
312:
					ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
				End If
			End If

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try

	End Sub

	''' <summary>
	''' Sets the two-letter code HComDia1 before showing H5PComDia1, then takes over the main
	''' window's back colour.
	''' </summary>
	Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
		HComDia1 = "HF"
		H5PComDia1.Show()
		Me.BackColor = HausMStart.BackColor
	End Sub
	''' <summary>
	''' Same pattern with a different code; SubBsFelderAkt afterwards reapplies the field settings
	''' to this form.
	''' </summary>
	Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
		HComDia1 = "FE"
		H5PComDia1.Show()
		SubBsFelderAkt()

	End Sub
	Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
		HComDia1 = "ME"
		H5PComDia1.Show()
		SubBsFelderAkt()
	End Sub


	''' <summary>
	''' Hands the list back to the main window: its rows are cleared and rebuilt from this form's
	''' rows.
	''' </summary>
	Private Sub H5PAnzSt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

150:


		Dim Index As Integer
		Try

160:
			FileClose()
			Me.Cursor = System.Windows.Forms.Cursors.Default
200:
			HausMStart.ListViewObjNr.Items.Clear()
			HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
			' Only header texts are written back, so the main list keeps its own column widths.
			' The column count matches because the columns were copied from that list.
			For Z1 = 0 To ListViewObjNr.Columns.Count - 1
				HausMStart.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
			Next Z1
222:
			For Z1 = 0 To ListViewObjNr.Items.Count - 1
				LVItemObjNr = ListViewObjNr.Items.Item(Z1)
				HText1 = LVItemObjNr.SubItems.Item(0).Text
224:
				HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
				For Z2 = 1 To ListViewObjNr.Columns.Count - 1
					LVItemObjNr = ListViewObjNr.Items.Item(Z1)
226:
					HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:
					HausMStart.LVItemObjNr.SubItems.Add(HText1)
				Next Z2
			Next Z1
230:
			' Selection is restored by index. This works only because the rows were re-added in
			' the same order just above.
			For Each LVItemObjNr In ListViewObjNr.SelectedItems
				HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
			Next LVItemObjNr


		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try

	End Sub

	''' <summary>
	''' Receives keys before the focused control because Load sets KeyPreview.
	''' </summary>
	Private Sub H5PAnzSt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:
		Try
			Select Case Asc(eventArgs.KeyChar)

				'ESC-Taste.
				Case 27 'ESC
					' ESC acts only when the list is at its full height. It shrinks the list,
					' recolours it and scrolls the selection into view; at small height ESC does
					' nothing.
					If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
						ListViewObjNr.Height = HListViewObjNrHoeheKlein
						ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
						If ListViewObjNr.SelectedItems.Count > 0 Then
310:
							HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
							If HListViewObjNrIndex >= 0 Then
312:
								ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
							End If
						End If
						Exit Sub
					End If

					'USER-TASTEN ABFRAGEN.
				Case 13
					' Enter is swallowed and replaced by a Tab, so it moves focus to the next
					' control instead of reaching the control.
					eventArgs.KeyChar = Chr(0)
					eventArgs.Handled = True
					SendKeys.Send("{TAB}")
			End Select
		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try

	End Sub
	Private Sub H5PAnzSt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
111:
		Try
			Me.ForeColor = HausMStart.ForeColor
			Me.BackColor = HausMStart.BackColor
			Me.Width = HausMStart.Width
			Me.Height = HausMStart.Height
			' Places the form at the top-left corner with the main window's size.
			Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
			Me.KeyPreview = True

			SubBsFelderAkt()

			'MENUEZEILEN 2 BIS 7 WIE IN HAUSM-STARTSEITE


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
			MnuAusMwSt.Text = HausMStart.MnuAusMwSt.Text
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
			' HProgBez becomes the title of every message box on this form, so it must be set
			' before the checks further down.
			HProgBez = "HausM.3.0 " & HausMStart.MnuStAnz.Text
			SubMeTextProgBezAnw()
			Me.Text = HMeTextProgBezAnw
			Me.Icon = HausMStart.Icon

			'STARTICON AUS VOLLVERSION WIRD IN HILFETEXTVERSION ÜBERNOMMEN

			''''CODE WIE IN HAUSM-STARTSEITE

			MnuSt.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
			MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
			MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
			MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
			MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
			MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

			'Titel des Formulars.

			LblAnzStUeb1.Left = 0
			' From here the controls are stacked downward, each one HH6 below the one above: title
			' label, house list and group box, second label, display list.
			LblAnzStUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
			LblAnzStUeb1.Height = HH24
			LblAnzStUeb1.Width = MenuStrip2.Width
			LblAnzStUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
			LblAnzStUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
			LblAnzStUeb1.Text = "Hier können Sie verschiedene Auswertungen aus den Stammdaten abrufen."


			''LISTVIEW-x FÜR HAUSM-x1-x3-x5 NEU AUFBAUEN

			''x2 ListView für HAUSM-Obj-Nr

			HListViewObjNrHoeheVoll = HH300
			' The list starts at the small height. The full height is the one the ESC handler
			' checks for.
			HListViewObjNrHoeheKlein = HH120
			HListViewObjNrMaxAnz = 4

			ListViewObjNr.Left = 0
			ListViewObjNr.Top = LblAnzStUeb1.Top + LblAnzStUeb1.Height + HH6
			ListViewObjNr.Height = HListViewObjNrHoeheKlein
			' Option Strict Off lets the Double from the division be rounded into the Integer
			' width. Example: a 900-pixel strip gives 300 + HW57.
			ListViewObjNr.Width = MenuStrip2.Width / 3 + HW57

			'''''LblListViewObjNrHilfe

			LblListViewObjNrHilfe.Left = ListViewObjNr.Left + ListViewObjNr.Width - HW18
			LblListViewObjNrHilfe.Top = ListViewObjNr.Top
			LblListViewObjNrHilfe.Height = HH21
			LblListViewObjNrHilfe.Width = HW18
			LblListViewObjNrHilfe.BringToFront()
			LblListViewObjNrHilfe.BackColor = System.Drawing.Color.White

			'3. RadioButton für alle Objekte
			GroupBox1.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW9
			GroupBox1.Top = ListViewObjNr.Top
			GroupBox1.Height = ListViewObjNr.Height
			GroupBox1.Width = MenuStrip2.Width - ListViewObjNr.Width - HW9
			GroupBox1.BackColor = System.Drawing.Color.White
			GroupBox1.ForeColor = System.Drawing.Color.Black

			'4. Option-Button: Nur aktuelle Mieter  


			RadioAnzStMieterBetr.Left = HW9
			RadioAnzStMieterBetr.Top = HH24
			RadioAnzStMieterBetr.Height = HH24
			' Radio buttons sit in two columns inside the group box, each about half its width.
			' The top offset is relative to the box, not the form.
			RadioAnzStMieterBetr.Width = GroupBox1.Width / 2 - HW18
			RadioAnzStMieterBetr.BackColor = System.Drawing.Color.WhiteSmoke


			'5. Option-Button: Nur ehemalige Mieter

			RadioAnzStMieterAkt.Left = RadioAnzStMieterBetr.Left
			RadioAnzStMieterAkt.Top = RadioAnzStMieterBetr.Top + RadioAnzStMieterBetr.Height
			RadioAnzStMieterAkt.Height = HH24
			RadioAnzStMieterAkt.Width = RadioAnzStMieterBetr.Width
			RadioAnzStMieterAkt.BackColor = System.Drawing.Color.WhiteSmoke

			'6. Option-Button: Alle aktullen und ehemaligen Mieter

			RadioAnzStMieterAlle.Left = RadioAnzStMieterBetr.Left
			RadioAnzStMieterAlle.Top = RadioAnzStMieterAkt.Top + RadioAnzStMieterAkt.Height
			RadioAnzStMieterAlle.Height = RadioAnzStMieterAkt.Height
			RadioAnzStMieterAlle.Width = RadioAnzStMieterBetr.Width
			RadioAnzStMieterAlle.BackColor = System.Drawing.Color.WhiteSmoke

			'7. Option-Button: Wohn- und Gewerbeobjkete
			RadioAnzStAlleObj.Left = RadioAnzStMieterAkt.Left + RadioAnzStMieterAkt.Width + HW9
			RadioAnzStAlleObj.Top = RadioAnzStMieterBetr.Top
			RadioAnzStAlleObj.Height = RadioAnzStMieterBetr.Height
			RadioAnzStAlleObj.Width = RadioAnzStMieterAkt.Width
			RadioAnzStAlleObj.BackColor = System.Drawing.Color.WhiteSmoke

			'8. Option-Button: Leerstand
			RadioAnzStLeerstand.Left = RadioAnzStAlleObj.Left
			RadioAnzStLeerstand.Top = RadioAnzStMieterAkt.Top
			RadioAnzStLeerstand.Height = RadioAnzStMieterBetr.Height
			RadioAnzStLeerstand.Width = RadioAnzStMieterAkt.Width
			RadioAnzStLeerstand.BackColor = System.Drawing.Color.WhiteSmoke

			''übriges Feld als Label1 für Text


			LblAnzStUeb2.Left = 0
			LblAnzStUeb2.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
			LblAnzStUeb2.Height = HH24
			LblAnzStUeb2.Width = MenuStrip2.Width
			LblAnzStUeb2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
			LblAnzStUeb2.ForeColor = System.Drawing.Color.Black


			'9. Listview für Anzeigen


			ListViewAnzeige.Left = 0
			ListViewAnzeige.Top = LblAnzStUeb2.Top + LblAnzStUeb2.Height
			ListViewAnzeige.Height = HH400
			ListViewAnzeige.Width = LblAnzStUeb2.Width



200:
			' The account data is loaded before the house checks, so it is read even when the list
			' check below exits early.
			SubVKtoTLaden()

			'5. HausM-Nr aus Hausverzeichnis in Listview6 übertragen
			If HausMStart.ListViewObjNr.Items.Count = 0 Then
				MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
				Exit Sub
			End If


			SubListViewObjNrFuellen()

			' Without account master data, Load stops here; the house list is filled first, so
			' FormClosing gives the main window its list back.
			If HTVKtoGeladen = False Then
				MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbNewLine & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
				'NONFATALE FEHLERMELDUNG
				Exit Sub
			End If

		Catch ex As Exception
			HSubFehlerText1 = "Fehler in der Routine " & Name & ".+Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
			SubFehlerMeldung()
			FileClose()
			End
		End Try

	End Sub
End Class
