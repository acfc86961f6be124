' Keeps a local copy of the object-number list shown on HausMStart. SubListViewObjNrFuellen copies
' its columns, rows and first selected row into ListViewObjNr, and FormClosing writes the rows,
' column captions and selection back to HausMStart. The KeyPress handler collapses the expanded
' list on ESC and turns ENTER into TAB. SubBsFelderAkt applies the fonts held by labels on
' HausMStart to this form's controls. Any exception in the handlers is reported through
' SubFehlerMeldung, open files are closed and End terminates the program.
Imports System.windows.forms

Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

    Public WithEvents MnuDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
#End Region

    ''' <summary>
    ''' On close, this list replaces the rows of HausMStart.ListViewObjNr, so the rows and selection
    ''' last shown here are what the main form keeps; there, column widths stay and only captions
    ''' are overwritten.
    ''' </summary>
    Private Sub H5PEinUeb_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            'Initialisierungen
160:        FileClose()
            Me.Cursor = Cursors.Default
            '--HM30Main-ListViewObjNr
200:        HausMStart.ListViewObjNr.Items.Clear()
            ' With the sorter removed, rows are appended in the same order as here, so the
            ' index-based selection copy below addresses matching rows.
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
            ' This requires HausMStart to have at least as many columns as this list; otherwise
            ' Columns(Z1) throws and the error path ends the program.
            For Z1 = 0 To ListViewObjNr.Columns.Count - 1
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next
222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                HText1 = LVItemObjNr.SubItems(0).Text
224:            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
                ' Sub-items start at column 1, because column 0 is the item text already added
                ' from SubItems(0).
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems(Z2).Text
228:                HausMStart.LVItemObjNr.SubItems.Add(HText1)
                Next
            Next
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Selection is carried over by index, which only matches because both lists hold
                ' the same rows in the same order.
                HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
            Next
            '--
            Exit Sub
        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed before the error, e.g. 226 if
            ' reading a sub-item failed.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PEinUeb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:    Try
            Select Case Asc(eventArgs.KeyChar)
                Case 27 'ESC
                    ' ESC acts only while the list is at full height: it shrinks the list, gives
                    ' it the leave colour and scrolls the selected row into view; at small height
                    ' the key does nothing.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If

                Case 13 'ENTER
                    ' Clearing the key and sending TAB makes ENTER move focus to the next control.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
                Case Else
            End Select
            '-- 
            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '*************************************************
    Private Sub SubBsFelderAkt()

        'Routine aktualisiert Bildschirmfelder
AB000:
        ' Menus take the font of LblBsFontMenus and every field control that of LblBsFontFelder,
        ' both labels on HausMStart.
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        LblUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        'Case Ansicht
        LblDatumVon.Font = HausMStart.LblBsFontFelder.Font
        DTPDatumVon.Font = HausMStart.LblBsFontFelder.Font
        LblDatumBis.Font = HausMStart.LblBsFontFelder.Font
        DTPDatumBis.Font = HausMStart.LblBsFontFelder.Font
        ButtonAnzNeuDatum.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
        ListViewUSt.Font = HausMStart.LblBsFontFelder.Font

A999:
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch, columns included, so repeated calls never duplicate rows or
    ''' columns.
    ''' </summary>
    Private Sub SubListViewObjNrFuellen()
        Try
100:        'ListViewObjNr laden - aus Form HausMStart
110:        ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing

115:        For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1 Step 1
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next

            ' With no rows on HausMStart, only the columns are built and the user is told to enter
            ' a house first; no selection is made.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
180:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Item(Z1)
                HText1 = HausMStart.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    HText1 = HausMStart.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next
            Next

            'Aufruf beim Laden des Hauptformulars
220:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' Only the first selected row of HausMStart is carried over, by the same index,
                ' which is valid because rows were added in the same order.
                If HausMStart.ListViewObjNr.Items.Item(Z1).Selected = True Then
                    ListViewObjNr.Items.Item(Z1).Selected = True
                    Exit For
                End If
            Next

            'TopItem
            If ListViewObjNr.SelectedItems.Count > 0 Then
310:            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                If HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                End If
            End If

            '--
            Exit Sub
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
