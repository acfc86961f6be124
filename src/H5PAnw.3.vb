' Provides the window for entering and choosing the administrator address records, and it mirrors
' the main start form HausMStart. On load it copies colours, size and menu captions from
' HausMStart and stacks the labels and text boxes below the menu strips. It then copies the rows
' of the main form's administrator list into its own ListViewAnwNr and selects the same
' administrator. The form's KeyPress handler counts the keys typed into ZKeyPress and turns Enter
' into Tab. A column sort routine toggles an arrow on the header of the first or second column.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PAnw
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Receives every key before the focused control does, because Load sets KeyPreview. Any key
	''' hides LblAnwSpEnde again, so that label only stays visible until the next keystroke. Escape
	''' has its own empty case, so it does nothing.
	''' </summary>
	Private Sub H5PAnw_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:    On Error GoTo Fehler_Renamed
        LblAnwSpEnde.Visible = False
		' The range runs from blank to 'z' in character order, so digits, letters and most
		' punctuation are counted. Characters that sort above 'z', such as '~' or umlauts, are not
		' counted.
		If (eventArgs.KeyChar >= " " And eventArgs.KeyChar <= "z") Then
			ZKeyPress = ZKeyPress + 1
		End If
		
		' Asc gives the character code, and the Keys values for Back, Escape and Enter equal the
		' control codes that KeyPress delivers for those keys.
		Select Case Asc(eventArgs.KeyChar)
			Case Keys.Back
				ZKeyPress = ZKeyPress + 1
			Case Keys.Escape
			Case Keys.Enter
				' Clearing the character and setting Handled stops the Enter from reaching the
				' control. The queued TAB then moves focus to the next control in tab order.
				eventArgs.KeyChar = Chr(0)
				eventArgs.Handled = True
				SendKeys.Send("{TAB}")
		End Select
		Exit Sub
		
Fehler_Renamed: 
		' Err.Erl returns the last numeric label passed before the error, for example 111 in this
		' routine.
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
		SubFehlerMeldung()
        ' FileClose with no arguments closes every file opened through FileOpen before End stops
        ' the whole program.
        FileClose()
		End
	End Sub
	
    ''' <summary>
    ''' Copies the look and menu captions of HausMStart and then places each control below the
    ''' previous one, using the H-prefixed size constants. It fills the list last, because the fill
    ''' routine uses HProgBez and MnuAnwErf as they stand at that point.
    ''' </summary>
    Private Sub H5PAnw_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

120:    On Error GoTo Fehler_Renamed
        Me.ForeColor = HausMStart.ForeColor
        Me.BackColor = HausMStart.BackColor
        Me.Width = HausMStart.Width
        Me.Height = HausMStart.Height
        Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
        ' Without KeyPreview the form's KeyPress handler would not see keys typed into the text
        ' boxes, so Enter-to-Tab and the key counting would stop working.
        Me.KeyPreview = True
        SubBsFelderAkt()

        'Menüpunkte:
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

        ' HProgBez serves as the message box title in SubListViewAnwNrFuellen, so it must be set
        ' before that routine runs at the end of Load.
        HProgBez = "HausM.3.0 " & HausMStart.MnuStAnw.Text
        Me.Text = "HausM.3.0 " & HausMStart.MnuStAnw.Text
        Me.Icon = HausMStart.Icon
        MnuSt.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor '19.01.2016
        MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
        MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
        MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
        MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
        MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

        LblAnwUeb1.Left = 0
        ' Puts the heading below both menu strips, plus a small gap, so it is not hidden under
        ' MenuStrip2.
        LblAnwUeb1.Top = MenuStrip1.Height + MenuStrip2.Height + HH6
        LblAnwUeb1.Height = HH24
        LblAnwUeb1.Width = MenuStrip2.Width
        LblAnwUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
        LblAnwUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

        ListViewAnwNr.Left = 0
        ListViewAnwNr.Top = LblAnwUeb1.Top + LblAnwUeb1.Height + HH3
        ListViewAnwNr.Height = HH180
        ListViewAnwNr.Width = LblAnwUeb1.Width

        LblAnwNr.Left = 0
        LblAnwNr.Top = ListViewAnwNr.Top + ListViewAnwNr.Height + HH18
        LblAnwNr.Height = HH24
        LblAnwNr.Width = HW210
        LblAnwNr.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        ' Every TxtAnw box takes its Left from TxtAnwNr, so the input column starts where the
        ' label column ends.
        TxtAnwNr.Left = LblAnwNr.Left + LblAnwNr.Width
        TxtAnwNr.Top = LblAnwNr.Top
        TxtAnwNr.Height = LblAnwNr.Height
        TxtAnwNr.Width = HW33

        LblAnwNrHilfe.Left = TxtAnwNr.Left + TxtAnwNr.Width
        LblAnwNrHilfe.Top = TxtAnwNr.Top
        LblAnwNrHilfe.Height = LblAnwNr.Height
        LblAnwNrHilfe.Width = HW18


        LblAnwName1.Left = 0
        LblAnwName1.Top = LblAnwNr.Top + HH24
        LblAnwName1.Height = LblAnwNr.Height
        LblAnwName1.Width = LblAnwNr.Width
        LblAnwName1.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwName1.Left = TxtAnwNr.Left
        TxtAnwName1.Top = LblAnwName1.Top
        TxtAnwName1.Height = LblAnwNr.Height
        TxtAnwName1.Width = HW415
        TxtAnwName1.MaxLength = 40

        LblAnwName2.Left = 0
        LblAnwName2.Top = LblAnwName1.Top + HH24
        LblAnwName2.Height = LblAnwNr.Height
        LblAnwName2.Width = LblAnwNr.Width
        LblAnwName2.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwName2.Left = TxtAnwNr.Left
        TxtAnwName2.Top = LblAnwName2.Top
        TxtAnwName2.Height = TxtAnwNr.Height
        TxtAnwName2.Width = TxtAnwName1.Width
        TxtAnwName2.MaxLength = 40

        LblAnwName3.Left = 0
        ' Rows 3 and 4 step down by the previous label's Height, which equals LblAnwNr.Height
        ' (HH24). The rows above step down by HH24 directly, so all rows keep the same spacing.
        LblAnwName3.Top = LblAnwName2.Top + LblAnwName2.Height
        LblAnwName3.Height = LblAnwNr.Height
        LblAnwName3.Width = LblAnwNr.Width
        LblAnwName3.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwName3.Left = TxtAnwNr.Left
        TxtAnwName3.Top = LblAnwName3.Top
        TxtAnwName3.Height = TxtAnwNr.Height
        TxtAnwName3.Width = TxtAnwName1.Width
        TxtAnwName3.MaxLength = 40

        LblAnwName4.Left = 0
        LblAnwName4.Top = LblAnwName3.Top + LblAnwName3.Height
        LblAnwName4.Height = LblAnwNr.Height
        LblAnwName4.Width = LblAnwNr.Width
        LblAnwName4.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwName4.Left = TxtAnwNr.Left
        TxtAnwName4.Top = LblAnwName4.Top
        TxtAnwName4.Height = TxtAnwNr.Height
        TxtAnwName4.Width = TxtAnwName1.Width
        TxtAnwName4.MaxLength = 40

        LblAnwStr.Left = 0
        LblAnwStr.Top = LblAnwName4.Top + LblAnwName4.Height
        LblAnwStr.Height = LblAnwNr.Height
        LblAnwStr.Width = LblAnwNr.Width
        LblAnwStr.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwStr.Left = TxtAnwNr.Left
        TxtAnwStr.Top = LblAnwStr.Top
        TxtAnwStr.Height = HH24
        TxtAnwStr.Width = TxtAnwName1.Width

        LblAnwPLZOrt.Left = 0
        LblAnwPLZOrt.Top = LblAnwStr.Top + HH24
        LblAnwPLZOrt.Height = LblAnwNr.Height
        LblAnwPLZOrt.Width = LblAnwNr.Width
        LblAnwPLZOrt.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwPLZ.Left = TxtAnwNr.Left
        TxtAnwPLZ.Top = LblAnwPLZOrt.Top
        TxtAnwPLZ.Height = HH24
        TxtAnwPLZ.Width = HW75

        TxtAnwOrt.Left = TxtAnwPLZ.Left + TxtAnwPLZ.Width
        TxtAnwOrt.Top = TxtAnwPLZ.Top
        TxtAnwOrt.Height = HH24
        ' Subtracting the postcode width makes the postcode box and the town box together as wide
        ' as the name boxes, so the right edges line up.
        TxtAnwOrt.Width = TxtAnwName1.Width - TxtAnwPLZ.Width

        LblAnwTel.Left = 0
        LblAnwTel.Top = LblAnwPLZOrt.Top + HH24
        LblAnwTel.Height = LblAnwNr.Height
        LblAnwTel.Width = LblAnwNr.Width
        LblAnwTel.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwTel.Left = TxtAnwNr.Left
        TxtAnwTel.Top = LblAnwTel.Top
        TxtAnwTel.Height = LblAnwNr.Height
        TxtAnwTel.Width = TxtAnwStr.Width

        LblAnwEMail.Left = LblAnwNr.Left
        LblAnwEMail.Top = LblAnwTel.Top + HH24
        LblAnwEMail.Height = LblAnwNr.Height
        LblAnwEMail.Width = LblAnwNr.Width
        LblAnwEMail.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        TxtAnwEMail.Left = TxtAnwNr.Left
        TxtAnwEMail.Top = LblAnwEMail.Top
        TxtAnwEMail.Height = HH24
        TxtAnwEMail.Width = TxtAnwStr.Width

        LblAnwUeb2.Left = TxtAnwName1.Left
        LblAnwUeb2.Top = LblAnwEMail.Top + LblAnwEMail.Height + HH18
        LblAnwUeb2.Height = LblAnwNr.Height
        LblAnwUeb2.Width = TxtAnwName1.Width
        LblAnwUeb2.BackColor = HausMStart.LblFarbeGainsboro.BackColor '19.01.2016

        GroupAnwBkNk.Left = TxtAnwNr.Left
        GroupAnwBkNk.Top = LblAnwUeb2.Top + LblAnwUeb2.Height + HH6
        GroupAnwBkNk.Height = HH45
        GroupAnwBkNk.Width = LblAnwUeb2.Width

        RadioAnwBk.Left = HW6
        RadioAnwBk.Top = HH18
        RadioAnwBk.Height = HH24
        RadioAnwBk.Width = HW150

        RadioAnwNk.Left = RadioAnwBk.Left + RadioAnwBk.Width + HW24
        RadioAnwNk.Top = RadioAnwBk.Top
        RadioAnwNk.Height = RadioAnwBk.Height
        RadioAnwNk.Width = RadioAnwBk.Width - HW18

        ButtonAnwAbbruch.Left = TxtAnwNr.Left
        ButtonAnwAbbruch.Top = GroupAnwBkNk.Top + GroupAnwBkNk.Height + HH18
        ButtonAnwAbbruch.Height = HH30
        ButtonAnwAbbruch.Width = HW200
        ButtonAnwAbbruch.BackColor = HausMStart.LblColorLeave.BackColor '19.01.2016

        ButtonAnwSp.Left = ButtonAnwAbbruch.Left + ButtonAnwAbbruch.Width + HW18
        ButtonAnwSp.Top = ButtonAnwAbbruch.Top
        ButtonAnwSp.Height = ButtonAnwAbbruch.Height
        ButtonAnwSp.Width = ButtonAnwAbbruch.Width
        ButtonAnwSp.BackColor = HausMStart.LblColorLeave.BackColor '19.01.2016

        ' Sits to the right of the save button and starts hidden; the form's KeyPress handler
        ' hides it again on any key.
        LblAnwSpEnde.Left = ButtonAnwSp.Left + ButtonAnwSp.Width + HW18
        LblAnwSpEnde.Top = ButtonAnwSp.Top
        LblAnwSpEnde.Height = ButtonAnwAbbruch.Height
        LblAnwSpEnde.Width = HW280
        LblAnwSpEnde.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor '19.01.2016
        LblAnwSpEnde.Visible = False
        ' Resets the key counter, so counting starts from zero each time the form loads.
        ZKeyPress = 0


        HAnwErfAend = Space(1)

        SubListViewAnwNrFuellen()
        ' The fill routine may select nothing, for example when the main list has no selection.
        ' The first row is then selected here and in HausMStart so both lists agree. The Count
        ' check avoids an index error when the list is empty.
        If ListViewAnwNr.SelectedItems.Count = 0 AndAlso ListViewAnwNr.Items.Count > 0 Then
            ListViewAnwNr.Items.Item(0).Selected = True
            HausMStart.ListViewAnwNr.Items.Item(0).Selected = True
        End If
        Exit Sub
	
Fehler_Renamed: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
	End Sub
	
	''' <summary>
	''' Overwrites the shared Hilfe text each time it runs, instead of appending to earlier text, so
	''' repeated calls give the same four-paragraph help.
	''' </summary>
	Private Sub SubAnwHilfeBilden()
		Hilfe = "Hier erfassen Sie Ihre eigenen Daten als Verwalter."
		Hilfe = Hilfe & vbCrLf & "Alle Listen werden mit dieser Verwalteranschrift gedruckt."
		Hilfe = Hilfe & vbCrLf & vbCrLf & "Die Angaben gelten für alle Häuser, d.h. es gibt keine feste Verbindung von der Hausverwalter-Nr. zum Haus."
		Hilfe = Hilfe & vbCrLf & "Bei Bildschirmarbeiten ohne Druckausgabe müssen Sie den gewählten Hausverwalter nicht beachten."
	End Sub

    ''' <summary>
    ''' Rebuilds ListViewAnwNr as a copy of HausMStart.ListViewAnwNr: headers first, then rows, then
    ''' the selection. The selection is matched by the administrator number in sub-item 1.
    ''' </summary>
    Private Sub SubListViewAnwNrFuellen()
111:    On Error GoTo Fehler_Renamed
        Dim ZLast1 As Integer
        Dim ZLast2 As Integer
150:    ListViewAnwNr.Columns.Clear()
        ListViewAnwNr.Items.Clear()
        ' Clears the sorter so rows stay in the order they are copied, which matches the main
        ' form's order.
        ListViewAnwNr.ListViewItemSorter = Nothing
160:    ZLast1 = HausMStart.ListViewAnwNr.Columns.Count - 1
        For Z1 = 0 To ZLast1
            ' Copies each header's text, width and alignment, so the columns look like the main
            ' form's columns.
            ListViewAnwNr.Columns.Add(HausMStart.ListViewAnwNr.Columns.Item(Z1).Text, HausMStart.ListViewAnwNr.Columns.Item(Z1).Width, HausMStart.ListViewAnwNr.Columns.Item(Z1).TextAlign)
        Next
        ' With an empty main list, the local list keeps its headers but no rows, and the method
        ' returns before any selection is attempted.
        If HausMStart.ListViewAnwNr.Items.Count = 0 Then
            HText1 = "Noch kein Hausverwalter gespeichert !" & vbCrLf & "nur Programmaufruf  >" & MnuAnwErf.Text & "<  zugelassen !"
            MsgBox(HText1, MsgBoxStyle.Information, HProgBez)
            Exit Sub
        End If
170:    ZLast1 = HausMStart.ListViewAnwNr.Items.Count - 1
        For Z1 = 0 To ZLast1
            'Übertragung der Hausdaten vom Hauptform zur Tabelle von Form 2 mit ListView
            HausMStart.LVItemAnwNr = HausMStart.ListViewAnwNr.Items.Item(Z1)
            HText1 = HausMStart.LVItemAnwNr.SubItems(0).Text
            LVItemAnwNr = ListViewAnwNr.Items.Add(HText1)
            ZLast2 = HausMStart.ListViewAnwNr.Columns.Count - 1
            ' Sub-item 0 is the item text already added, so copying starts at 1. This expects each
            ' main row to have one sub-item per column.
            For Z2 = 1 To ZLast2
                HText1 = HausMStart.LVItemAnwNr.SubItems(Z2).Text
                LVItemAnwNr.SubItems.Add(HText1)
            Next
        Next
        Dim ZAnwNr, ZALVAnwNr1 As Short
190:    ZAnwNr = 0
240:    For Each HausMStart.LVItemAnwNr In HausMStart.ListViewAnwNr.SelectedItems

242:        If IsNumeric(HausMStart.LVItemAnwNr.SubItems(1).Text) = False Then
                ' Leaves with the rows already copied but nothing selected here; Load then falls
                ' back to selecting the first row.
                MsgBox("Fehler der Anwender-Nr. in Routine SubListViewAnwNrFuellen() im Teil >markierten Anwender suchen<")
                Exit Sub
            End If
246:        ZAnwNr = CShort(HausMStart.LVItemAnwNr.SubItems.Item(1).Text)
        Next
260:    ZALVAnwNr1 = 0
        'Sucht Anwender-Nr. im anderen Grid und färbt dieses
        For Z1 = 0 To ListViewAnwNr.Items.Count - 1
            LVItemAnwNr = ListViewAnwNr.Items.Item(Z1)
265:        If IsNumeric(LVItemAnwNr.SubItems(1).Text) = False Then
                MsgBox("Fehler der AnwNr in Routine SubListViewAnwNrFuellen() im Teil >markiertes Haus suchen<")
                Exit Sub
            End If
266:        ZALVAnwNr1 = CShort(LVItemAnwNr.SubItems.Item(1).Text)
300:        If ZAnwNr = ZALVAnwNr1 Then
                ListViewAnwNr.Items.Item(Z1).Selected = True
            End If
        Next

        Exit Sub
Fehler_Renamed: 
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnwNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

	''' <summary>
	''' Cycles the header of the clicked column HMarkierteSpalte through no arrow, ▲ and ▼. Column 0
	''' and columns above 2 are left alone. For column 1, no arrow or ▼ gives HSortSpalte 1 with ▲,
	''' and ▲ gives HSortSpalte 3 with ▼. Column 2 uses 2 and 4 in the same way.
	''' </summary>
	Private Sub SubSORTListViewAnwNr()
5:		On Error GoTo Fehler_Renamed
		If HMarkierteSpalte = 0 Then Exit Sub
6:		HColTextGes = ListViewAnwNr.Columns.Item(HMarkierteSpalte).Text
7:		HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
8:		HColZeichenRechts = VB.Right(HColTextGes, 1)
100:	Select Case HMarkierteSpalte

			Case 1
				Select Case HColZeichenRechts
					Case "▲"
						HSortSpalte = 3
						' Assigning a sorter makes the ListView sort at once, so HSortSpalte is
						' set on the line before it.
						ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & "▼"
					Case "▼"
						HSortSpalte = 1
						ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & "▲"
					Case Else
						HSortSpalte = 1
						ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextGes & "▲"
				End Select
12:
			Case 2 'Label-Spalte
				Select Case HColZeichenRechts
					Case "▲"
						HSortSpalte = 4
						ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & "▼"
					Case "▼"
						HSortSpalte = 2
						ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextOhneSortPfeil & "▲"
					Case Else
						HSortSpalte = 2
						ListViewAnwNr.ListViewItemSorter = New CompareByColumnA
						HColTextGes = HColTextGes & "▲"
				End Select
			Case Else
				Exit Sub
		End Select

20:		For Z1 = 0 To ListViewAnwNr.Columns.Count - 1
			HSortSpalte1 = ListViewAnwNr.Columns.Item(Z1).Text
			HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
			If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
				HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
				ListViewAnwNr.Columns.Item(Z1).Text = HSortSpalte1
			End If
		Next 
		ListViewAnwNr.Columns.Item(HMarkierteSpalte).Text = HColTextGes
		Exit Sub
Fehler_Renamed: 
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubSortListViewAnwNr !" & vbCrLf & "Fehlerzeile = " & Err.Erl
		SubFehlerMeldung()
		FileClose()
		End
	End Sub
	
    ''' <summary>
    ''' Show opens H5PComDia1 without waiting, so the colour is copied from HausMStart at once and
    ''' not after a choice is made in that form.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub

End Class
