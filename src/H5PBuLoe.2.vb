Partial Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    Private Sub SubBsFelderAkt() 'Subprogramm: Baustein-Einstellungen im ListView aktualisieren
        ' Fonts are taken from the labels on the main window that hold the user's font choice.
        MenuStrip1.Font = My.Forms.HausMStart.LblBsFontMenus.Font 'Menü-Schriftart für die Menüleiste aktualisieren
        MenuStrip2.Font = My.Forms.HausMStart.LblBsFontMenus.Font 'Menü-Schriftart für die Menüleiste aktualisieren
        LblBuLoeUeb1.Font = My.Forms.HausMStart.LblBsFontFelder.Font 'Schriftart für Überschriften-Label aktualisieren
        ListViewObjNr.Font = My.Forms.HausMStart.LblBsFontFelder.Font 'Schriftart für die Listview-Felder aktualisieren
        ListViewEhtNr.Font = My.Forms.HausMStart.LblBsFontFelder.Font 'Schriftart für die Listview-Felder aktualisieren
        GroupBuLoe1.Font = My.Forms.HausMStart.LblBsFontFelder.Font
        LblBuLoeAnzahl.Font = My.Forms.HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = My.Forms.HausMStart.LblBsFontFelder.Font
    End Sub 'BsFelderAkt
    Private Sub SubListViewObjNrFuellen()
        'Datum letzte Änderung 17.12.2009
        'SubProgramm: Spaltenüberschriften und Items für das listviewObjNr aufbereiten

        Try

110:
            ListViewObjNr.Columns.Clear() '     kostet 0,0816 sec CPU-Zeit
            ListViewObjNr.Items.Clear() 'nötig, sonst doppelte Einträge !
            ' The sorter is removed before filling so rows keep the main window's order; row Z1
            ' here must be the same building as row Z1 there, which the selection copies rely on.
            ListViewObjNr.ListViewItemSorter = Nothing

115:
            For Z1 = 0 To My.Forms.HausMStart.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(My.Forms.HausMStart.ListViewObjNr.Columns(Z1).Text, _
                        My.Forms.HausMStart.ListViewObjNr.Columns(Z1).Width, _
                        My.Forms.HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next

125:
            For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0 'nicht benötigte Spalten unsichtbar machen
            Next
            ' Needs at least three columns, otherwise Columns(2) throws.
            ListViewObjNr.Columns(2).Width = ListViewObjNr.Width - HW81

            ' With no buildings the columns are still copied but no rows are added.
            If My.Forms.HausMStart.ListViewObjNr.Items.Count = 0 Then 'kein Haus-Datensatz vorhanden
                HText1 = "Noch kein Haus gespeichert !" & vbCrLf & "nur Programmaufruf  >" & MnuStObj.Text & "<  zugelassen !"
                MsgBox(HText1, MsgBoxStyle.Information, HProgBez)
                GoTo SubEndeListViewObjNr 'Ende Bearbeitung Subprogramm
            End If

180:
            For Z1 = 0 To My.Forms.HausMStart.ListViewObjNr.Items.Count - 1

                My.Forms.HausMStart.LVItemObjNr = My.Forms.HausMStart.ListViewObjNr.Items(Z1)
                HText1 = My.Forms.HausMStart.LVItemObjNr.SubItems(0).Text

                LVItemObjNr = ListViewObjNr.Items.Add(HText1) 'Spalte 0 und Spalte 1

                ' Each source row must have a subitem for every column, otherwise this throws.
                For Z2 = 1 To My.Forms.HausMStart.ListViewObjNr.Columns.Count - 1
                    HText1 = My.Forms.HausMStart.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next

            Next

220:
            ' Only the first selected building is mirrored.
            For Z1 = 0 To My.Forms.HausMStart.ListViewObjNr.Items.Count - 1

                If My.Forms.HausMStart.ListViewObjNr.Items(Z1).Selected Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If

            Next

310:
            'für die Anzeigedaten des Reiters vor dem Start des Bat-Programms für den letzten Aufruf
            If ListViewObjNr.SelectedIndices.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
            Else
                HListViewObjNrIndex = -1
            End If

            If HListViewObjNrIndex >= 0 Then 'Wenn "-1": Es ist nichts ausgewählt.
312:
                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
            End If

SubEndeListViewObjNr:

        Catch ex As Exception

            ' Err.Erl reports the last numeric label passed (110, 115, 125 ...), which tells which
            ' step failed.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' After any error all files are closed and the program ends.
            FileClose()
            End

        End Try

    End Sub
    Private Sub SubListViewEhtNrFuellen()
        'Datum letzte Änderung 17.12.2009
        'SubProgramm: Spaltenüberschriften und Columns für das listviewEhtNr aufbereiten

        Dim HsInt As Int32 'Int32 in C-Sharp=Int

30:
        Try

            ListViewEhtNr.Columns.Clear() 'kostet 0,0816 sec CPU-Zeit 'nötig, sonst doppelte Einträge !
            ListViewEhtNr.Columns.Add(Nothing, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Mieter", HW330, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW126, HorizontalAlignment.Left)
            ' Hidden columns 5 to 9 hold, in order, the reversed unit number, the sort keys for
            ' alpha code, tenant and location, and the file record number.
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)
            ListViewEhtNr.Columns.Add(Nothing, 0)

            ListViewEhtNr.Items.Clear() 'nötig, sonst doppelte Einträge !

            SubEhtOpen() 'Eht-Datei Öffnen

            'Wieviel Datensätze besitzt diese Datei ?
            HsInt = CInt(Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000))
            ' Each record takes 10000 bytes and Int drops any partial tail, so a 50000-byte file
            ' gives 5 records and a 0-byte file gives 0.
            HEhtSatzAnz = HsInt 'Integer
            FileClose(DNr6Eht)

            ' Zero records means nothing is read; the columns stay set up and the list stays
            ' empty.
            If HEhtSatzAnz = 0 Then GoTo SubEndeEhtNr1 'Anzahl Sätze  = 0: in Sub SubEhtOpen wurde die Datei neu angelegt.

            Me.Cursor = Cursors.WaitCursor
            ListViewEhtNr.ListViewItemSorter = Nothing

120:
            For IndEhtAnf = 1 To HEhtSatzAnz
                'For... Next ist schneller wie "Do while i < HEhtSatzAnz"
                HEhtSatzNr = IndEhtAnf 'Satz-Nummer, nicht zu verwechseln mit der Eht-Nummer, siehe auch SubEhtNrPruef
                ' The file is opened and closed around each single record read.
                SubEhtOpen()
                SubEhtGetH() 'liest den Eht-Stamm 1 Satz in die Eingabefelder
                FileClose(DNr6Eht)

                ' Only records of type "EHT61" become rows, so the row count can be below
                ' HEhtSatzAnz.
                If HEhtSKZ = "EHT61" Then 'Eht-Stammdaten

170:
                    LVItemEhtNr = ListViewEhtNr.Items.Add(CStr(Nothing)) 'Fehler wenn Add() auf ListView.SubItem gemacht werden soll
                    HFunAnz1 = HEhtNr1 : HFunAnz2 = HEhtNr2
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                    LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                    'Nummer-Rückwärts
                    HFunAnz1 = 1000 - HEhtNr1 : HFunAnz2 = 100 - HEhtNr2
                    ' Reversed number for descending order under an ascending sort, e.g. unit 5/3
                    ' becomes 995/97.
                    LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))

                    HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                    SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    'für Lage gibt es noch keine Druck-Sort-Vorschrift
                    HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                    SubSortAlphaFeldAb()
                    LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                    ' This is the record position in the file (1-based), not the unit number.
                    LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString) 'Datensatz-Nummer

                End If

            Next

            '---------------------------------------------------------------------------------------------------------
            HSortSpalte = 1 : ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & "▲"

190:
            ' Strips a trailing ▲ or ▼ from every header except column 0, including the one just
            ' added, so after the next step column 1 carries exactly one marker.
            For Z1 = 1 To ListViewEhtNr.Columns.Count - 1
                HText1 = ListViewEhtNr.Columns(Z1).Text
                If Strings.Right(HText1, 1) = "▲" Or Strings.Right(HText1, 1) = "▼" Then
                    HText1 = Strings.Left(HText1, Len(HText1) - 1)
                    ListViewEhtNr.Columns(Z1).Text = HText1
                End If
            Next

            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & "▲"

            Me.Cursor = Cursors.Default

SubEndeEhtNr1:

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub
 #Region " H5PBuLoe.VB    Form Activate + LöschsatzDatei "
    Private Sub H5PBuLoe_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Datum letzte Änderung 18.11.2009
        'SubProgramm: Spaltenüberschriften und Items für das listviewObjNr aufbereiten

        Try

            'wird beim verlassen der Form aktualisiert
            If HZalGeloescht > 0 Then 'primär Obj-Nr gelöscht wird, werden alle Eht-Nr-Datensätze gelöscht
                ' The deletion-record file is only refreshed when something was deleted in this
                ' form.
                SubZalNeueH6DZalDatei() 'Löschsatzdatei initialisieren, aktualisieren und Anzahl anzeigen
            End If
            ' Closes every open file, not just one channel.
            FileClose()

            Me.Cursor = Cursors.Default

200:
            ' The main list is cleared and its sorter removed so the rows added next keep this
            ' form's order and indices.
            My.Forms.HausMStart.ListViewObjNr.Items.Clear()
            My.Forms.HausMStart.ListViewObjNr.ListViewItemSorter = Nothing

            ' Header texts go back including any ▲ or ▼ marker; the main list needs at least as
            ' many columns as this one.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                My.Forms.HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next

222:
            For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text

224:
                'Obj-Nr-Spalte der ListView wird aktualisiert
                My.Forms.HausMStart.LVItemObjNr = My.Forms.HausMStart.ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:
                    HText1 = LVItemObjNr.SubItems(Z2).Text
228:
                    My.Forms.HausMStart.LVItemObjNr.SubItems.Add(HText1)
                Next
            Next

230:
            ' Every selected building is marked by index, which relies on both lists having the
            ' same row order.
            For Each LVItemObjNr In ListViewObjNr.SelectedItems 'alle ausgewählten Labels markiert
                My.Forms.HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub
 #End Region
End Class
