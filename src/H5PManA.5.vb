' Lets the user pick a house and a HausM account, derives billing months from the house's last
' settlement date, and lists each tenant's recorded share of that account beside the total spent,
' the amount already shared out and the rest. Form load copies layout and menu texts from
' HausMStart, fills the account list, then mirrors HausMStart's house selection. That selection
' raises the house handler, which reads the house record, sets the months and rebuilds the tenant
' list. Shared state such as H6ObjNr, HVKtoNr and HSortSpalte carries data between these steps.
' Header clicks re-sort by hidden key columns, and menu items close all files and this form before
' opening another.
Partial Class H5PManA
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs whenever the house selection changes, including the deselection step of a change and
    ''' the selection made from code in SubListViewObjNrFuellen during form load. For the selected
    ''' house it reads the house record, derives the von and bis billing months from its last
    ''' settlement date and rebuilds the tenant list; any exception ends the program after the error
    ''' message.
    ''' </summary>
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        'das erste Bild listet im ListView die verfügbaren Objekte auf
        'hier wird im ersten Bild das Objekt durch Anklicken fest definiert
        'es ist in diesem Programm lediglich ein Datensatz selektierbar
100:    Try
            ' A change of selection also fires this event while nothing is selected, so an empty
            ' list or an empty selection leaves the form as it is and reads no file.
            If ListViewObjNr.Items.Count = 0 Then Return
            If ListViewObjNr.SelectedItems.Count = 0 Then Return
            For Each LVItemObjNr In ListViewObjNr.Items
                If Not LVItemObjNr.Selected Then
                    ' Column 0 is a marker column: the item's own text is cleared on unselected
                    ' rows and set to the arrow on the selected one, so the mark follows the
                    ' selection.
                    LVItemObjNr.SubItems(0).Text = vbNullString
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next

110:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The house number is the text of column 1 of the selected row, converted on
                ' assignment to H6ObjNr, which the payment filter in SubListViewEhtNrFuellen later
                ' compares against. Numbers outside 1 to 999 stop here with a message, leaving the
                ' dates and the tenant list untouched.
                H6ObjNr = LVItemObjNr.SubItems(1).Text

130:            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                'Objektdatei öffnen und lesen (Abschnitt Abrechnung)
                SubObjOpen()
                ' The house file is opened, the record read and the file closed straight away by
                ' its number DNr6Obj, so no handle stays open while the user works in the form;
                ' the following lines take HObjlNKAbr as the last settlement date.
                SubObjGetH()
                FileClose(DNr6Obj)


                'übergebene Daten aus Objekt-Stammdaten Abrechnung (Klasse Objekt)
                'aufbereiten = in Klassen-Variablen kopieren
                '1 Tag zum letzten Abrechnungstag addieren = ist der von-Monat
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Day, 1, CDate(HObjlNKAbr))
                ' Worked example: a last settlement date of 31.12.2008 plus one day gives
                ' 01.01.2009, shown as 01.2009 by the picker's MM.yyyy format. The von picker is
                ' then disabled, so the start month follows from the house record and cannot be
                ' typed over, as the von help label also tells the user.
                DTPManAVon.Value = HDateHilfTTMMJJJJ
                DTPManAVon.Enabled = False
                '12 Monate zum letzten Abrechnungstag addieren = ist der bis-Monat (von 1 Jahr)
                HDateHilfTTMMJJJJ = DateAdd(DateInterval.Month, 12, CDate(HObjlNKAbr))
                ' Twelve months are added to the settlement date itself, not to the von date:
                ' 31.12.2008 gives 31.12.2009, so the default period covers the twelve months
                ' 01.2009 to 12.2009. If setting this value changes the picker's text,
                ' DTPManABis_TextChanged clears the tenant list and resets the sums before the
                ' list is rebuilt below.
                DTPManABis.Value = HDateHilfTTMMJJJJ
                'wenn bereits abgerechnet, dann muss nach jeder Abrechnung dieses Programm
                'neu gestartet werden
                'als Sicherheit, falls das Programm nicht unmittelbar in der Folge im
                'Programm HausMStart neu gestartet wird (erst später oder gar nicht),
                'erfolgt jedoch hier eine Plausibilitätskontrolle, ob der letzte Abrechnungsmonat
                'größer oder gleich dem letzten Bis wird (wenn also z.B. 2008 bis zum 12, Monat
                'abgerechnet worden ist, wird als von und als bis der 12.2008 angezeigt
                HEingabeAbMoVonDate = CDate(Mid(DTPManAVon.Value, 4, 7))
                HEingabeAbMoBisDate = CDate(Mid(DTPManABis.Value, 4, 7))
                ' Characters 4 to 10 of each picker value's string form are taken, which for a
                ' dd.MM.yyyy form is the MM.yyyy part, e.g. 01.2009, and converted back to a date,
                ' so only month and year are compared. A bis month earlier than the von month
                ' shows a message and leaves the tenant list unbuilt; otherwise
                ' SubListViewEhtNrFuellen rebuilds it for this house.
                If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                    MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information,
                           HProgBez)
                    Exit Sub
                End If

                'Ersteigentümer-Stammdaten-Datei öffnen und die selektierten Datensätze anzeigen
                'die Vertragsnr. muss gleich sein der Hausnr.
                SubListViewEhtNrFuellen()
                'wenn mehrere Objekte selektierbar wären, dann könnte man hier die Files schließen
                'und wieder neu öffnen und einlesen
            Next

        Catch ex As Exception
            ' Error path shared by the handlers of this form: Err.Erl gives the last numbered
            ' label passed before the failure, e.g. 130 when reading the house record fails, and
            ' that number goes into the message text. FileClose without arguments closes every
            ' file opened through FileOpen, and End then stops the whole program, so a failure
            ' here does not return to the form.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewObjNr.Selected" &
                              vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the tenant list by the clicked header and toggles direction: a header without an arrow
    ''' sorts ascending and gets ▲, a ▲ header sorts descending and gets ▼, a ▼ header goes back to
    ''' ascending. Example: clicking 'Mieter' twice after a fresh fill turns it into 'Mieter▲' and
    ''' then 'Mieter▼'. Column 0, the marker column, and any column past 5 change nothing.
    ''' </summary>
    Private Sub ListViewEhtNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEhtNr.ColumnClick
        'Feld="Columns[].Text" sortieren  
        'wenn das ListView Sort-Pfeil "▲" oder "▼" enthält, dann wird er als erstes aus der Spalte gelöscht
        'dann wird die Spalte sortiert und ein Pfeil "▲":nach Maier wird hinzugefügt, bei nochmaligem Anklicken
        'der Spalte wird sortiert und es wird ein Pfeil "▼":Maier hinzugefügt
        Try
            'wenn 1. Spalte geklickt wurde = ►Zeilen-Selektier-Spalte, dann mache nichts
            '-------------------------------------------------------------------------------------------------
            If e.Column = 0 Then Exit Sub

            'der String setzt sich zusammen aus dem reinen Text und einem Pfeil-Symbol
6:          HColTextGes = ListViewEhtNr.Columns(e.Column).Text

            'String ohne Symbole um sich auf den reinen, zu sortierenden Text umzustellen
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)

            'letztes Zeichen des Feldinhaltes merken
            '-------------------------------------------------------------------------------------------------
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
            ' Each shown column maps to a hidden key column: Woh. (1) uses 10 ascending and 11
            ' descending, Alpha-Code (2) uses 6 and 12, Mieter (3) uses 7 and 13, Anteil (4) uses
            ' 8 and 14, VSt. (5) uses 9 and 15, matching the layout built in
            ' SubListViewEhtNrFuellen. HColTextOhneSortPfeil drops the last character
            ' unconditionally, so it is the bare title only when that character was an arrow.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            ' HSortSpalte is set before the new comparer is assigned because
                            ' assigning ListViewItemSorter makes the ListView sort at once; a new
                            ' instance is assigned on every click, so the sort runs again even
                            ' though a comparer of the same type is already in place.
                            HSortSpalte = 11
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        ' No arrow yet: the arrow is appended to the full title, because the
                        ' stripped text has lost a real letter in this case; 'Woh.' becomes
                        ' 'Woh.▲'.
                        Case Else
                            HSortSpalte = 10
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1220:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 12
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 6
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1230:
                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 13
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 7
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1240:
                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 14
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 8
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
1250:
                Case 5
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 15
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 9
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 9
                            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    Exit Sub
            End Select
1600:       For Z1 = 0 To ListViewEhtNr.Columns.Count - 1
                ' Before the clicked header gets its new text, every header ending in ▲ or ▼ loses
                ' that last character, so only the clicked column shows an arrow afterwards.
                ' HColTextGes was built earlier from the clicked header's old text and already
                ' carries the new arrow, so stripping that column here does not affect what is
                ' written back next.
                HSortSpalte1 = ListViewEhtNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

1620:       ListViewEhtNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEhtNr.ColumnClick !" &
                              vbCrLf & " Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewEhtNr_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEhtNr.MouseMove
        ' Keeps the pointer's last position over the tenant list in MouseBreiteX and MouseHoeheY,
        ' in the list's client coordinates as MouseEventArgs reports them.
        MouseBreiteX = e.X
        MouseHoeheY = e.Y
    End Sub

    Private Sub ListViewEhtNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        ' Same marker handling as the house list. A click on another row raises this event once
        ' for the deselection and once for the new selection; the fill routine hides the entry
        ' fields while nothing is selected, so the first call only hides them until the second
        ' shows them again.
        For Each LVItemEhtNr In ListViewEhtNr.Items
            If Not LVItemEhtNr.Selected Then
                LVItemEhtNr.SubItems(0).Text = vbNullString
            Else
                LVItemEhtNr.SubItems(0).Text = "►"
            End If
        Next

        SubManAEingabeFelderFuellen()
    End Sub

    Private Sub MnuAbrAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrAbr.Click
        'das Programm HAbr1 wird aufgerufen,
        'es wird über den Anwender die Abrechnung eines bestimmten Abrechnungszeitraumes der
        'bestimmten Häuser angestossen.
        FileClose()
        ' Navigation pattern used by the menu handlers: FileClose without arguments closes all
        ' files opened through FileOpen, this form is closed, and the target form is shown, here
        ' H5PAbr1 for the settlement run.
        Me.Close()
        H5PAbr1.Show()
    End Sub

    ''' <summary>
    ''' Chosen while this form is already open, the menu entry for this program only shows a notice
    ''' titled with HProgBez and changes nothing.
    ''' </summary>
    Private Sub MnuAbrManA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrManA.Click
        'falscher Aufruf
        MsgBox("Falscher Aufruf !" & vbCrLf &
               "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Private Sub DTPManABis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPManABis.TextChanged
        ' A new bis month makes the shown shares and sums stale, so the tenant list is emptied and
        ' SubManAGrundst hides the entry fields and asks the user to rebuild the display. This
        ' runs whenever the picker's text changes, whether by the user or from code.
        ListViewEhtNr.Items.Clear()
        SubManAGrundst()
    End Sub

    Private Sub ButtonManASp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManASp.MouseEnter
        ' Hover colors for the buttons, help labels and entry fields are taken from
        ' HausMStart.LblColorEnter and LblColorLeave, so this form follows HausMStart's two
        ' colors; each MouseEnter handler here sets the first and its MouseLeave handler restores
        ' the second.
        ButtonManASp.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonManASp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManASp.MouseLeave
        ButtonManASp.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManAVonHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManAVonHilfe.Click
        Hilfe = "Der von-Monat wird fest vorgegeben und errechnet sich aus dem Datum"
        Hilfe = Hilfe & vbCrLf & "der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        Hilfe = Hilfe & vbCrLf & "Der von-Monat ist hier nicht änderbar."
        ' The popup is placed 100 pixels right of and 20 below the von picker's top-left corner,
        ' converted to screen coordinates by PointToScreen, so it appears beside the field
        ' wherever the form stands.
        Help.ShowPopup(Me, Hilfe, DTPManAVon.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub ButtonManAAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManAAnzNeu.MouseEnter
        ButtonManAAnzNeu.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonManAAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonManAAnzNeu.MouseLeave
        ButtonManAAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManABisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABisHilfe.MouseEnter
        LblManABisHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManASpHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASpHilfe.MouseEnter
        LblManASpHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManASuHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASuHilfe.MouseEnter
        LblManASuHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManAVonHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManAVonHilfe.MouseEnter
        LblManAVonHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblManABereitsHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABereitsHilfe.MouseLeave
        LblManABereitsHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManABisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManABisHilfe.MouseLeave
        LblManABisHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManASpHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASpHilfe.MouseLeave
        LblManASpHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManASuHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManASuHilfe.MouseLeave
        LblManASuHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblManAVonHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblManAVonHilfe.MouseLeave
        LblManAVonHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtManAEhtAnteil_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtAnteil.MouseEnter
        TxtManAEhtAnteil.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtManAEhtAnteil_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtAnteil.MouseLeave
        TxtManAEhtAnteil.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtManAEhtVStBetr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtVStBetr.MouseEnter
        TxtManAEhtVStBetr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtManAEhtVStBetr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtVStBetr.MouseLeave
        TxtManAEhtVStBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
30:     Try
            ' Same navigation as the other menu items, but inside the form's error path: a failure
            ' while closing this form or opening H5PJourHaus ends the program with the error
            ' message.
            FileClose()
            Me.Close()
            H5PJourHaus.Show()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuJourHaus" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub

    ''' <summary>
    ''' Sorts the account list by the clicked header with the same arrow toggling as the tenant
    ''' list; a click on column 0 does nothing, not even the height change below.
    ''' </summary>
    Private Sub ListViewVKtoNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewVKtoNr.ColumnClick
        'Feld="Columns[].Text" sortieren  
        'wenn das ListView Sort-Pfeil "▲" oder "▼" enthält, dann wird er als erstes aus der Spalte gelöscht
        'dann wird die Spalte sortiert und ein Pfeil "▲":nach Maier wird hinzugefügt, bei nochmaligem Anklicken
        'der Spalte wird sortiert und es wird ein Pfeil "▼":Maier hinzugefügt
        Try
            'wenn 1. Spalte geklickt wurde = ►Zeilen-Selektier-Spalte, dann mache nichts
            '-------------------------------------------------------------------------------------------------
4:          If e.Column = 0 Then Exit Sub
            'wenn ListView mehr als HListViewVKtoNrMaxAnz Items enthält, dann muss die Höhe des ListView auf Voll-Höhe
            'gesetzt werden, damit die weiteren Items auch sichtbar sind
            If ListViewVKtoNr.Items.Count > HListViewVKtoNrMaxAnz Then
                ' With more rows than HListViewVKtoNrMaxAnz, which form load sets to 4, the
                ' account list grows from its small height to the full height, HH300 after load,
                ' and is brought to the front so it covers the controls laid out below it.
                ' Example: five accounts make the list expand on the first header click.
                ListViewVKtoNr.Height = HListViewVKtoNrHoeheVoll
                ListViewVKtoNr.BringToFront()
            End If
            '-------------------------------------------------------------------------------------------------
            'sortiert wird nach der jeweiligen Spalte, Sort-Pfeil wird dahinter gemalt

            'der String setzt sich zusammen aus dem reinen Text und einem Pfeil-Symbol
            HColTextGes = ListViewVKtoNr.Columns(e.Column).Text
            'String ohne Symbole um sich auf den reinen, zu sortierenden Text umzustellen
7:          HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)

            'letztes Zeichen des Feldinhaltes merken
8:          HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)
            '-------------------------------------------------------------------------------------------------
10:         Select Case e.Column
                ' For the account list the key columns sit five places to the right: shown column
                ' n sorts ascending by column n itself and descending by column n + 5, e.g. column
                ' 3 uses 3 and 8. Arrow toggling and header rewriting work as in the tenant list's
                ' handler.
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 6
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 1
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 7
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 2
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 3
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 8
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 3
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 4
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 9
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 4
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case 5
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 10
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▼"

                        Case "▼"
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextOhneSortPfeil & "▲"

                        Case Else
                            HSortSpalte = 5
                            ListViewVKtoNr.ListViewItemSorter = New CompareByColumnA
                            HColTextGes = HColTextGes & "▲"
                    End Select
                Case Else
                    Exit Sub
            End Select
20:         For Z1 = 0 To ListViewVKtoNr.Columns.Count - 1
                ' Removes any old arrow from every header of the account list before the clicked
                ' header receives HColTextGes.
                HSortSpalte1 = ListViewVKtoNr.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewVKtoNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next

110:        ListViewVKtoNr.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewVKtoNrColumnClick !" &
                              vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' HComDia1 is set before H5PComDia1 is shown, 'HF' here and 'FE' in the field-font item;
        ' afterwards this form takes HausMStart's back color.
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub
    ''' <summary>
    ''' Sets the form up from HausMStart in a fixed order: window, menus, caption, the layout of all
    ''' controls, the base state, then the account and house lists; any failure ends the program
    ''' through the shared error path.
    ''' </summary>
    Private Sub H5PManA_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:
        Try
            '---------------------------------------------------------------------------------------------------
            ' Fenster
            '---------------------------------------------------------------------------------------------------
            ForeColor = HausMStart.ForeColor
            ' The window copies HausMStart's colors and size and is placed at the origin.
            ' KeyPreview lets the form see key presses before the focused control, and ZKeyPress
            ' starts at 0, as it does again whenever the entry fields are filled.
            BackColor = HausMStart.BackColor
            SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            KeyPreview = True
            ZKeyPress = 0

            SubBsFelderAkt()
110:
            '---------------------------------------------------------------------------------------------------
            ' Menu-Strip Text
            '---------------------------------------------------------------------------------------------------
            MnuSt.Text = HausMStart.MnuSt.Text
            ' Menu captions are copied from the matching items of HausMStart, so both forms show
            ' the same wording; the two menu strips also take HausMStart's positions and sizes.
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

            MenuStrip1.SetBounds(HausMStart.MenuStrip1.Left, HausMStart.MenuStrip1.Top, HausMStart.MenuStrip1.Width, HausMStart.MenuStrip1.Height)
            MenuStrip2.SetBounds(HausMStart.MenuStrip2.Left, HausMStart.MenuStrip2.Top, HausMStart.MenuStrip2.Width, HausMStart.MenuStrip2.Height)

            ' Überschrift
            HProgBez = HProgVer & HausMStart.MnuAbrManA.Text
            ' HProgBez, built from HProgVer and this program's menu caption, is the title of every
            ' message box in this form. SubMeTextProgBezAnw then produces HMeTextProgBezAnw, which
            ' becomes the window caption.
            SubMeTextProgBezAnw()
            Text = HMeTextProgBezAnw
            Icon = HausMStart.Icon

            MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
            ' das Menü, zu dem dieses Programm gehört, in der gelben Logo-Farbe
            MnuAbr.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor
120:
            '---------------------------------------------------------------------------------------------------
            ' Überschrift, Häuser und Konten
            '---------------------------------------------------------------------------------------------------
            LblManAUeb1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, MenuStrip2.Width, HH30)
            LblManAUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblManAUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblManAUeb1.Text = HausMStart.MnuAbrManA.Text & ": Haus und HausM-Konto markieren"

            ' The house list starts at its small height HH120, with HH300 as its full height and 4
            ' in HListViewObjNrMaxAnz as the row limit; it is placed HH3 below the heading at
            ' width HW300 + HW24.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.SetBounds(0, LblManAUeb1.Top + LblManAUeb1.Height + HH3, HW300 + HW24, HListViewObjNrHoeheKlein)

            ' The account list reuses the house list's heights and row limit and takes the rest of
            ' MenuStrip2's width to the right of the house list, HW6 apart, with both tops
            ' aligned.
            HListViewVKtoNrHoeheVoll = HListViewObjNrHoeheVoll
            HListViewVKtoNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewVKtoNrMaxAnz = HListViewObjNrMaxAnz
            ListViewVKtoNr.SetBounds(ListViewObjNr.Left + ListViewObjNr.Width + HW6, ListViewObjNr.Top,
                                     MenuStrip2.Width - ListViewObjNr.Width - HW6, HListViewVKtoNrHoeheKlein)
130:
            '---------------------------------------------------------------------------------------------------
            ' Abrechnungsmonate von - bis
            '---------------------------------------------------------------------------------------------------
            LblManAVon.SetBounds(0, ListViewObjNr.Top + HListViewObjNrHoeheKlein + HH9, HW300, HH24)
            LblManAVon.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Layout chain: each control's left edge is the previous control's left plus its
            ' width, with HW6 gaps where added, and the row's top comes from the house list's top
            ' plus its small height plus HH9, so every later row moves when an earlier size
            ' changes.
            DTPManAVon.SetBounds(LblManAVon.Left + LblManAVon.Width, LblManAVon.Top, HW126, HH24)
            ' nur Monat und Jahr werden angezeigt
            DTPManAVon.CustomFormat = "MM.yyyy"
            LblManAVonHilfe.SetBounds(DTPManAVon.Left + DTPManAVon.Width, LblManAVon.Top, HW18, HH24)
            LblManABis.SetBounds(LblManAVonHilfe.Left + LblManAVonHilfe.Width + HW6, LblManAVon.Top, HW45, HH24)
            LblManABis.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            DTPManABis.SetBounds(LblManABis.Left + LblManABis.Width, LblManAVon.Top, HW126, HH24)
            DTPManABis.CustomFormat = "MM.yyyy"
            LblManABisHilfe.SetBounds(DTPManABis.Left + DTPManABis.Width, LblManAVon.Top, HW18, HH24)
            ButtonManAAnzNeu.SetBounds(LblManABisHilfe.Left + LblManABisHilfe.Width + HW6, LblManAVon.Top, HW126, HH30)
            ButtonManAAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
            ButtonManAAnzNeu.ForeColor = Color.Black
140:
            '---------------------------------------------------------------------------------------------------
            ' Summe, bereits aufgeteilt, Rest
            '---------------------------------------------------------------------------------------------------
            LblManASu.SetBounds(0, ButtonManAAnzNeu.Top + ButtonManAAnzNeu.Height + HH6, HW300, HH24)
            LblManASuHilfe.SetBounds(LblManASu.Left + LblManASu.Width, LblManASu.Top, HW18, HH24)
            LblManABereits.SetBounds(LblManASuHilfe.Left + LblManASuHilfe.Width + HW6, LblManASu.Top, HW360, HH24)
            LblManABereitsHilfe.SetBounds(LblManABereits.Left + LblManABereits.Width, LblManASu.Top, HW18, HH24)
            LblManARest.SetBounds(LblManABereitsHilfe.Left + LblManABereitsHilfe.Width + HW6, LblManASu.Top, HW280, HH24)
150:
            '---------------------------------------------------------------------------------------------------
            ' Mieter und Eingabefelder
            '---------------------------------------------------------------------------------------------------
            LblManAUeb2.SetBounds(0, LblManASu.Top + LblManASu.Height + HH9, HW740, HH24)
            LblManAUeb2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The tenant list is HW740 wide and HH300 high directly under its heading; the entry
            ' fields for the marked tenant stand to its right, starting HW9 from its right edge at
            ' its top.
            ListViewEhtNr.SetBounds(0, LblManAUeb2.Top + LblManAUeb2.Height, HW740, HH300)

            LblManAAlphaCode.SetBounds(ListViewEhtNr.Left + ListViewEhtNr.Width + HW9, ListViewEhtNr.Top, HW111, HH24)
            LblManAAlphaCodeAnzeige.SetBounds(LblManAAlphaCode.Left, LblManAAlphaCode.Top + LblManAAlphaCode.Height + HH3, HW111, HH24)
            LblManAAnteil.SetBounds(LblManAAlphaCode.Left + LblManAAlphaCode.Width + HW6, LblManAAlphaCode.Top, HW111, HH24)
            TxtManAEhtAnteil.SetBounds(LblManAAnteil.Left, LblManAAlphaCodeAnzeige.Top, HW111, HH24)
            LblManAVStBetr.SetBounds(LblManAAnteil.Left + LblManAAnteil.Width + HW6, LblManAAlphaCode.Top, HW90, HH24)
            TxtManAEhtVStBetr.SetBounds(LblManAVStBetr.Left, LblManAAlphaCodeAnzeige.Top, HW90, HH24)
            ButtonManASp.SetBounds(TxtManAEhtAnteil.Left, TxtManAEhtAnteil.Top + TxtManAEhtAnteil.Height + HH9, HW111, HH30)
            ButtonManASp.BackColor = HausMStart.LblColorLeave.BackColor
            LblManASpHilfe.SetBounds(ButtonManASp.Left + ButtonManASp.Width, ButtonManASp.Top, HW18, HH24)

            ' Grundstellung: Eingabefelder verdeckt, Summen ohne Beträge
            SubManAGrundst()
270:
            '---------------------------------------------------------------------------------------------------
            ' Zeile 270
            '---------------------------------------------------------------------------------------------------
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                ' Without any house in HausMStart's list there is nothing to select, so after the
                ' message the form stays in its base state and neither list is filled.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine &
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine &
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                       MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If

            ' erst die Konten, dann die Häuser: das markierte Haus baut die Mieter-Liste auf
            SubListViewVKtoNrFuellen()
            ' Filling the house list selects a row from code, which raises
            ' ListViewObjNr_SelectedIndexChanged and from there builds the tenant list;
            ' SubListViewEhtNrFuellen can only list shares once an account is marked in the list
            ' filled just before.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.Load !" & vbNewLine &
                              "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Copies HausMStart's house list into this form's list, column by column and row by row, and
    ''' selects the same row that is selected there.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
110:
        Try
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ' The sorter is removed before rows are added so they keep HausMStart's order; the
            ' selection copy below relies on equal indexes in both lists.
            ListViewObjNr.ListViewItemSorter = Nothing
            ' Vorlaufdaten holen aus HausMStart.ListViewObjNr
115:
            For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ' Column titles, widths and alignment come from HausMStart; the list needs at
                ' least three columns, since column 2's width is set below.
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next
125:
            For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ' Columns from index 3 on are hidden with width 0, so only the marker, the house
                ' number in column 1 and column 2 show; column 2 then takes the list's width minus
                ' the first two columns and HW24.
                ListViewObjNr.Columns(Z1).Width = 0
            Next
            ListViewObjNr.Columns(2).Width = ListViewObjNr.Width - ListViewObjNr.Columns(0).Width - ListViewObjNr.Columns(1).Width - HW24
180:
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' HausMStart.LVItemObjNr serves as the cursor over the source rows, so after the
                ' loop it refers to HausMStart's last row. The item text, which is column 0, is
                ' copied first, then subitems 1 to the last column.
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                LVItemObjNr = ListViewObjNr.Items.Add(HausMStart.LVItemObjNr.SubItems(0).Text)
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    LVItemObjNr.SubItems.Add(HausMStart.LVItemObjNr.SubItems(Z2).Text)
                Next
            Next
220:
            ' das im Hauptfenster markierte Haus wird auch hier markiert (und damit gelesen)
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' Only the first selected row of HausMStart is mirrored, by index. Setting
                ' Selected raises this form's SelectedIndexChanged, which reads that house and
                ' builds its tenant list before the loop exits.
                If HausMStart.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next
310:
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                ' The selected row's index is kept in HListViewObjNrIndex and the list scrolls to
                ' it; with no selection in HausMStart nothing is selected here and the tenant list
                ' stays empty.
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
312:
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists the tenants of the marked house whose tenancy overlaps the months von-bis, each with
    ''' its share (gross and VAT) of the marked account (HEhtManAAbrB/V of HVKtoNr), and a
    ''' Gainsboro totals row last. Sets HSu1 = the account's expenses of the house in these months
    ''' (ZAL61, HZalAus), HSu2/HSu21 = the sums of the shares, and the labels Summe, bereits
    ''' aufgeteilt, Rest. Columns: 0 marker, 1-5 shown, 6-10 ascending sort keys of the columns 2,
    ''' 3, 4, 5, 1, 11-15 descending sort keys of the columns 1-5, 16 (the last) HEhtSatzNr.
    ''' </summary>
    Private Sub SubListViewEhtNrFuellen()

        ' First day of the von month and last day of the bis month, used for the tenancy overlap
        ' test.
        Dim HManAVonDatum As Date
        Dim HManABisDatum As Date
10:
        Try
            ' The columns are rebuilt on every fill, which also removes any sort arrow left in a
            ' header, and the sorter is cleared so the rows keep the order in which they are added
            ' until the sort at the end.
            ListViewEhtNr.Columns.Clear()
            ListViewEhtNr.Items.Clear()
            ListViewEhtNr.ListViewItemSorter = Nothing
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Mieter", HW240, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Anteil EUR", HW126, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("VSt. EUR", HW126, HorizontalAlignment.Right)
            ' 6 - 10 aufsteigend: Alpha-Code, Mieter, Anteil, VSt., Woh.
            ' 11 - 15 absteigend: Woh., Alpha-Code, Mieter, Anteil, VSt.
            For Z1 = 6 To 15
                ' Ten key columns, 6 to 15, get width 0 so they hold text for sorting without
                ' showing; the header click handler picks one of them for each shown column and
                ' direction.
                ListViewEhtNr.Columns.Add(vbNullString, 0)
            Next
            ' The last column, 16, receives each tenant's record number;
            ' SubManAEingabeFelderFuellen finds it as the last column, so new columns belong
            ' before it.
            ListViewEhtNr.Columns.Add(vbNullString, 0)

            ' The entry fields are hidden first, so each exit below leaves no old tenant values on
            ' screen. Without a selected house the list keeps only its headers; without a selected
            ' account, or with an account number outside 1 to 99, the heading asks for an account
            ' instead.
            SubManAEingabefelderFalse()
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            If ListViewVKtoNr.SelectedItems.Count = 0 Or HVKtoNr < 1 Or HVKtoNr > 99 Then
                LblManAUeb2.Text = "HausM-Konto für die manuelle Aufteilung markieren"
                Exit Sub
            End If
20:
            ' Abrechnungsmonate: vom ersten Tag des von-Monats bis zum letzten Tag des bis-Monats
            HEingabeAbMoVonDate = CDate(Format(DTPManAVon.Value, "MM.yyyy"))
            HEingabeAbMoBisDate = CDate(Format(DTPManABis.Value, "MM.yyyy"))
            If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            HManAVonDatum = HEingabeAbMoVonDate
            ' The period runs from the first day of the von month to the last day of the bis
            ' month. Worked example: bis 12.2009 gives 01.12.2009, plus one month 01.01.2010,
            ' minus one day 31.12.2009; for 02.2008 the same steps give 29.02.2008. Formatting to
            ' MM.yyyy first reduces the picker values to month and year.
            HManABisDatum = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, HEingabeAbMoBisDate))
            LblManAUeb2.Text = "HausM-Konto Nr. " & HVKtoNr & Space(1) & Trim(TVKtoKurz(HVKtoNr)) &
                               ",  Abrechnungsmonate " & Format(HEingabeAbMoVonDate, "MM.yyyy") & " - " & Format(HEingabeAbMoBisDate, "MM.yyyy")

            Cursor = Cursors.WaitCursor
30:
            ' Ausgaben des Kontos im Abrechnungszeitraum (Summe brutto)
            HSu1 = 0
            ' The payment file's length divided by 500, with Int dropping any remainder, is the
            ' number of records scanned; a 25,250-byte file gives 50 records, numbered 1 to 50. An
            ' empty file gives 0, the loop does not run, and HSu1 stays 0.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf
                ' For each record number SubZalGetH is called with HZalSatzNr set, and the file is
                ' closed again by its number DNr6Zal, so no handle stays open between records; the
                ' HZal fields tested below come from that read.
                SubZalOpen()
                SubZalGetH()
                FileClose(DNr6Zal)
                ' A payment counts only if it is a ZAL61 record of this house and this account
                ' with a billing month that is a valid date between the von and bis months, both
                ' ends included; the first failed test skips the record. Each accepted HZalAus
                ' adds to HSu1, the total shown in the sum label.
                If HZalSKZ <> "ZAL61" Then Continue For
                If HZalObjNr <> H6ObjNr Then Continue For
                If HZalVKtoNr <> HVKtoNr Then Continue For
                If Not IsDate(HZalAbMo) Then Continue For
                If CDate(HZalAbMo) < HEingabeAbMoVonDate Or CDate(HZalAbMo) > HEingabeAbMoBisDate Then Continue For
                HSu1 = HSu1 + HZalAus
            Next
100:
            SubEhtOpen()
            ' The tenant file's record count is its length divided by 10000, remainder dropped,
            ' e.g. 30,000 bytes give 3 records; the file is opened and closed around this
            ' measurement.
            HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)
            FileClose(DNr6Eht)

            HSu2 = 0 : HSu21 = 0
            For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
130:
                ' Each tenant record is read the same way as the payments, with HEhtSatzNr naming
                ' the record; only EHT61 records go on.
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)
                If HEhtSKZ <> "EHT61" Then Continue For

                ' Mieter, deren Mietzeit den Abrechnungszeitraum berührt (wie in der Abrechnung)
                If IsDate(HEhtVBeg) = False Then
                    HWohAbrVonDatumString = Format(HManAVonDatum, "dd.MM.yyyy")
                Else
                    HWohAbrVonDatumString = HEhtVBeg
                End If
                If IsDate(HEhtVEnd) = False Then
                    HWohAbrBisDatumString = Format(HManABisDatum, "dd.MM.yyyy")
                Else
                    HWohAbrBisDatumString = HEhtVEnd
                End If
                ' A missing start or end of tenancy is replaced by the period's first or last day,
                ' and the tenant is skipped if the tenancy starts after the period ends or ends
                ' before it starts. Example for 01.01.2009 to 31.12.2009: a tenancy from
                ' 01.07.2009 with no end is listed, one that ended 30.11.2008 is not, and one
                ' without any dates is listed.
                If CDate(HWohAbrVonDatumString) > HManABisDatum Or CDate(HWohAbrBisDatumString) < HManAVonDatum Then Continue For
140:
                ' Anteil des Mieters am gewählten Konto
                HManABruBetr = 0 : HManAVStBetr = 0
                ' The share fields are numbered by account, so the account number picks this
                ' tenant's gross and VAT share, e.g. account 7 reads HEhtManAAbrB07 and
                ' HEhtManAAbrV07. HVKtoNr was checked to lie in 1 to 99, so one case matches;
                ' without a match the zeros set just before would remain.
                Select Case HVKtoNr
                    Case 1 : HManABruBetr = HEhtManAAbrB01 : HManAVStBetr = HEhtManAAbrV01
                    Case 2 : HManABruBetr = HEhtManAAbrB02 : HManAVStBetr = HEhtManAAbrV02
                    Case 3 : HManABruBetr = HEhtManAAbrB03 : HManAVStBetr = HEhtManAAbrV03
                    Case 4 : HManABruBetr = HEhtManAAbrB04 : HManAVStBetr = HEhtManAAbrV04
                    Case 5 : HManABruBetr = HEhtManAAbrB05 : HManAVStBetr = HEhtManAAbrV05
                    Case 6 : HManABruBetr = HEhtManAAbrB06 : HManAVStBetr = HEhtManAAbrV06
                    Case 7 : HManABruBetr = HEhtManAAbrB07 : HManAVStBetr = HEhtManAAbrV07
                    Case 8 : HManABruBetr = HEhtManAAbrB08 : HManAVStBetr = HEhtManAAbrV08
                    Case 9 : HManABruBetr = HEhtManAAbrB09 : HManAVStBetr = HEhtManAAbrV09
                    Case 10 : HManABruBetr = HEhtManAAbrB10 : HManAVStBetr = HEhtManAAbrV10
                    Case 11 : HManABruBetr = HEhtManAAbrB11 : HManAVStBetr = HEhtManAAbrV11
                    Case 12 : HManABruBetr = HEhtManAAbrB12 : HManAVStBetr = HEhtManAAbrV12
                    Case 13 : HManABruBetr = HEhtManAAbrB13 : HManAVStBetr = HEhtManAAbrV13
                    Case 14 : HManABruBetr = HEhtManAAbrB14 : HManAVStBetr = HEhtManAAbrV14
                    Case 15 : HManABruBetr = HEhtManAAbrB15 : HManAVStBetr = HEhtManAAbrV15
                    Case 16 : HManABruBetr = HEhtManAAbrB16 : HManAVStBetr = HEhtManAAbrV16
                    Case 17 : HManABruBetr = HEhtManAAbrB17 : HManAVStBetr = HEhtManAAbrV17
                    Case 18 : HManABruBetr = HEhtManAAbrB18 : HManAVStBetr = HEhtManAAbrV18
                    Case 19 : HManABruBetr = HEhtManAAbrB19 : HManAVStBetr = HEhtManAAbrV19
                    Case 20 : HManABruBetr = HEhtManAAbrB20 : HManAVStBetr = HEhtManAAbrV20
                    Case 21 : HManABruBetr = HEhtManAAbrB21 : HManAVStBetr = HEhtManAAbrV21
                    Case 22 : HManABruBetr = HEhtManAAbrB22 : HManAVStBetr = HEhtManAAbrV22
                    Case 23 : HManABruBetr = HEhtManAAbrB23 : HManAVStBetr = HEhtManAAbrV23
                    Case 24 : HManABruBetr = HEhtManAAbrB24 : HManAVStBetr = HEhtManAAbrV24
                    Case 25 : HManABruBetr = HEhtManAAbrB25 : HManAVStBetr = HEhtManAAbrV25
                    Case 26 : HManABruBetr = HEhtManAAbrB26 : HManAVStBetr = HEhtManAAbrV26
                    Case 27 : HManABruBetr = HEhtManAAbrB27 : HManAVStBetr = HEhtManAAbrV27
                    Case 28 : HManABruBetr = HEhtManAAbrB28 : HManAVStBetr = HEhtManAAbrV28
                    Case 29 : HManABruBetr = HEhtManAAbrB29 : HManAVStBetr = HEhtManAAbrV29
                    Case 30 : HManABruBetr = HEhtManAAbrB30 : HManAVStBetr = HEhtManAAbrV30
                    Case 31 : HManABruBetr = HEhtManAAbrB31 : HManAVStBetr = HEhtManAAbrV31
                    Case 32 : HManABruBetr = HEhtManAAbrB32 : HManAVStBetr = HEhtManAAbrV32
                    Case 33 : HManABruBetr = HEhtManAAbrB33 : HManAVStBetr = HEhtManAAbrV33
                    Case 34 : HManABruBetr = HEhtManAAbrB34 : HManAVStBetr = HEhtManAAbrV34
                    Case 35 : HManABruBetr = HEhtManAAbrB35 : HManAVStBetr = HEhtManAAbrV35
                    Case 36 : HManABruBetr = HEhtManAAbrB36 : HManAVStBetr = HEhtManAAbrV36
                    Case 37 : HManABruBetr = HEhtManAAbrB37 : HManAVStBetr = HEhtManAAbrV37
                    Case 38 : HManABruBetr = HEhtManAAbrB38 : HManAVStBetr = HEhtManAAbrV38
                    Case 39 : HManABruBetr = HEhtManAAbrB39 : HManAVStBetr = HEhtManAAbrV39
                    Case 40 : HManABruBetr = HEhtManAAbrB40 : HManAVStBetr = HEhtManAAbrV40
                    Case 41 : HManABruBetr = HEhtManAAbrB41 : HManAVStBetr = HEhtManAAbrV41
                    Case 42 : HManABruBetr = HEhtManAAbrB42 : HManAVStBetr = HEhtManAAbrV42
                    Case 43 : HManABruBetr = HEhtManAAbrB43 : HManAVStBetr = HEhtManAAbrV43
                    Case 44 : HManABruBetr = HEhtManAAbrB44 : HManAVStBetr = HEhtManAAbrV44
                    Case 45 : HManABruBetr = HEhtManAAbrB45 : HManAVStBetr = HEhtManAAbrV45
                    Case 46 : HManABruBetr = HEhtManAAbrB46 : HManAVStBetr = HEhtManAAbrV46
                    Case 47 : HManABruBetr = HEhtManAAbrB47 : HManAVStBetr = HEhtManAAbrV47
                    Case 48 : HManABruBetr = HEhtManAAbrB48 : HManAVStBetr = HEhtManAAbrV48
                    Case 49 : HManABruBetr = HEhtManAAbrB49 : HManAVStBetr = HEhtManAAbrV49
                    Case 50 : HManABruBetr = HEhtManAAbrB50 : HManAVStBetr = HEhtManAAbrV50
                    Case 51 : HManABruBetr = HEhtManAAbrB51 : HManAVStBetr = HEhtManAAbrV51
                    Case 52 : HManABruBetr = HEhtManAAbrB52 : HManAVStBetr = HEhtManAAbrV52
                    Case 53 : HManABruBetr = HEhtManAAbrB53 : HManAVStBetr = HEhtManAAbrV53
                    Case 54 : HManABruBetr = HEhtManAAbrB54 : HManAVStBetr = HEhtManAAbrV54
                    Case 55 : HManABruBetr = HEhtManAAbrB55 : HManAVStBetr = HEhtManAAbrV55
                    Case 56 : HManABruBetr = HEhtManAAbrB56 : HManAVStBetr = HEhtManAAbrV56
                    Case 57 : HManABruBetr = HEhtManAAbrB57 : HManAVStBetr = HEhtManAAbrV57
                    Case 58 : HManABruBetr = HEhtManAAbrB58 : HManAVStBetr = HEhtManAAbrV58
                    Case 59 : HManABruBetr = HEhtManAAbrB59 : HManAVStBetr = HEhtManAAbrV59
                    Case 60 : HManABruBetr = HEhtManAAbrB60 : HManAVStBetr = HEhtManAAbrV60
                    Case 61 : HManABruBetr = HEhtManAAbrB61 : HManAVStBetr = HEhtManAAbrV61
                    Case 62 : HManABruBetr = HEhtManAAbrB62 : HManAVStBetr = HEhtManAAbrV62
                    Case 63 : HManABruBetr = HEhtManAAbrB63 : HManAVStBetr = HEhtManAAbrV63
                    Case 64 : HManABruBetr = HEhtManAAbrB64 : HManAVStBetr = HEhtManAAbrV64
                    Case 65 : HManABruBetr = HEhtManAAbrB65 : HManAVStBetr = HEhtManAAbrV65
                    Case 66 : HManABruBetr = HEhtManAAbrB66 : HManAVStBetr = HEhtManAAbrV66
                    Case 67 : HManABruBetr = HEhtManAAbrB67 : HManAVStBetr = HEhtManAAbrV67
                    Case 68 : HManABruBetr = HEhtManAAbrB68 : HManAVStBetr = HEhtManAAbrV68
                    Case 69 : HManABruBetr = HEhtManAAbrB69 : HManAVStBetr = HEhtManAAbrV69
                    Case 70 : HManABruBetr = HEhtManAAbrB70 : HManAVStBetr = HEhtManAAbrV70
                    Case 71 : HManABruBetr = HEhtManAAbrB71 : HManAVStBetr = HEhtManAAbrV71
                    Case 72 : HManABruBetr = HEhtManAAbrB72 : HManAVStBetr = HEhtManAAbrV72
                    Case 73 : HManABruBetr = HEhtManAAbrB73 : HManAVStBetr = HEhtManAAbrV73
                    Case 74 : HManABruBetr = HEhtManAAbrB74 : HManAVStBetr = HEhtManAAbrV74
                    Case 75 : HManABruBetr = HEhtManAAbrB75 : HManAVStBetr = HEhtManAAbrV75
                    Case 76 : HManABruBetr = HEhtManAAbrB76 : HManAVStBetr = HEhtManAAbrV76
                    Case 77 : HManABruBetr = HEhtManAAbrB77 : HManAVStBetr = HEhtManAAbrV77
                    Case 78 : HManABruBetr = HEhtManAAbrB78 : HManAVStBetr = HEhtManAAbrV78
                    Case 79 : HManABruBetr = HEhtManAAbrB79 : HManAVStBetr = HEhtManAAbrV79
                    Case 80 : HManABruBetr = HEhtManAAbrB80 : HManAVStBetr = HEhtManAAbrV80
                    Case 81 : HManABruBetr = HEhtManAAbrB81 : HManAVStBetr = HEhtManAAbrV81
                    Case 82 : HManABruBetr = HEhtManAAbrB82 : HManAVStBetr = HEhtManAAbrV82
                    Case 83 : HManABruBetr = HEhtManAAbrB83 : HManAVStBetr = HEhtManAAbrV83
                    Case 84 : HManABruBetr = HEhtManAAbrB84 : HManAVStBetr = HEhtManAAbrV84
                    Case 85 : HManABruBetr = HEhtManAAbrB85 : HManAVStBetr = HEhtManAAbrV85
                    Case 86 : HManABruBetr = HEhtManAAbrB86 : HManAVStBetr = HEhtManAAbrV86
                    Case 87 : HManABruBetr = HEhtManAAbrB87 : HManAVStBetr = HEhtManAAbrV87
                    Case 88 : HManABruBetr = HEhtManAAbrB88 : HManAVStBetr = HEhtManAAbrV88
                    Case 89 : HManABruBetr = HEhtManAAbrB89 : HManAVStBetr = HEhtManAAbrV89
                    Case 90 : HManABruBetr = HEhtManAAbrB90 : HManAVStBetr = HEhtManAAbrV90
                    Case 91 : HManABruBetr = HEhtManAAbrB91 : HManAVStBetr = HEhtManAAbrV91
                    Case 92 : HManABruBetr = HEhtManAAbrB92 : HManAVStBetr = HEhtManAAbrV92
                    Case 93 : HManABruBetr = HEhtManAAbrB93 : HManAVStBetr = HEhtManAAbrV93
                    Case 94 : HManABruBetr = HEhtManAAbrB94 : HManAVStBetr = HEhtManAAbrV94
                    Case 95 : HManABruBetr = HEhtManAAbrB95 : HManAVStBetr = HEhtManAAbrV95
                    Case 96 : HManABruBetr = HEhtManAAbrB96 : HManAVStBetr = HEhtManAAbrV96
                    Case 97 : HManABruBetr = HEhtManAAbrB97 : HManAVStBetr = HEhtManAAbrV97
                    Case 98 : HManABruBetr = HEhtManAAbrB98 : HManAVStBetr = HEhtManAAbrV98
                    Case 99 : HManABruBetr = HEhtManAAbrB99 : HManAVStBetr = HEhtManAAbrV99
                End Select
                ' HSu2 sums the gross shares and HSu21 the VAT shares of the listed tenants;
                ' tenants outside the period add nothing because they were skipped before this
                ' point.
                HSu2 = HSu2 + HManABruBetr
                HSu21 = HSu21 + HManAVStBetr
150:
                ' Row layout: the item text is the empty marker, then Woh., Alpha-Code, the two
                ' names joined by one space, the gross and VAT shares formatted by FunNumDru72,
                ' then the ten hidden keys and the record number in the order the columns were
                ' created.
                LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                ' FunAnzEhtNr12 combines HEhtNr1 and HEhtNr2 into one string that is shown as Woh.
                ' and used again as the ascending key in column 10.
                HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                LVItemEhtNr.SubItems.Add(HZwStaEhtNr12SortAuf)
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                HNumD = HManABruBetr
                LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
                HNumD = HManAVStBetr
                LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
160:
                ' aufsteigend
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                HSortBetrAuf = HManABruBetr
                ' SubSortBetrAuf and SubSortBetrAb return their result in HSortBetrAusgabeStr, so
                ' each key is added right after its call, before the next call overwrites that
                ' field; the gross key goes in before the VAT key to match the column order.
                SubSortBetrAuf(HSortBetrAuf)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAuf = HManAVStBetr
                SubSortBetrAuf(HSortBetrAuf)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)
                LVItemEhtNr.SubItems.Add(HZwStaEhtNr12SortAuf)
170:
                ' absteigend
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                ' For the descending Woh. key both numbers are mirrored before formatting, so
                ' larger numbers give smaller keys: HEhtNr1 3 becomes 997 and 12 becomes 988,
                ' placing 12 ahead of 3 when the key is sorted ascending; HEhtNr2 is mirrored
                ' against 100 the same way.
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and leaves the
                ' descending key in HSortAlphaFeldAbAusgabe, so the input is set before each call
                ' and the output is read straight after it.
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortBetrAb = HManABruBetr
                SubSortBetrAb(HSortBetrAb)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HManAVStBetr
                SubSortBetrAb(HSortBetrAb)
                LVItemEhtNr.SubItems.Add(HSortBetrAusgabeStr)

                ' The record number in the last column ties the row to its tenant record and marks
                ' it as a tenant row; the totals row gets no number.
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)
            Next
200:
            ' Summenzeile: ihre Sortierschlüssel halten sie beim Sortieren am Ende
            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
            ' The totals row is colored Gainsboro with black text and shows the two share sums
            ' under Anteil and VSt.
            LVItemEhtNr.BackColor = Color.Gainsboro
            LVItemEhtNr.ForeColor = Color.Black
            LVItemEhtNr.SubItems.Add(vbNullString)
            LVItemEhtNr.SubItems.Add(vbNullString)
            LVItemEhtNr.SubItems.Add("Summe EUR")
            HNumD = HSu2
            LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSu21
            LVItemEhtNr.SubItems.Add(FunNumDru72(HNumD))
            For Z1 = 6 To 15
                LVItemEhtNr.SubItems.Add(HZwSortEndeString)
            Next
            ' Its last column stays empty, so selecting this row fails the numeric test in
            ' SubManAEingabeFelderFuellen and keeps the entry fields hidden.
            LVItemEhtNr.SubItems.Add(vbNullString)
210:
            HNumD = HSu1
            ' The three labels compare the account's expenses with what the tenants' shares
            ' already cover. Example: 1,200.00 spent and 950.00 shared gives a rest of 250.00, and
            ' shares above the expenses make HSu1 - HSu2 negative. The VAT sum HSu21 appears only
            ' in the totals row, and the sum label's prefix comes from HTextBkOderNk2St.
            LblManASu.Text = Space(1) & HTextBkOderNk2St & "-Summe EUR " & FunNumDru72(HNumD)
            HNumD = HSu2
            LblManABereits.Text = " bereits aufgeteilt EUR " & FunNumDru72(HNumD)
            HNumD = HSu1 - HSu2
            LblManARest.Text = " Rest EUR " & FunNumDru72(HNumD)
220:
            ' The new list is sorted ascending by Woh. through key column 10 and ▲ is appended to
            ' that header, so a first click on Woh. sorts descending.
            HSortSpalte = 10
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & "▲"

            Cursor = Cursors.Default

        Catch ex As Exception
            ' The wait cursor is reset in the error path as well, before the message appears and
            ' the program ends.
            Cursor = Cursors.Default
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewEhtNrFuellen !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' A tenant row is marked: shows the entry fields with its share. The totals row (no record
    ''' number) or no mark hides them.
    ''' </summary>
    Private Sub SubManAEingabeFelderFuellen()
160:
        Try
            ' Runs on every selection change of the tenant list; with nothing selected the fields
            ' are hidden.
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                SubManAEingabefelderFalse()
                Exit Sub
            End If
            LVItemEhtNr = ListViewEhtNr.SelectedItems(0)
            ' The last column holds the record number on tenant rows and is empty on the totals
            ' row, so a non-numeric value there hides the fields.
            If Not IsNumeric(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text) Then
                SubManAEingabefelderFalse()
                Exit Sub
            End If
170:
            LblManAAlphaCode.Visible = True
            LblManAAlphaCodeAnzeige.Visible = True
            LblManAAnteil.Visible = True
            LblManAVStBetr.Visible = True
            TxtManAEhtAnteil.Visible = True
            TxtManAEhtVStBetr.Visible = True
            ButtonManASp.Visible = True
            LblManASpHilfe.Visible = True

            ' The fields take the shown Alpha-Code and the shown gross and VAT shares with
            ' surrounding spaces trimmed; ZKeyPress is reset to 0 for the new row.
            LblManAAlphaCodeAnzeige.Text = LVItemEhtNr.SubItems(2).Text
            TxtManAEhtAnteil.Text = Trim(LVItemEhtNr.SubItems(4).Text)
            TxtManAEhtVStBetr.Text = Trim(LVItemEhtNr.SubItems(5).Text)
            ZKeyPress = 0
            ' Focus moves to the share field with its text selected, so typing replaces the shown
            ' amount.
            TxtManAEhtAnteil.Focus()
            TxtManAEhtAnteil.SelectAll()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubManAEingabeFelderFuellen !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Base state after the period changed: entry fields hidden, the sums without amounts and the
    ''' hint to rebuild the list.
    ''' </summary>
    Private Sub SubManAGrundst()
180:
        Try
            ' Called at form load before any list is filled and whenever the bis month changes;
            ' the labels lose their amounts until SubListViewEhtNrFuellen writes them again.
            SubManAEingabefelderFalse()
            LblManASu.Text = " NK / Bk-Summe "
            LblManABereits.Text = " bereits aufgeteilt"
            LblManARest.Text = " Rest "
            LblManAUeb2.Text = "Zum Start noch 'Anzeige neu' anklicken."

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubManAGrundst !" & vbNewLine &
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    'Ende und Eingabefelder
    '-------------------------------------------------------------------------------
    Private Sub MnuManAEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuManAEnde.Click
        ' Closes all files opened through FileOpen and this form without opening another one.
        FileClose()
        Close()
    End Sub

    Private Sub TxtManAEhtAnteil_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtAnteil.Leave
        ' Losing the focus also restores the normal color, in addition to the MouseLeave handler.
        TxtManAEhtAnteil.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtManAEhtVStBetr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtManAEhtVStBetr.Leave
        TxtManAEhtVStBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    '-------------------------------------------------------------------------------
    'Stammdaten
    '-------------------------------------------------------------------------------
    Private Sub MnuStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStObj.Click
        ' Each menu item below follows the same order: close all files, close this form, then show
        ' the chosen form.
        FileClose()
        Close()
        H5PObj1.Show()
    End Sub

    Private Sub MnuStVKto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Close()
        H5PVKto1.Show()
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        FileClose()
        Close()
        H5PEht1.Show()
    End Sub

    Private Sub MnuStAnw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Close()
        H5PAnw.Show()
    End Sub

    Private Sub MnuStAnz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStAnz.Click
        FileClose()
        Close()
        H5PAnzSt.Show()
    End Sub

    Private Sub MnuStTermigO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Close()
        H5PTermigO.Show()
    End Sub

    Private Sub MnuStWordgO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Close()
        H5PWordgO.Show()
    End Sub

    '-------------------------------------------------------------------------------
    'Buchungen
    '-------------------------------------------------------------------------------
    Private Sub MnuBuchZahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Close()
        H5PZahl.Show()
    End Sub

    Private Sub MnuBuchLoe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Close()
        H5PBuLoe.Show()
    End Sub

    '-------------------------------------------------------------------------------
    'Auswertungen
    '-------------------------------------------------------------------------------
    Private Sub MnuAusEinz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Close()
        H5PEinz.Show()
    End Sub

    Private Sub MnuAusObjAu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Close()
        H5PObjAu.Show()
    End Sub

    Private Sub MnuAusEinUeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Close()
        H5PEinUeb.Show()
    End Sub

    Private Sub MnuAusVorSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Close()
        H5PVorSt.Show()
    End Sub

    Private Sub MnuAusMWSt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Close()
        H5PMwSt.Show()
    End Sub

    '-------------------------------------------------------------------------------
    'Sicherung
    '-------------------------------------------------------------------------------
    Private Sub MnuSich_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub

    Private Sub MnuSichSich1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Close()
        H5PSich1.Show()
    End Sub

    Private Sub MnuSichSich2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Close()
        H5PSich2.Show()
    End Sub
End Class
