' Handles the menus, list views and radio buttons of this form, using fields in H5PKonst as shared
' state between handlers. Most menu items call FileClose, close this form and then show another
' form; several first refuse with a message when HausMStart.ListViewObjNr holds no items. A click
' on a ListViewObjNr or ListViewAnzeige column header reads the header's trailing arrow, sets
' H5PKonst.HSortSpalte and assigns a new CompareByColumnA as the sorter. It then strips arrows
' from every header and writes the new header text, so only the clicked column shows an arrow.
' Selecting rows in ListViewObjNr, the two radio buttons and the two buttons all end in
' SubListViewAnzeigeStart, and caught errors go through SubFehlerMeldung before the program ends.
Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        ' An empty HausMStart.ListViewObjNr is taken to mean no house is stored yet, so the user
        ' is kept on this form and told which program to use first; only a non-empty list leads to
        ' H5PEht1.
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            ' FileClose without arguments closes every file opened with FileOpen, so none stays
            ' open when this form is closed and the next one takes over.
            FileClose()
            Me.Close()
            H5PEht1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the neighbouring entries, this handler switches to H5PAnw without checking whether
    ''' any house is stored.
    ''' </summary>
    Private Sub MnuStAnw_Click(ByVal sender As Object, _
                               ByVal e As EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub

    ''' <summary>
    ''' Uses the same empty-list guard as MnuStEht_Click, then closes files and this form before
    ''' showing H5PAnzSt.
    ''' </summary>
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PAnzSt.Show()
        End If
    End Sub

    ''' <summary>
    ''' The menu entry for this same program only shows an information message; the form stays open
    ''' and no files are closed.
    ''' </summary>
    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        MsgBox("Falscher Aufruf !" & vbCrLf & _
               "Sie befinden sich bereits im Programm " & H5PKonst.HProgBez, MsgBoxStyle.Information, H5PKonst.HProgBez)
    End Sub

    ''' <summary>
    ''' Uses the same guard and close-then-show order as the other guarded menu entries, with
    ''' H5PWordgO as the target.
    ''' </summary>
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PWordgO.Show()
        End If
    End Sub

    Private Sub MnuBuch_Click(ByVal sender As Object, _
                              ByVal e As EventArgs) Handles MnuBuch.Click
111:
        ' Clicking the parent menu only runs the empty-list check and message; switching forms is
        ' left to its sub-entries such as MnuBuchZahl and MnuBuchLoe.
        Try
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            ' Err.Erl supplies the most recent numeric line label passed, so the message names the
            ' routine and roughly where the failure happened; after SubFehlerMeldung and
            ' FileClose, End stops the whole program at once.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                                     & ".MnuBuch !" & vbCrLf _
                                     & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End        'Ende ohne Meldung !
        End Try
    End Sub

    ''' <summary>
    ''' Sub-entries of the booking menu switch forms directly with no house check of their own.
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
    ''' Works like MnuBuch_Click: the parent menu only warns when no house is stored, and a failure
    ''' during the check is reported and ends the program.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
11:
        Try
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                                     & ".MnuAus" & vbCrLf _
                                     & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End        'Ende ohne Meldung !
        End Try
    End Sub

    ''' <summary>
    ''' The output sub-entries here and below all follow the same pattern: close every file, close
    ''' this form, then show the target form.
    ''' </summary>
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

    ''' <summary>
    ''' The parent menu only warns when no house is stored; it shows no form and closes no files.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal sender As Object, _
                             ByVal e As EventArgs) Handles MnuAbr.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Switches to H5PManA without the house check that MnuAbrAbr_Click performs.
    ''' </summary>
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    ''' <summary>
    ''' The billing entry keeps the guard, so H5PAbr1 is only shown when at least one house exists.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PAbr1.Show()
        End If
    End Sub

    ''' <summary>
    ''' The two backup entries switch forms without checking for stored houses, so they stay usable
    ''' on an empty list.
    ''' </summary>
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

    Private Sub ButtonAnzNeugO_Click(ByVal sender As Object, _
                                     ByVal e As EventArgs) Handles ButtonAnzNeugO.Click
        ' If the radio button is not yet checked, setting it raises RadioTermigO_CheckedChanged,
        ' which already calls SubListViewAnzeigeStart; leaving here avoids a second reload.
        If Not RadioTermigO.Checked Then
            RadioTermigO.Checked = True
            Exit Sub
        End If
        ' Reached only when the radio button was already checked, so a click here forces a fresh
        ' reload with the same option.
        SubListViewAnzeigeStart()
    End Sub

    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, _
                                          ByVal e As ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick

        Try
            ' Column 0 holds the "►" selection marker set in ListViewObjNr_SelectedIndexChanged,
            ' so clicking it neither sorts nor changes headers.
            If e.Column = 0 Then Exit Sub

            ' When there are more items than HListViewObjNrMaxAnz, the list is grown to
            ' HListViewObjNrHoeheVoll and brought in front of overlapping controls; this runs
            ' before the column check, so any header click from column 1 up can enlarge it.
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If

            '---------------------------------------
            '   Sortierpfeil vorbereiten aufnehmen
            '---------------------------------------
6:          H5PKonst.HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:          H5PKonst.HColTextOhneSortPfeil = Strings.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
8:          H5PKonst.HColZeichenRechts = Strings.Right(H5PKonst.HColTextGes, 1)
            'Am Ende gibt es 2 Möglichkeiten:
            '----------------------------------
            '       ich sortiere Text neu, um den Sortierpfeil aufzunehmen    
            '       dann übergebe das Ergebnis "H5PKonst.HColTextGes"
            '       oder ich sortiere den Text, um den Sortierpfeil zu entfernen    
            '       dann übergebe das Ergebnis "H5PKonst.HColTextOhneSortPfeil"

10:         Select Case e.Column

                ' Each column cycles on the trailing arrow: no arrow gives ascending with "▲", "▲"
                ' gives the descending key with "▼", and "▼" gives ascending again. Example:
                ' header "Nr▲" yields HColTextOhneSortPfeil "Nr", HSortSpalte 3 and new text
                ' "Nr▼".
                Case 1
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            ' HSortSpalte is set before the sorter is assigned; setting
                            ' ListViewItemSorter makes the ListView sort right away, so the new
                            ' sort key must already be in place.
                            H5PKonst.HSortSpalte = 3
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        ' A header without an arrow ends in an ordinary character, e.g. "Nr" ends
                        ' in "r"; the full text then gets "▲" appended, giving "Nr▲" with
                        ' HSortSpalte 1.
                        Case Else
                            H5PKonst.HSortSpalte = 1
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
12:
                ' Column 2 uses key 2 for ascending and key 5 for descending, following the same
                ' three-way cycle as column 1.
                Case 2
                    Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 5
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 2
                            ListViewObjNr.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
                ' Columns above 2 leave before the arrow clean-up, so their headers and any
                ' existing arrow elsewhere stay unchanged.
                Case Else
                    Exit Sub
            End Select

            '--------------------------------------------------------------------------------
            '   vorhandene evtl. Sortierpfeile entfernen
            '--------------------------------------------------------------------------------
20:         For H5PKonst.Z1 = 0 To ListViewObjNr.Columns.Count - 1
                ' H5PKonst.Z1 is a shared loop counter; each header's last character is checked
                ' and one trailing arrow is removed, so after the loop no column shows an arrow.
                H5PKonst.HSortSpalte1 = ListViewObjNr.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
                ' Only "▲" and "▼" are stripped, so headers that end in other characters keep
                ' their full text.
                If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then
                    H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewObjNr.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next

            '--------------------------------------------------------------------------------
            '   Text mit oder ohne Sortierpfeil in ListView eintragen
            '--------------------------------------------------------------------------------
110:        ListViewObjNr.Columns(e.Column).Text = H5PKonst.HColTextGes
        Catch ex As Exception
            ' Same failure path as the menu handlers: the routine name and Err.Erl go into
            ' HSubFehlerText1, the message is shown, files are closed and End terminates the
            ' program.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                                     & ".ListViewObjNrColumnClick !" & vbCrLf _
                                     & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End        'Ende ohne Meldung !
        End Try
    End Sub

    ''' <summary>
    ''' The guards below stop early when the list is empty or when the event fires for a deselection
    ''' that leaves nothing selected.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, _
                                               ByVal e As EventArgs) Handles ListViewObjNr.SelectedIndexChanged
70:
        Try
150:        If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' Every row is rewritten: selected rows get "►" in their item text, and all others
            ' have it cleared, so the marker always follows the current selection.
            For Each LVItemObjNr In ListViewObjNr.Items
                '           alle Tags löschen
                If Not LVItemObjNr.Selected Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
20:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Subitem 1 holds the house number; non-numeric text produces the range message
                ' and stops, so further selected rows are not processed.
                If Not IsNumeric(LVItemObjNr.SubItems(1).Text) Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                Else
                    H5PKonst.H6ObjNr = LVItemObjNr.SubItems(1).Text
                    ' The value must lie between 1 and 999. Example: "12" passes and sets H6ObjNr
                    ' to 12, while "0" or "1000" shows the message and leaves via Exit Sub.
                    If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If

                    ' For "12" the menu entry reads "Stammdaten für das Haus Nr. 12 anzeigen", so
                    ' the menu names the house currently chosen.
                    MnuAnzStObj.Text = "Stammdaten für das Haus Nr. " & H5PKonst.H6ObjNr.ToString & " anzeigen"

                    ' Called once per valid selected row, each time after H6ObjNr has been set to
                    ' that row's number.
                    SubListViewAnzeigeStart()
                End If
            Next
        Catch
            ' This Catch has no exception variable; the report relies only on Err.Erl and the
            ' routine name before the program ends.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                                     & ".ListViewObjNrSelected !" & vbCrLf _
                                     & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End        'Ende ohne Meldung !
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the radio button being checked and for the one being
    ''' unchecked; the test below makes only the newly checked button call SubListViewAnzeigeStart,
    ''' so one switch causes one reload.
    ''' </summary>
    Private Sub RadioTermiaO_CheckedChanged(ByVal sender As Object, _
                                            ByVal e As EventArgs) Handles RadioTermiaO.CheckedChanged
        If RadioTermiaO.Checked = True Then
            SubListViewAnzeigeStart()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as RadioTermiaO_CheckedChanged, so switching between the two buttons never
    ''' triggers two reloads.
    ''' </summary>
    Private Sub RadioTermigO_CheckedChanged(ByVal sender As Object, _
                                            ByVal e As EventArgs) Handles RadioTermigO.CheckedChanged
        If RadioTermigO.Checked = True Then
            SubListViewAnzeigeStart()
        End If
    End Sub

    Private Sub ButtonAnzNeuaO_Click(ByVal sender As Object, _
                                     ByVal e As EventArgs) Handles ButtonAnzNeuaO.Click

        ' Mirrors ButtonAnzNeugO_Click: checking the radio button already reloads through its
        ' CheckedChanged handler, so the method exits instead of reloading a second time.
        If Not RadioTermiaO.Checked Then
            RadioTermiaO.Checked = True
            Exit Sub
        End If
        SubListViewAnzeigeStart()
    End Sub

    ''' <summary>
    ''' Unlike ListViewObjNr, column 0 takes part here, but clicking it falls into Case Else and
    ''' does nothing.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, _
                                 ByVal e As ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

        Try
            '---------------------------------------
            '   Sortierpfeil vorbereiten aufnehmen
            '---------------------------------------
6:          H5PKonst.HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:          H5PKonst.HColTextOhneSortPfeil = Strings.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
8:          H5PKonst.HColZeichenRechts = Strings.Right(H5PKonst.HColTextGes, 1)
            'Am Ende gibt es 2 Möglichkeiten:
            '----------------------------------
            '       ich sortiere Text neu, um den Sortierpfeil aufzunehmen    
            '       dann übergebe das Ergebnis "H5PKonst.HColTextGes"
            '       oder ich sortiere den Text, um den Sortierpfeil zu entfernen    
            '       dann übergebe das Ergebnis "H5PKonst.HColTextOhneSortPfeil"

100:        Select Case e.Column

                ' Header column 1 sorts ascending on key 0 and descending on key 6; clicking an
                ' unmarked header "X" gives key 0 and text "X▲", and clicking "X▲" gives key 6 and
                ' "X▼".
                Case 1

120:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 6
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 0
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select

                ' For header columns 2 to 5 the ascending and descending keys come in consecutive
                ' pairs: 7/8, 9/10, 11/12 and 13/14.
                Case 2

130:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 8
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 7
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select

                ' Column 3 follows the same cycle with ascending key 9 and descending key 10.
                Case 3

133:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 10
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 9
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select

                ' Column 4 follows the same cycle with ascending key 11 and descending key 12.
                Case 4

140:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 12
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 11
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select

                ' Column 5 follows the same cycle with ascending key 13 and descending key 14;
                ' columns beyond 5 and column 0 fall into Case Else.
                Case 5

150:                Select Case H5PKonst.HColZeichenRechts
                        Case "▲"
                            H5PKonst.HSortSpalte = 14
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            H5PKonst.HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & "▲"
                        Case Else
                            H5PKonst.HSortSpalte = 13
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & "▲"
                    End Select
                ' Leaving here skips the arrow clean-up, so headers stay exactly as they were.
                Case Else
                    Exit Sub
            End Select

            '--------------------------------------------------------------------------------
            '   vorhandene evtl. Sortierpfeile entfernen
            '--------------------------------------------------------------------------------
1600:       For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Uses the same shared counter and arrow-stripping rule as the ListViewObjNr
                ' version, so only the clicked header ends up with an arrow.
                H5PKonst.HSortSpalte1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text
                H5PKonst.HSortSpalte2 = Strings.Right(H5PKonst.HSortSpalte1, 1)
                If H5PKonst.HSortSpalte2 = "▲" Or H5PKonst.HSortSpalte2 = "▼" Then
                    H5PKonst.HSortSpalte1 = Strings.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next

            '--------------------------------------------------------------------------------
            '   Text mit oder ohne Sortierpfeil in ListView eintragen
            '--------------------------------------------------------------------------------
1620:       ListViewAnzeige.Columns(e.Column).Text = H5PKonst.HColTextGes
        Catch ex As Exception
            ' A failure anywhere in the header handling ends the program after the message,
            ' instead of leaving a half-updated header.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                                     & ".ListViewAnzeigeColumnClick !" & vbCrLf _
                                     & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End        'Ende ohne Meldung !
        End Try
    End Sub

    ''' <summary>
    ''' After the list is cleared it stays empty until SubListViewAnzeigeStart runs again, for
    ''' example through ButtonAnzNeuaO or a change of the radio buttons.
    ''' </summary>
    Private Sub DTPTermiaOBis_TextChanged(ByVal sender As Object, _
                                         ByVal e As EventArgs) Handles DTPTermiaOBis.TextChanged
        'löschen, um zu sagen, dass der Datum-Bereich geändert werden musste
        ListViewAnzeige.Items.Clear()
    End Sub

End Class
