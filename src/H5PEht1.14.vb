Option Strict Off
Option Explicit On

Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    Private Sub H5PEht1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
80:     Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor

100:        Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            Me.SetBounds(0, 0, Me.Width, Me.Height)

            ' KeyPreview lets the form's KeyPress handler count the edits before the focused
            ' control sees the key.
            Me.KeyPreview = True

            SubBsFelderAkt()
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

            ' HProgBez is the caption of this form's message boxes, so it is set before any of
            ' them can appear.
            HProgBez = "HausM.3.0 " & HausMStart.MnuStEht.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = HausMStart.Icon

            MnuSt.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

            '########################################################################
            ' Listview-Liste Haus-Nr. links, Mieter-Liste rechts daneben
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH75 + HH24
            HListViewObjNrMaxAnz = 3
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = MenuStrip2.Top + MenuStrip2.Height + HH3
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = HW440

            LblListViewObjNrHilfe.Left = ListViewObjNr.Left + ListViewObjNr.Width
            LblListViewObjNrHilfe.Top = ListViewObjNr.Top
            LblListViewObjNrHilfe.Height = HH21
            LblListViewObjNrHilfe.Width = HW18

            HListViewEhtNrHoeheVoll = HH300
            HListViewEhtNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewEhtNrMaxAnz = HListViewObjNrMaxAnz
            ListViewEhtNr.Left = LblListViewObjNrHilfe.Left + LblListViewObjNrHilfe.Width + HW9
            ListViewEhtNr.Top = ListViewObjNr.Top
            ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
            ListViewEhtNr.Width = MenuStrip2.Width - ListViewEhtNr.Left - HW24

            LblListViewEhtNrHilfe.Left = ListViewEhtNr.Left + ListViewEhtNr.Width
            LblListViewEhtNrHilfe.Top = ListViewEhtNr.Top
            LblListViewEhtNrHilfe.Height = HH21
            LblListViewEhtNrHilfe.Width = HW18

            '########################################################################
            ' TabControl Mieter-Stammdaten
            TabControl.Left = 0
            TabControl.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            ' Tab 0 has 18 rows of HH24 below its heading, so the control is HH48 taller than
            ' the one of the house form.
            TabControl.Height = HH450 + HH48
            TabControl.Width = MenuStrip2.Width
            TabControl.BackColor = HausMStart.BackColor
            TabControl.ForeColor = HausMStart.ForeColor
            TabPage0.BackColor = HausMStart.BackColor
            TabPage1.BackColor = HausMStart.BackColor
            TabPage2.BackColor = HausMStart.BackColor
            TabPage3.BackColor = HausMStart.BackColor
            TabPage4.BackColor = HausMStart.BackColor
            ' Activated walks through the five tabs once, which builds each of them.
            H1Durchl = True

            ' Art der Einheit, Index = HEhtArt (0 - 3)
            CboEht1Tab0EhtArt.Items.Clear()
            CboEht1Tab0EhtArt.Items.Add("Wohnung")
            CboEht1Tab0EhtArt.Items.Add("Garage")
            CboEht1Tab0EhtArt.Items.Add("Stellplatz")
            CboEht1Tab0EhtArt.Items.Add("Gewerbe")

            '**************************************
            '  Vorbereitung der  Funktionstasten
            ButtonEht1Abbruch.Left = HW9
            ButtonEht1Abbruch.Top = TabControl.Top + TabControl.Height + HH3
            ButtonEht1Abbruch.Height = HH30
            ButtonEht1Abbruch.Width = HW200

            ButtonEht1Sp.Left = HW290 + HW6
            ButtonEht1Sp.Top = ButtonEht1Abbruch.Top
            ButtonEht1Sp.Height = ButtonEht1Abbruch.Height
            ButtonEht1Sp.Width = ButtonEht1Abbruch.Width
            ZKeyPress = 0

            LblEht1SpEnde.Left = ButtonEht1Sp.Left + ButtonEht1Sp.Width + HW18
            LblEht1SpEnde.Top = ButtonEht1Sp.Top
            LblEht1SpEnde.Height = ButtonEht1Sp.Height
            LblEht1SpEnde.Width = HW360
            LblEht1SpEnde.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1SpEnde.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1SpEnde.Visible = False

150:        ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ListViewObjNr.ListViewItemSorter = Nothing

            ' Haus-Stammdaten
160:        For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, HausMStart.ListViewObjNr.Columns(Z1).Width, HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next Z1
            ' Only number and street fit beside the tenant list; the other columns stay in the
            ' list for the copy back to the main window on closing.
            For Z1 = 3 To ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns(Z1).Width = 0
            Next Z1
            ListViewObjNr.Columns(2).Width = ListViewObjNr.Width - HW81

            ' Tenants need a house, so without one nothing can be done here.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Information, HProgBez)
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
            ' Selecting the house of the main window raises ListViewObjNr_SelectedIndexChanged,
            ' which reads the house and lists its tenants.
220:        For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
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

    Private Sub H5PEht1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '*******************************************************************
        '* Beschreibung:    Formular-KeyPress
        '*                  = Hinweis Sp. speichern
        '*                  = ZKeyPress > 0
        '*******************************************************************
12:     Try
            LblEht1SpEnde.Visible = False
            ' Only characters from space to "z" count as edits, and Backspace below.
            If eventArgs.KeyChar >= " " And eventArgs.KeyChar <= "z" Then
                ZKeyPress = ZKeyPress + 1
            End If

            Select Case Asc(eventArgs.KeyChar)

                Case 8 ' Rücktaste
                    ZKeyPress = ZKeyPress + 1

                Case 27 ' Esc
                    ' Esc collapses whichever list is open at full height.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices.Item(0)
                            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                        End If
                        Exit Sub
                    End If
                    If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
                        If ListViewEhtNr.SelectedItems.Count > 0 Then
320:                        HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices.Item(0)
                            ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                        End If
                        Exit Sub
                    End If

                Case 13 ' Enter-Taste
                    ' Enter is swallowed and replaced by Tab, so it moves to the next field.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Copies the fonts stored on HausMStart's LblBsFontMenus and LblBsFontFelder labels onto this
    ''' screen: menu font for both menu strips, field font for the rest.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font

        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        ListViewEhtNr.Font = HausMStart.LblBsFontFelder.Font
        TabControl.Font = HausMStart.LblBsFontFelder.Font
        TabPage0.Font = HausMStart.LblBsFontFelder.Font
        TabPage1.Font = HausMStart.LblBsFontFelder.Font
        TabPage2.Font = HausMStart.LblBsFontFelder.Font
        TabPage3.Font = HausMStart.LblBsFontFelder.Font
        TabPage4.Font = HausMStart.LblBsFontFelder.Font
        LblEht1Tab0Ueb1.Font = HausMStart.LblBsFontFelder.Font
        LblEht1Tab1Ueb1.Font = HausMStart.LblBsFontFelder.Font
        LblEHt1Tab2Ueb1.Font = HausMStart.LblBsFontFelder.Font
        LblEht1Tab3Ueb1.Font = HausMStart.LblBsFontFelder.Font
        LblEht1Tab4Ueb1.Font = HausMStart.LblBsFontFelder.Font

        ButtonEht1Abbruch.Font = HausMStart.LblBsFontFelder.Font
        ButtonEht1Sp.Font = HausMStart.LblBsFontFelder.Font
        LblEht1SpEnde.Font = HausMStart.LblBsFontFelder.Font
    End Sub

    Private Sub SubEht1Erf()
        'Aufbau der Erfassung eines neuen Mieters mit leeren Feldern

        HEhtErfAend = "E" '"E"rfassung nicht "A"nderung

        SubEhtForm()

        SubEht1Tab4Fuellen()
        SubEht1Tab3Fuellen()
        SubEht1Tab2Fuellen()
        SubEht1Tab1Fuellen()
        SubEht1Tab0Fuellen()

        SubEht1Tab0Aufbau()
        TabControl.SelectedIndex = 0

        ' The number is the key of a tenant: it is typed only for a new one, and the first part
        ' starts empty because leaving it proposes the other values.
        TxtEht1Tab0EhtNr1.Enabled = True
        TxtEht1Tab0EhtNr2.Enabled = True
        TxtEht1Tab0EhtNr1.Text = vbNullString
        LblEht1SpEnde.Visible = False
        ZKeyPress = 0
        TxtEht1Tab0EhtNr1.Focus()
    End Sub

    Private Sub SubEht1Aend()
        'Änderung des angezeigten Mieters, die Mieter-Nr. bleibt als Schlüssel gesperrt
        HEhtErfAend = "A"
        TxtEht1Tab0EhtNr1.Enabled = False
        TxtEht1Tab0EhtNr2.Enabled = False
        ' The tabs were just filled from the file, so there is nothing to save yet.
        ZKeyPress = 0
    End Sub

    ''' <summary>
    ''' Proposes the values of a new tenant after the first number part was typed: the next free
    ''' second part and the values of the unit (location, type, keys, meters, extra keys) from its
    ''' tenant with the highest second part, whose meter end readings become the new start
    ''' readings. A new unit gets second part 0 and a unit count of 1. The other fields of tab 0
    ''' keep what was typed.
    ''' </summary>
    Private Sub SubEht1ErfWerteVorgabe()
        Dim HVorgNr1 As Short
        Dim HVorgNr2 As Short = -1
        Dim HVorgSatzNr As Integer = 0

120:    Try
            ' Only a new tenant gets proposals; a stored one keeps its values.
            If HEhtErfAend <> "E" Then Exit Sub
            HVorgNr1 = HEhtNr1

            ' Mieter derselben Wohnung suchen, der letzte (höchste Nr. 2) ist der Vorgänger
130:        For Z1 = 0 To ListViewEhtNr.Items.Count - 1
                HText1 = ListViewEhtNr.Items(Z1).SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(HText1) = False Then Continue For
                HEhtSatzNr = CInt(HText1)
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)
                If HEhtNr1 = HVorgNr1 And HEhtNr2 > HVorgNr2 Then
                    HVorgNr2 = HEhtNr2
                    HVorgSatzNr = HEhtSatzNr
                End If
            Next Z1

140:        If HVorgSatzNr > 0 Then
                HEhtSatzNr = HVorgSatzNr
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)
                ' The new tenant continues the meters of its predecessor.
                HEhtZ1Anf = HEhtZ1End : HEhtZ1End = 0
                HEhtZ2Anf = HEhtZ2End : HEhtZ2End = 0
                HEhtZ3Anf = HEhtZ3End : HEhtZ3End = 0
                HEhtZ4Anf = HEhtZ4End : HEhtZ4End = 0
                HEhtZ5Anf = HEhtZ5End : HEhtZ5End = 0
                TxtEht1Tab0Lage.Text = Trim(HEhtLage)
                If HEhtArt >= 0 And HEhtArt < CboEht1Tab0EhtArt.Items.Count Then
                    CboEht1Tab0EhtArt.SelectedIndex = HEhtArt
                End If
            Else
                SubEhtForm()
                ' erster Mieter einer Wohnung
                HEhtEhtAnz = 1
            End If
            SubEht1Tab2Fuellen()
            SubEht1Tab4Fuellen()

            ' Only the number stays from the proposal; every other field of the predecessor is
            ' dropped again, so it can not reach the new record.
150:        SubEhtForm()
            HEhtNr1 = HVorgNr1
            HEhtNr2 = HVorgNr2 + 1
            HFunAnz1 = HEhtNr2
            TxtEht1Tab0EhtNr2.Text = FunAnz3N(HFunAnz1)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1ErfWerteVorgabe !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub SubListViewEhtNrFuellen()
        'SubProgramm: Spaltenüberschriften und Items für das listviewEhtNr aufbereiten

        Dim HsInt As Int32

30:     Try

            ListViewEhtNr.Columns.Clear() 'nötig, sonst doppelte Einträge !
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW57, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Mieter", HW330, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW126, HorizontalAlignment.Left)
            ' Hidden columns 5 to 9 hold, in order, the reversed unit number, the descending sort
            ' keys for alpha code, tenant and location (sort codes 5 to 8 of the column click),
            ' and the file record number, which the other routines read from the last column.
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)

            ListViewEhtNr.Items.Clear()
            ListViewEhtNr.ListViewItemSorter = Nothing

            SubEhtOpen()
            HsInt = CInt(Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000))
            HEhtSatzAnz = HsInt
            FileClose(DNr6Eht)

            ' A new file has no records; the columns stay and the list stays empty.
            If HEhtSatzAnz = 0 Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

120:        For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)

                ' Deleted tenants (EHT60) are left out until the file is compacted.
                If HEhtSKZ <> "EHT61" Then Continue For

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                HFunAnz1 = HEhtNr1 : HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode))
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                'Nummer-Rückwärts, z.B. 5/3 wird 995/97
                HFunAnz1 = 1000 - HEhtNr1 : HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))

                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                SubSortAlphaFeldAb()
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString) 'Datensatz-Nummer
            Next IndEhtAnf

            ' Assigning the sorter sorts at once, by the unit number ascending.
190:        HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()
            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & "▲"

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
