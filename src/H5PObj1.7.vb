' Shows and maintains the house (object) list on a form that mirrors the main form HausMStart,
' with three tabs of house master data. Load copies HausMStart's colours, sizes, menu captions,
' list columns, items and the first selected item into this form. FormClosing writes the list and
' its selection back to HausMStart, so deletions made here reach the main form. ZKeyPress counts
' edit keystrokes: KeyPress raises it, Load resets it, and FormClosing reads it to decide whether
' to offer saving. Load sets H1Durchl, and the next Activated clears it and builds all three tabs
' once.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs the tab set-up only on the first activation after Load, because Load sets H1Durchl and
    ''' this handler clears it. Later activations leave the chosen tab alone.
    ''' </summary>
    Private Sub H5PObj1_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Try

            If H1Durchl = False Then
                Exit Sub
            End If
            H1Durchl = False


            ' Selecting 2, then 1, then 0 fires SelectedIndexChanged each time, so every tab's
            ' build routine runs and tab 0 ends up shown. Hiding the control meanwhile keeps the
            ' intermediate tabs from appearing.
            TabControl.Visible = False
            TabControl.SelectedIndex = 2
            TabControl.SelectedIndex = 1
            TabControl.SelectedIndex = 0
            TabControl.Visible = True

        Catch excep As Exception
            ' Err.Erl gives the last numeric line label reached before the error, such as 12,
            ' which narrows where the failure happened. After the message, FileClose closes every
            ' open file and End stops the whole program, so no handler in this form recovers and
            ' continues.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Form.Activated !" & VB.ControlChars.CrLf _
            & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Files are closed before the save prompt. The list is copied back only when the close goes
    ''' ahead.
    ''' </summary>
    Private Sub H5PObj1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '*******************************************************************
        '* Beschreibung:    Untermenü Anzeige Haus-Nr.
        '*                  Formular-Closing
        '*
        '*******************************************************************
12:     Try
            FileClose()

            ' Any counted edit keystroke triggers the prompt. Yes saves through the save button's
            ' handler, No closes without saving.
            If ZKeyPress > 0 Then
                result = MsgBox("Soll der Bildschirm noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, HProgBez)
                If result = MsgBoxResult.Cancel Then
                    ' Cancel also resets the counter, so a second close attempt does not ask again
                    ' and closes without saving.
                    ZKeyPress = 0
                    eventArgs.Cancel = True
                    Exit Sub
                Else
                    If result = MsgBoxResult.Yes Then
                        ButtonObj1Sp_Click(Nothing, Nothing)
                    End If
                End If
            End If

            ' Haus-Stammdaten
200:        HausMStart.ListViewObjNr.Items.Clear()
            ' The main list is rebuilt from this form's list, so houses deleted here disappear
            ' there. Its sorter is removed first so the items keep the order they are added in.
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
            ' Starts at 1, so only the header text of columns 1 onward is copied back; column 0's
            ' header is left as it is.
            For Z1 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                HausMStart.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
            Next Z1

222:        For Z1 = 0 To ListViewObjNr.Items.Count - 1
                LVItemObjNr = ListViewObjNr.Items(Z1)
                ' The first subitem is the item's own text and becomes the new main-list item; the
                ' remaining columns are added as subitems below.
                HText1 = LVItemObjNr.SubItems.Item(0).Text
224:            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(HText1)
                ' Each item needs a subitem for every column. A shorter item makes Item(Z2) throw,
                ' and the handler then ends the program.
                For Z2 = 1 To ListViewObjNr.Columns.Count - 1
                    LVItemObjNr = ListViewObjNr.Items(Z1)
226:                HText1 = LVItemObjNr.SubItems.Item(Z2).Text
228:                HausMStart.LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
230:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Selection is carried over by index, which matches because the items were just
                ' added in the same order as this list.
                HausMStart.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
            Next

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".FormClosing !" & VB.ControlChars.CrLf _
            & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' KeyPreview, set in Load, lets this handler see keys typed into any control on the form.
    ''' </summary>
    Private Sub H5PObj1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '*******************************************************************
        '* Beschreibung:    Formular-KeyPress
        '*                  Hausdaten-Forms-Menü Aktivitäten steuern
        '*                  = Hinweis Sp. speichern
        '*                  = ZKeyPress > 0
        '*******************************************************************

12:     Try
            ' Any key hides the "saved" notice, since the screen may now differ from what was
            ' stored.
            LblObj1SpEnde.Visible = False
            ' Only characters from space to "z" count as edits. For example, "{" or an umlaut lies
            ' above "z" and is not counted.
            If eventArgs.KeyChar >= " " And eventArgs.KeyChar <= "z" Then
                ZKeyPress = ZKeyPress + 1
            End If


            Select Case Asc(eventArgs.KeyChar)

                Case 8 ' Rücktaste
                    ' Backspace changes text, so it counts as an edit even though it falls below
                    ' the printable range.
                    ZKeyPress = ZKeyPress + 1


                Case 27 ' Esc
                    ' Esc only acts while the list is expanded. It shrinks the list back and
                    ' scrolls the selected house into view; otherwise the key falls through
                    ' unchanged.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein

                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor

                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                            If Not HListViewObjNrIndex < 0 Then
312:                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If

                        ' Exit Sub here only skips the rest of the Select, since nothing follows
                        ' it.
                        Exit Sub
                    End If
                Case 13 ' Enter-Taste
                    ' Enter is swallowed and turned into Tab, so it moves focus to the next field
                    ' instead of reaching the focused control.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True

                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select


        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Form.KeyPress !" & VB.ControlChars.CrLf _
            & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Load has to finish before the first Activated, because Activated relies on the H1Durchl flag
    ''' set here.
    ''' </summary>
    Private Sub H5PObj1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
80:     Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor

100:        Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            ' Places the form at the top-left corner with the main form's size.
            Me.SetBounds(0, 0, Me.Width, Me.Height)

            Me.KeyPreview = True

            SubBsFelderAkt()
            ' Menu captions are taken from the main form, so both forms always show the same
            ' wording.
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
            MenuStrip1.BackColor = HausMStart.MenuStrip1.BackColor

            MenuStrip2.Left = HausMStart.MenuStrip2.Left
            MenuStrip2.Top = HausMStart.MenuStrip2.Top
            MenuStrip2.Height = HausMStart.MenuStrip2.Height
            MenuStrip2.Width = HausMStart.MenuStrip2.Width
            MenuStrip2.BackColor = MenuStrip1.BackColor


            ' HProgBez becomes the title of every message box on this form, as well as part of the
            ' window text.
            HProgBez = "HausM.3.0 " & HausMStart.MnuStObj.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = HausMStart.Icon

            '###########################################################################


            MnuSt.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor


            '########################################################################
            ' Listview-Liste Haus-Nr. - Objekt-Nummernliste
            '*** 

            HListViewObjNrHoeheVoll = HH300
            ' The list starts at its small height. Esc in KeyPress switches between these two
            ' heights, and the full height is tested there.
            HListViewObjNrHoeheKlein = HH75 + HH24
            HListViewObjNrMaxAnz = 3
            'Liste 
            ListViewObjNr.Left = 0
            ' The list sits directly under MenuStrip2, with a gap of HH3.
            ListViewObjNr.Top = MenuStrip2.Top + MenuStrip2.Height + HH3

            ListViewObjNr.Height = HListViewObjNrHoeheKlein

            ListViewObjNr.Width = MenuStrip2.Width

            'Objekt-Liste aufklappen -  schließen
            LblListViewObjNrHilfe.Left = ListViewObjNr.Left + ListViewObjNr.Width - HW33
            ' The expand/collapse label sits at the list's top right corner, HW33 in from the
            ' right edge, and is brought in front of the list.
            LblListViewObjNrHilfe.Top = ListViewObjNr.Top
            LblListViewObjNrHilfe.Height = HH21
            LblListViewObjNrHilfe.Width = HW18
            LblListViewObjNrHilfe.BringToFront()

            '########################################################################
            ' TabControl
            ' Objekt-Stammdaten 
            TabControl.Left = 0
            ' The tab control is placed below the list at its small height, with a gap of HH6.
            TabControl.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            TabControl.Height = HH450 + HW24 + HW3
            TabControl.Width = MenuStrip2.Width
            TabControl.BackColor = HausMStart.BackColor
            TabControl.ForeColor = HausMStart.ForeColor
            TabPage0.BackColor = HausMStart.BackColor
            TabPage1.BackColor = HausMStart.BackColor
            TabPage2.BackColor = HausMStart.BackColor
            ' Setting this flag makes the next Activated build all three tabs.
            H1Durchl = True


            '**************************************
            '  Vorbereitung der  Funktionstasten
            ButtonObj1Abbruch.Left = HW9
            ' Both buttons share one row under the tab control. The save button uses the cancel
            ' button's height and width.
            ButtonObj1Abbruch.Top = TabControl.Top + TabControl.Height + HH3
            ButtonObj1Abbruch.Height = HH30
            ButtonObj1Abbruch.Width = HW200


            ButtonObj1Sp.Left = HW290 + HW6
            ButtonObj1Sp.Top = ButtonObj1Abbruch.Top
            ButtonObj1Sp.Height = ButtonObj1Abbruch.Height
            ButtonObj1Sp.Width = ButtonObj1Abbruch.Width
            ' Resets the edit counter so filling the form is not treated as unsaved input.
            ZKeyPress = 0

            ' Obj1 Eigentümerdaten
            LblObj1SpEnde.Left = ButtonObj1Sp.Left + ButtonObj1Sp.Width + HW18
            LblObj1SpEnde.Top = ButtonObj1Sp.Top
            LblObj1SpEnde.Height = ButtonObj1Sp.Height
            LblObj1SpEnde.Width = HW360

            LblObj1SpEnde.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblObj1SpEnde.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            ' The "saved" label stays hidden until a save shows it, and KeyPress hides it again.
            LblObj1SpEnde.Visible = False

150:        ListViewObjNr.Columns.Clear()
            ' The list is emptied and its sorter removed, so the copied items keep the main list's
            ' order.
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing

            ' Haus-Stammdaten
160:        For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ' Columns are copied with text, width and alignment. This is unlike FormClosing,
                ' which copies back only header text.
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1

            ' With no houses stored, only house entry is allowed. Load jumps straight to
            ' SubObj1Erf and skips copying items, though H1Durchl is already set.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Information, HProgBez)
                SubObj1Erf()
                Exit Sub
            End If
170:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
172:            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
174:            HText1 = HausMStart.LVItemObjNr.SubItems.Item(0).Text
176:            LVItemObjNr = ListViewObjNr.Items.Add(HText1)
178:            For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
180:                HText1 = HausMStart.LVItemObjNr.SubItems.Item(Z2).Text
182:                LVItemObjNr.SubItems.Add(HText1)
                Next Z2
            Next Z1
220:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' Only the first selected item of the main list is carried over, because of Exit
                ' For. FormClosing, in contrast, writes back every selected item.
                If HausMStart.ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Selected = True
                    Exit For
                End If
            Next Z1

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Load, Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    Public Sub MnuObj1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1Ende.Click
        '*******************************************************************
        '* Beschreibung:    Untermenü Haus-Nr. Formular-Close
        '*
        '*******************************************************************
        FileClose()
        ' Closing runs FormClosing, which offers saving and copies the list back to the main form.
        Me.Close()
    End Sub
    Public Sub MnuObj1Erf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1Erf.Click
        '*******************************************************************
        '* Beschreibung:    Untermenü Haus-Nr. Ändern-Ergänzen
        '*
        '*                  (6.4.2) Obj1Tab0 Formular-Dimension
        '*******************************************************************
        SubObj1Erf()
    End Sub
    Public Sub MnuObj1Loe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1Loe.Click
        '*******************************************************************
        '* Beschreibung:    Untermenü Anzeige Haus-Nr.
        '*                  Löschen
        '*******************************************************************

        Try

            ' Nothing happens without a selection, so the loop below always has at least one
            ' house.
            If ListViewObjNr.Items.Count = 0 Or ListViewObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If


            ' Alle Hausdaten löchen
10:         For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' The house number comes from the second column. A non-numeric value makes CShort
                ' throw and ends the program through the handler.
                H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)

                ' Only numbers from 1 to 999 are accepted. Any other value stops the whole
                ' deletion before anything is changed.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' Obj- Stammdaten lesen
                SubObjOpen()
                ' The house record is read and its file closed before the tabs are filled, so the
                ' user can see the house while confirming.
                SubObjGetH()
                FileClose(DNr6Obj)
                SubObj1Tab2Fuellen()
                SubObj1Tab1Fuellen()
                SubObj1Tab0Fuellen()
                TabControl.SelectedIndex = 0

                ' Obj- Löschabfrage
20:             If MsgBox("Mit dem Löschbefehl werden alle Daten und Buchungen des Hauses gelöscht!" & VbCrLf &
                          "Eine Wiederherstellung der Daten ist mit dem Programm '" & MnuSich.Text & "/" & MnuSichSich2.Text & "' möglich." & vbCrLf &
                          vbCrLf & "Haus Nr. " & CStr(H6ObjNr) & " löschen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                          HProgBez) =
                    MsgBoxResult.No Then
                    ' Answering No leaves the payment file and the house files untouched.
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                ' Counts the payment records changed, which decides below whether the payment file
                ' is rebuilt.
                HZalGeloescht = 0

                ' alle Zahlungsdaten zum Löschen vormerken SKZ = H
                SubZalOpen()

                ' Payment records are 500 bytes each, so the record count is the file length
                ' divided by 500. Int drops any trailing partial record; for example, 25,000 bytes
                ' gives records 1 to 50.
                IndZalEnd = CInt(Int(FileLen(HausMDatenLw & "H6DZALM") / 500))

                For IndZalAnf = 1 To IndZalEnd
40:                 HZalSatzNr = IndZalAnf
                    SubZalGetH()
                    ' Records of other houses are skipped.
                    If Not HZalObjNr = H6ObjNr Then
                        GoTo nextIndZalAnf
                    End If
                    ' Objektnummer = zu löschende Objekt
                    If HZalSKZ = "ZAL60" Then
                        GoTo nextIndZalAnf
                    End If
                    ' SubZalForm and SubZalPutH write the record back at HZalSatzNr, which the
                    ' section comment above describes as marking it for deletion.
                    SubZalForm()
                    SubZalPutH()
                    HZalGeloescht = HZalGeloescht + 1
nextIndZalAnf:
                Next IndZalAnf

                ' The payment file is closed before the rebuild, since SubZalNeueH6DZalDatei works
                ' on the same file.
                FileClose(DNr6Zal)

50:             Me.Cursor = Cursors.Default
                ' The payment file is rebuilt only if at least one record was marked, so a house
                ' with no payments leaves it untouched.
                If HZalGeloescht > 0 Then
                    SubZalNeueH6DZalDatei()
                End If

                HDatei1 = H6ObjNr
                ' FunDatei6Name turns the house number into the base name of the house's own
                ' files. Both file kinds below share that name.
                HDatei36 = FunDatei6Name(HDatei1)
                ' löschen der Objektbuchungen
                System.IO.File.Delete(HausMDatenLw & HDatei36 & "OBT")
                ' Objektmieter-Dateien löschen
100:            HFileInfo = New System.IO.FileInfo(HausMDatenLw & HDatei36 & "EHT")
                ' The tenant file is removed only if it exists, since a house need not have one.
                If HFileInfo.Exists Then
                    System.IO.File.Delete(HausMDatenLw & HDatei36 & "EHT")
                End If
            Next LVItemObjNr


            '********************************************************************************
            ' Löschen Objektdatensatz
            For Z1 = 0 To ListViewObjNr.Items.Count - 1
                ' Removes the first selected item only and stops. This runs once, after all
                ' selected houses have been processed.
                If ListViewObjNr.Items(Z1).Selected = True Then
                    ListViewObjNr.Items(Z1).Remove()
                    Exit For
                End If
            Next Z1


            ' Reports the number from the last house processed in the loop.
            MsgBox("Haus Nr. " & CStr(H6ObjNr) & " ist gelöscht !", MsgBoxStyle.Information, HProgBez)
            TabControl.SelectedIndex = 0

            ' Restliste noch da ?
            If ListViewObjNr.Items.Count = 0 Then

                ' When the last house is gone, the user is sent straight to house entry, as in
                ' Load.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Exclamation, HProgBez)
                SubObj1Erf()
                Exit Sub
            End If

            ' Selects the first remaining house, so a selection exists again after the deletion.
            ListViewObjNr.Items(0).Selected = True
        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuObj1Loe, Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Each tab change rebuilds that tab's controls. Activated relies on this to build all three
    ''' tabs once.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabControl.SelectedIndexChanged
        '*******************************************************************
        '* Beschreibung:    Obj1 Form-Komponenten aufbauen
        '*******************************************************************

        Select Case TabControl.SelectedIndex
            Case 0 ' Stammdaten Kontakt
                SubObj1Tab0Aufbau()
            Case 1 ' Bankdaten
                SubObj1Tab1Aufbau()
            Case 2 ' Verwalter
                SubObj1Tab2Aufbau()
        End Select


    End Sub

    '********************************************************
    '* Objekt1 Stammdaten Text-Felder
    '* Ansprechperson
    '********************************************************
    Private Sub TxtObj1Tab0Bem1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Bem1.Enter

        ' On entering a field, it takes the highlight colour and surrounding spaces are trimmed.
        TxtObj1Tab0Bem1.BackColor = HausMStart.LblColorEnter.BackColor
        TxtObj1Tab0Bem1.Text = VB.Trim(TxtObj1Tab0Bem1.Text)
    End Sub

    '*********************************************************
    '* Objekt1 Kontakt Text-Felder
    '* nach Kontakt
    '*********************************************************
    Private Sub TxtObj1Tab0Bem2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Bem2.Enter

        TxtObj1Tab0Bem2.BackColor = HausMStart.LblColorEnter.BackColor
        TxtObj1Tab0Bem2.Text = VB.Trim(TxtObj1Tab0Bem2.Text)

    End Sub
    '*********************************************************
    '* Objekt1 Kontakt Text-Felder
    '* nach Kontakt
    '*********************************************************
    Private Sub TxtObj1Tab0Bem3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Bem3.Enter

        TxtObj1Tab0Bem3.BackColor = HausMStart.LblColorEnter.BackColor
        TxtObj1Tab0Bem3.Text = VB.Trim(TxtObj1Tab0Bem3.Text)

    End Sub

    '********************************************************
    '* Objekt1 Stammdaten Kontakt-Text-Felder
    '* ENTER-Felder
    '********************************************************
    Private Sub TxtObj1Tab0Eigen1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Eigen1.Enter

        TxtObj1Tab0Eigen1.Text = VB.Trim(TxtObj1Tab0Eigen1.Text)
        TxtObj1Tab0Eigen1.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtObj1Tab0Eigen2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0Eigen2.Enter

        TxtObj1Tab0Eigen2.Text = VB.Trim(TxtObj1Tab0Eigen2.Text)
        TxtObj1Tab0Eigen2.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub
    Private Sub TxtObj1Tab0EigenLand_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenLand.Enter
        TxtObj1Tab0EigenLand.BackColor = HausMStart.LblColorEnter.BackColor
        ' The country field is trimmed on entry, like the other fields.
        TxtObj1Tab0EigenLand.Text = Trim(TxtObj1Tab0EigenLand.Text)
    End Sub
    Private Sub TxtObj1Tab0EigenLand_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenLand.Leave

        ' The country field is the only one here with a Leave handler. It restores the normal
        ' colour and stores the text in upper case.
        TxtObj1Tab0EigenLand.BackColor = HausMStart.LblColorLeave.BackColor
        TxtObj1Tab0EigenLand.Text = UCase(TxtObj1Tab0EigenLand.Text)

    End Sub
    Private Sub TxtObj1Tab0EigenOrt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtObj1Tab0EigenOrt.Enter

        ' The place field is trimmed on entry, and then it gets the highlight colour.
        TxtObj1Tab0EigenOrt.Text = VB.Trim(TxtObj1Tab0EigenOrt.Text)
        TxtObj1Tab0EigenOrt.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

End Class
