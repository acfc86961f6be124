' Fills this form's object-number list view with a copy of the columns and rows of the start
' form's list view, and carries over its first selected row. It also sets menu and field fonts
' from font labels on the start form, and handles Escape and Enter at form level. Each Try block
' reports failures with the last numeric label reached, shows them through
' H5PALLG2.SubFehlerMeldung, closes all open files and ends the program.
Option Strict Off
Option Explicit On

Partial Friend Class H5PJourHaus
    Inherits System.Windows.Forms.Form

#Region "01 Allgemein"

#Region "Sub-Prozeduren"

#Region "Private Sub"
    Private Sub SubListViewObjNrFuellen()

        Try

110:
            ' The sorter is removed before filling so rows stay in source order. The selection
            ' copy below depends on matching row indexes in both lists.
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing

115:
            ' Each column copies its text, width and alignment from the start form's list view.
            For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, _
                                       HausMStart.ListViewObjNr.Columns(Z1).Width, _
                                       HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1

125:
            ' Columns from index 3 onward are hidden with width 0. Only the first three columns
            ' stay visible, and the third is widened to HW350.
            For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0
            Next Z1
            ListViewObjNr.Columns(2).Width = HW350

            ' With no saved house, the columns are already built but no rows are added, and a
            ' message says that only house entry is allowed.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                             "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & _
                             " Häuser bearbeiten / Haus erfassen<  zugelassen !", _
                      MsgBoxStyle.OkOnly + vbInformation, HProgBez)

                Exit Sub
            End If

180:
            ' Each source row becomes one new row: subitem 0 is the row text, and subitems 1 up to
            ' the last column are appended in order.
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Item(Z1)
                HText1 = HausMStart.LVItemObjNr.SubItems(0).Text

                LVItemObjNr = ListViewObjNr.Items.Add(HText1)
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    HText1 = HausMStart.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1


220:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' Only the first selected source row is mirrored, at the same index, for example
                ' source row 4 selects row 4 here.
                If HausMStart.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1

            ' Scrolls the mirrored selection into view.
            If ListViewObjNr.SelectedItems.Count > 0 Then    'wenn ein Eintrag gewählt wurde
310:            HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)

                If HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            End If

            Exit Sub

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & _
                              ".SubListViewObjNrFuellen !" & _
                              vbNewLine & "Fehlerzeile = " & Err.Erl()
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub

#End Region

#Region "Friend Sub"

    Private Sub SubBsFelderAkt()

        ' Menus take the start form's menu font, and every other control takes its field font.
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font

        MnuJourHausLoe.Font = HausMStart.LblBsFontMenus.Font

        LblJourHausUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        LblJourHausVon.Font = HausMStart.LblBsFontFelder.Font
        DTPJourHausVon.Font = HausMStart.LblBsFontFelder.Font
        LblJourHausBis.Font = HausMStart.LblBsFontFelder.Font
        DTPJourHausBis.Font = HausMStart.LblBsFontFelder.Font
        ButtonJourHausAnzNeu.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
        LblJourHausAnzahl.Font = HausMStart.LblBsFontFelder.Font
        LblJourHausVorVonDatum.Font = HausMStart.LblBsFontFelder.Font
        LblJourHausNachBisDatum.Font = HausMStart.LblBsFontFelder.Font

    End Sub

#End Region

#End Region

#End Region

    Private Sub H5PJourHaus_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try

111:        Select Case Asc(eventArgs.KeyChar)

                ' Asc of the key character is compared with Keys values, because Escape (27) and
                ' Enter (13) share those codes.
                Case Keys.Escape        '27 = Esc

                    ' Escape acts only while the list is at full height: it shrinks the list, sets
                    ' the leave colour and keeps the selected row visible. At small height, Escape
                    ' does nothing here.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height() = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

                        If ListViewObjNr.SelectedItems.Count > 0 Then    'wenn ein Eintrag gewählt wurde
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)

                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If

                        Exit Sub
                    End If

                Case Keys.Enter         '13 = Enter
                    ' Clearing the character and marking it handled suppresses the beep, and the
                    ' sent TAB moves focus to the next control.
                    eventArgs.KeyChar = ChrW(0)    'Ton bei Return ausschalten
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")   'Return = Tab

            End Select


        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & _
                              ".Form.KeyPress !" & _
                              vbNewLine & "Fehlerzeile = " & Err.Erl()
            H5PALLG2.SubFehlerMeldung()
            ' FileClose with no arguments closes all open files before End stops the program.
            FileClose()
            End

        End Try
    End Sub

End Class
