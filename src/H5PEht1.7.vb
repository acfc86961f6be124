' Lets the user pick a house in one list view and then a tenant in a second one, loading each
' chosen record and filling the tab pages. Both lists sort when a header is clicked, and a ▲ or ▼
' at the end of the header text records the current direction. Choosing a house opens, reads and
' closes the object file, then fills the tenant list and selects its first row, which in turn
' raises the tenant selection handler that reads the tenant record and fills every tab. On
' closing, the form offers to save pending edits, checks totals, rebuilds data files after
' deletions, and copies the house list (rows, header texts, selection) back to HausMStart. Every
' error path shows the message, closes all files and ends the program.
Partial Friend Class H5PEht1
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Toggles the sort of the house list for columns 1 and 2. Column 0 only holds the ► selection
  ''' marker set in ListViewObjNr_SelectedIndexChanged, so clicks on it do nothing.
  ''' </summary>
  Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
    Try


      If e.Column = 0 Then Exit Sub

      ' With more rows than HListViewObjNrMaxAnz, the list is enlarged to its full height and
      ' brought in front of the other controls.
      If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
        ListViewObjNr.Height = HListViewObjNrHoeheVoll
        ListViewObjNr.BringToFront()
      End If


6:
      HColTextGes = ListViewObjNr.Columns.Item(e.Column).Text
7:
      ' Text without its last character, used only when that character is an arrow; the unchanged
      ' full text is kept in HColTextGes for the unsorted case.
      HColTextOhneSortPfeil = CStr(Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1))
8:
      HColZeichenRechts = CStr(Microsoft.VisualBasic.Right(HColTextGes, 1))

10:
      ' Sort codes: column 1 sorts with 1 ascending and 3 descending, column 2 with 2 ascending
      ' and 5 descending. Example: header "Nr▲" clicked gives HSortSpalte = 3 and the new text
      ' "Nr▼"; a header "Nr" with no arrow gives 1 and "Nr▲".
      Select Case e.Column

        Case 1
          'mit Keys
          Select Case HColZeichenRechts
            Case "▲" 'war aufsteigend
              'absteigend sortieren
              HSortSpalte = 3
              ' HSortSpalte is set before the sorter is assigned, because assigning
              ' ListViewItemSorter sorts the list right away and the new code must already be in
              ' place.
              Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▼"
            Case "▼" ' war absteigend
              'aufsteigend sortieren
              HSortSpalte = 1
              Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▲"
            Case Else 'noch nicht Sortiert, aufsteigend = default
              HSortSpalte = 1
              Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextGes & "▲"
          End Select
12:

        Case 2
          ' mit Keys
          Select Case HColZeichenRechts
            Case "▲" 'war aufsteigend
              'absteigend sortieren
              HSortSpalte = 5
              Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▼"
            Case "▼" ' war absteigend
              'aufsteigend sortieren
              HSortSpalte = 2
              Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▲"
            Case Else 'noch nicht Sortiert, aufsteigend = default
              HSortSpalte = 2
              Me.ListViewObjNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextGes & "▲"
          End Select

        ' Columns other than 1 and 2 leave both the order and the headers unchanged.
        Case Else

          Exit Sub

      End Select

20:
      ' Removes the arrow from every header, the clicked one included. This is why the new text
      ' was built in HColTextGes beforehand and is only written back after the loop.
      For Z1 = 0 To ListViewObjNr.Columns.Count - 1
        HSortSpalte1 = ListViewObjNr.Columns.Item(Z1).Text
        HSortSpalte2 = CStr(Microsoft.VisualBasic.Right(HSortSpalte1, 1))
        If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
          HSortSpalte1 = CStr(Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)) 'letzte Stelle kürzen
          ListViewObjNr.Columns.Item(Z1).Text = HSortSpalte1
        End If
      Next Z1

110:
      ListViewObjNr.Columns.Item(e.Column).Text = HColTextGes

    Catch ex As Exception
      ' Err.Erl gives the last numeric label reached, which shows which step failed.
      HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNrColumnClick" & vbNewLine & _
      "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' FileClose without arguments closes every open file before End stops the whole application.
      FileClose()
      End
    End Try
  End Sub

  ''' <summary>
  ''' Marks the chosen house and loads its tenants.
  ''' </summary>
  Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
55:
    Try
      ' The event also fires when a row loses its selection, leaving SelectedItems empty; nothing
      ' is loaded then.
      If ListViewObjNr.Items.Count = 0 Then Exit Sub
      If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
      ' Column 0 acts as a visible marker: ► on the selected row, cleared on all others.
      For Each LVItemObjNr In ListViewObjNr.Items
        If LVItemObjNr.Selected = False Then
          'Spalte 0 löschen (für Selektiert kennzeichnen)
          LVItemObjNr.SubItems.Item(0).Text = Nothing
        Else
          'in Spalte 0 Kennzeichen setzen für Selektiert
          LVItemObjNr.SubItems.Item(0).Text = "►"
        End If
      Next LVItemObjNr
100:
      ' The loop runs once per selected row, and the list allows only one.
      For Each LVItemObjNr In ListViewObjNr.SelectedItems
        'nur 1 Eintrag möglich
        HText1 = LVItemObjNr.SubItems.Item(1).Text 'Spalte mit Haus Nr. lesen
        ' Column 1 holds the house number; non-numeric text aborts with a message.
        If Not IsNumeric(HText1) Then
          MsgBox("Haus Nr. falsch, interner Fehler in ListViewObjNr_SelectedIndexChanged !", MsgBoxStyle.Information, HProgBez)
          Exit Sub
        End If
        ' A numeric text outside the Short range makes CShort throw, which ends in the Catch
        ' block.
        H6ObjNr = CShort(HText1)
120:
130:
        ' Only house numbers 1 to 999 are accepted; the message appears before any file is opened.
        If H6ObjNr < 1 Or H6ObjNr > 999 Then
          MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
          Exit Sub
        End If
        ' Open, read the current record, then close file DNr6Obj at once so it is not left open.
        SubObjOpen()
        SubObjGetH() 'aktuellen Satz lesen

        FileClose(DNr6Obj)

200:
        Cursor = System.Windows.Forms.Cursors.WaitCursor
210:
        SubListViewEhtNrFuellen()
        ' Selecting the first tenant raises ListViewEhtNr_SelectedIndexChanged, so that tenant is
        ' loaded immediately, and the first tab is shown.
        If ListViewEhtNr.Items.Count > 0 Then
          ListViewEhtNr.Items.Item(0).Selected = True
          TabControl.SelectedIndex = 0
        Else 'keine Mieter gefunden
          ' With no tenants stored, only data entry makes sense, so the entry routine is started
          ' directly.
          MsgBox("keine Mieter gespeichert !" & vbNewLine & _
               "nur Aufruf >" & MnuEht1Erf.Text & "< möglich !", MsgBoxStyle.Information, HProgBez)
          SubEht1Erf()
        End If
      Next LVItemObjNr
      Cursor = System.Windows.Forms.Cursors.Default
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNr.SelectedIndexChanged !" & vbNewLine & _
      "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      FileClose()
      End
    End Try
  End Sub

#Region "Eht Tabellen"
  ''' <summary>
  ''' Toggles the sort of the tenant list for columns 1 to 4. The ascending code equals the column
  ''' number and the descending code is four higher. Example: column 3 with header "Name▲" gives
  ''' HSortSpalte = 7 and "Name▼".
  ''' </summary>
  Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
120:
    Try


      If e.Column = 0 Then Exit Sub

      ' Same enlargement as for the house list, using the tenant list's own limit and full height.
      If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
        ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
        ListViewEhtNr.BringToFront()
      End If
126:
      HColTextGes = ListViewEhtNr.Columns.Item(e.Column).Text
127:
      HColTextOhneSortPfeil = CStr(Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1))
128:
      HColZeichenRechts = CStr(Microsoft.VisualBasic.Right(HColTextGes, 1))

130:
      ' As in the house list, HSortSpalte must be set before the sorter is assigned, since the
      ' assignment starts the sort.
      Select Case e.Column

        Case 1
          'mit Keys
          Select Case HColZeichenRechts
            Case "▲" 'war aufsteigend
              'absteigend sortieren
              HSortSpalte = 5
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▼"
            Case "▼" ' war absteigend
              'aufsteigend sortieren
              HSortSpalte = 1
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▲"
            Case Else 'noch nicht Sortiert, aufsteigend = default
              HSortSpalte = 1
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextGes & "▲"
          End Select
12:

        Case 2

          ' mit Keys
          Select Case HColZeichenRechts
            Case "▲" 'war aufsteigend
              'absteigend sortieren
              HSortSpalte = 6
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▼"
            Case "▼" ' war absteigend
              'aufsteigend sortieren
              HSortSpalte = 2
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▲"
            Case Else 'noch nicht Sortiert, aufsteigend = default
              HSortSpalte = 2
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextGes & "▲"
          End Select

        Case 3

          ' Namensfeld
          Select Case HColZeichenRechts
            Case "▲" 'war aufsteigend
              'absteigend sortieren
              HSortSpalte = 7
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▼"
            Case "▼" ' war absteigend
              'aufsteigend sortieren
              HSortSpalte = 3
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▲"
            Case Else 'noch nicht Sortiert, aufsteigend = default
              HSortSpalte = 3
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextGes & "▲"
          End Select

        Case 4

          ' Namensfeld
          Select Case HColZeichenRechts
            Case "▲" 'war aufsteigend
              'absteigend sortieren
              HSortSpalte = 8
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▼"
            Case "▼" ' war absteigend
              'aufsteigend sortieren
              HSortSpalte = 4
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextOhneSortPfeil & "▲"
            Case Else 'noch nicht Sortiert, aufsteigend = default
              HSortSpalte = 4
              Me.ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
              HColTextGes = HColTextGes & "▲"
          End Select

        ' Column 0 and columns beyond 4 leave the order and headers unchanged.
        Case Else

          Exit Sub

      End Select

220:
      ' Arrows are stripped from every header before the new text of the clicked column is written
      ' back.
      For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
        HSortSpalte1 = ListViewEhtNr.Columns.Item(Z1).Text
        HSortSpalte2 = CStr(Microsoft.VisualBasic.Right(HSortSpalte1, 1))
        If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
          HSortSpalte1 = CStr(Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)) 'letzte Stelle kürzen
          ListViewEhtNr.Columns.Item(Z1).Text = HSortSpalte1
        End If
      Next Z1

230:
      ListViewEhtNr.Columns.Item(e.Column).Text = HColTextGes

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewEhtNr.ColumnClick !" & vbNewLine & _
      "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      FileClose()
      End
    End Try
  End Sub

  ''' <summary>
  ''' Loads the chosen tenant record and refreshes the tab pages.
  ''' </summary>
  Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
120:
    Try
      ' Exits when the list is empty or the event came from a row losing its selection.
      If ListViewEhtNr.Items.Count = 0 Then Exit Sub
      If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
130:
      ' Moves the ► marker in column 0 to the selected row.
      For Each LVItemEhtNr In ListViewEhtNr.Items
        If LVItemEhtNr.Selected = False Then
          'Spalte 0 löschen (für Selektiert kennzeichnen)
          LVItemEhtNr.SubItems.Item(0).Text = Nothing
        Else
          'in Spalte 0 Kennzeichen setzen für Selektiert
          LVItemEhtNr.SubItems.Item(0).Text = "►"
        End If
      Next LVItemEhtNr
140:
      For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
        'nur 1 Eintrag möglich
        HText1 = LVItemEhtNr.SubItems.Item(ListViewEhtNr.Columns.Count - 1).Text 'Spalte mit Eht Satz Nr. lesen
        If Not IsNumeric(HText1) Then
          MsgBox("internerner Fehler in Routine ListViewEhtNr.SelectedIndexChanged")
          Exit Sub
        End If
        ' HEhtSatzNr is set before SubEhtOpen and SubEhtGetH run, so those calls read the record
        ' for this tenant; the file is closed right after reading.
        HEhtSatzNr = CInt(HText1)
        SubEhtOpen()
        SubEhtGetH() 'aktuellen Satz lesen

        FileClose(DNr6Eht)
        ' In every case all five tab fill routines run in the same order, 4 down to 0. Only the
        ' Aufbau call differs, and it matches the tab that is currently visible.
        Select Case TabControl.SelectedIndex
          Case 0

            SubEht1Tab4Fuellen()
            SubEht1Tab3Fuellen()
            SubEht1Tab2Fuellen()
            SubEht1Tab1Fuellen()
            SubEht1Tab0Fuellen()
            SubEht1Tab0Aufbau()

          Case 1

            SubEht1Tab4Fuellen()
            SubEht1Tab3Fuellen()
            SubEht1Tab2Fuellen()
            SubEht1Tab1Fuellen()
            SubEht1Tab0Fuellen()
            SubEht1Tab1Aufbau()

          Case 2

            SubEht1Tab4Fuellen()
            SubEht1Tab3Fuellen()
            SubEht1Tab2Fuellen()
            SubEht1Tab1Fuellen()
            SubEht1Tab0Fuellen()
            SubEht1Tab2Aufbau()

          Case 3

            SubEht1Tab4Fuellen()
            SubEht1Tab3Fuellen()
            SubEht1Tab2Fuellen()
            SubEht1Tab1Fuellen()
            SubEht1Tab0Fuellen()
            SubEht1Tab3Aufbau()

          Case 4

            SubEht1Tab4Fuellen()
            SubEht1Tab3Fuellen()
            SubEht1Tab2Fuellen()
            SubEht1Tab1Fuellen()
            SubEht1Tab0Fuellen()
            SubEht1Tab4Aufbau()

        End Select
        ' Called once after the tabs are filled for the chosen tenant.
        SubEht1Aend()
      Next LVItemEhtNr

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewEhtNrSelectedIndex !" & vbNewLine & _
      "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      FileClose()
      End
    End Try
  End Sub

#End Region ' jetzt Eht 1 Listview und Tabelle
  ''' <summary>
  ''' Runs when the form closes and also decides whether the close goes ahead.
  ''' </summary>
  Private Sub H5PEht1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
150:
    Try
      ' Closes all files first, so the routines below start with no file open.
      FileClose()
      ' A nonzero ZKeyPress triggers a Yes, No or Cancel question. Cancel resets the counter and
      ' stops the close, so a second close attempt will not ask again. Yes calls the save button
      ' handler with Nothing arguments. No closes without saving.
      If ZKeyPress > 0 Then
        result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
        If result = MsgBoxResult.Cancel Then
          ZKeyPress = 0
          e.Cancel = True
          Exit Sub
        End If
        If result = MsgBoxResult.Yes Then
          ButtonEht1Sp_Click(Nothing, Nothing)
        End If
      End If
      ' The totals check runs on every close, whatever the answer was.
      Cursor = System.Windows.Forms.Cursors.WaitCursor
      SubEhtPruefenSummen()
      Cursor = System.Windows.Forms.Cursors.Default
      ' The data files are rebuilt only when records were deleted, as shown by the counters
      ' HWohGeloescht and HZalGeloescht.
      If HWohGeloescht > 0 Then
        SubEhtNeueH6DEhtDatei()
      End If

      If HZalGeloescht > 0 Then
        SubZalNeueH6DZalDatei()
      End If
200:
      ' The sorter is removed so that the copied rows keep this form's order and are not sorted
      ' again by a comparer.
      HausMStart.ListViewObjNr.Items.Clear()
      HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
      ' Header texts are copied with their arrows, so the start form shows the same sort
      ' direction. HausMStart's list needs at least as many columns as this one.
      For Z1 = 0 To ListViewObjNr.Columns.Count - 1
        HausMStart.ListViewObjNr.Columns.Item(Z1).Text = ListViewObjNr.Columns.Item(Z1).Text
      Next Z1
222:
      ' Each row is copied cell by cell: column 0 becomes the item text and the remaining columns
      ' are added as subitems.
      For Z1 = 0 To ListViewObjNr.Items.Count - 1
        LVItemObjNr = ListViewObjNr.Items(Z1)
        HText1 = LVItemObjNr.SubItems(0).Text
224:
        HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
        For Z2 = 1 To ListViewObjNr.Columns.Count - 1
          LVItemObjNr = ListViewObjNr.Items(Z1)
226:
          HText1 = LVItemObjNr.SubItems(Z2).Text
228:
          HausMStart.LVItemObjNr.SubItems.Add(HText1)
        Next Z2
      Next Z1
230:
      ' The selection is copied by index, which is only correct because the rows were added in the
      ' same order.
      For Each LVItemObjNr In ListViewObjNr.SelectedItems
        HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
      Next LVItemObjNr

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".FormClosing !" & vbNewLine & _
      "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      FileClose()
      End
    End Try
  End Sub

  ''' <summary>
  ''' The help popup appears at point 400,20 of the list, converted to screen coordinates.
  ''' </summary>
  Private Sub LblListViewObjNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.Click
    Hilfe = "Hier markieren Sie durch Klick ein Haus zur Bearbeitung der Mieter-Stammdaten."
    Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie neu sortieren durch Klick auf die gewünschte Spalte."
    Help.ShowPopup(Me, Hilfe, ListViewObjNr.PointToScreen(New System.Drawing.Point(400, 20)))
  End Sub
  Private Sub LblListViewEhtNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewEhtNrHilfe.Click
    Hilfe = "Hier markieren Sie durch Klick einen Mieter zur Bearbeitung der Stammdaten."
    Hilfe = Hilfe & vbNewLine & "Die Anzeige können Sie neu sortieren durch Klick auf die gewünschte Spalte."
    Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New System.Drawing.Point(400, 20)))
  End Sub

#Region "Kontextmenue Eht Neu"

#End Region ' Kontextmenue Eht Neu

#Region "Eht1 Toolstrip"

  ''' <summary>
  ''' The hover colours come from the BackColor of two labels on HausMStart, which serve as shared
  ''' colour settings.
  ''' </summary>
  Private Sub ButtonEht1Sp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Sp.MouseEnter
    ButtonEht1Sp.BackColor = HausMStart.LblColorEnter.BackColor
  End Sub
  Private Sub ButtonEht1Sp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Sp.MouseLeave
    ButtonEht1Sp.BackColor = HausMStart.LblColorLeave.BackColor
  End Sub
  Private Sub ButtonEht1Abbruch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Abbruch.MouseEnter
    ButtonEht1Abbruch.BackColor = HausMStart.LblColorEnter.BackColor
  End Sub
  Private Sub ButtonEht1Abbruch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEht1Abbruch.MouseLeave
    ButtonEht1Abbruch.BackColor = HausMStart.LblColorLeave.BackColor
  End Sub

#End Region ' Eht1 Toolstrip

#Region "Tab1 Name Eht1"



#End Region ' Tab0 Eht1 Name1 und 2

#Region "Tab1 Lastschrift Eht1"
#Region "Tab1 Lastschrift Bank1 Eht1"

#End Region ' Tab1 Lastschrift Bank Eht1

#Region "Tab1 Lastschrift Konto1 Eht1"

  ''' <summary>
  ''' On entry the field is highlighted and padding spaces are trimmed, so the user edits only the
  ''' actual text.
  ''' </summary>
  Private Sub TxtEht1Tab1LastBkBez_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBez.Enter
    TxtEht1Tab1LastBkBez.BackColor = HausMStart.LblColorEnter.BackColor
    TxtEht1Tab1LastBkBez.Text = Trim(TxtEht1Tab1LastBkBez.Text)
  End Sub
  Private Sub TxtEht1Tab1LastBkBIC_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkBIC.Enter
    TxtEht1Tab1LastBkBIC.BackColor = HausMStart.LblColorEnter.BackColor
    TxtEht1Tab1LastBkBIC.Text = Trim(TxtEht1Tab1LastBkBIC.Text)
  End Sub
  Private Sub TxtEht1Tab1LastBkIBAN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkIBAN.Enter
    TxtEht1Tab1LastBkIBAN.BackColor = HausMStart.LblColorEnter.BackColor
    TxtEht1Tab1LastBkIBAN.Text = Trim(TxtEht1Tab1LastBkIBAN.Text)
  End Sub
  Private Sub TxtEht1Tab1LastBkInh_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LastBkInh.Enter
    TxtEht1Tab1LastBkInh.BackColor = HausMStart.LblColorEnter.BackColor
    TxtEht1Tab1LastBkInh.Text = Trim(TxtEht1Tab1LastBkInh.Text)
  End Sub

#End Region ' Tab1 Lastschrift Eht1

#End Region ' Tab1 Lastschrift Eht1
  ''' <summary>
  ''' Leaving the field restores the normal background colour.
  ''' </summary>
  Private Sub TxtEht1Tab0Name2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.Leave
    TxtEht1Tab0Name2.BackColor = HausMStart.LblColorLeave.BackColor
  End Sub
  Private Sub TxtEht1Tab0Name2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.MouseEnter
    TxtEht1Tab0Name2.BackColor = HausMStart.LblColorEnter.BackColor
  End Sub
  Private Sub TxtEht1Tab0Name2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.MouseLeave
    TxtEht1Tab0Name2.BackColor = HausMStart.LblColorLeave.BackColor
  End Sub
  Private Sub TxtEht1Tab0Anrede1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Anrede1.Leave
    TxtEht1Tab0Anrede1.BackColor = HausMStart.LblColorLeave.BackColor
  End Sub

End Class
