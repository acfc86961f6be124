' Shows every payment for every house in a list view, with a date range the user can change. On
' load it takes its size, colors, menu captions and fonts from the start form HausMStart and lays
' out the controls top to bottom, each one placed from the one above it. It then loads the account
' master data and builds the list only if that data is present. SubJourLoe deletes the selected
' payment rows and rebuilds the list. Each Catch block reports the error through the shared error
' routine, closes all files and ends the program.
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PJourAlle
    Inherits System.Windows.Forms.Form

#Region "H5PJour_KeyPress - Routine (Ereignis: Tastendruck) ---------------------------------------------------------"
    ''' <summary>
    ''' Works together with KeyPreview, which Load sets, so the form sees keys before the focused
    ''' control does.
    ''' </summary>
    Private Sub H5PJour_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

111:
        Try

            ' Escape is matched but does nothing. Every key other than Escape and Return passes
            ' through unchanged.
            Select Case Asc(eventArgs.KeyChar)

                Case 27 'ESC

                Case 13 'Key-Return
                    ' Clearing KeyChar and setting Handled stops the control from acting on
                    ' Return. Sending a Tab then moves focus to the next control, so Enter steps
                    ' through the fields.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")

            End Select

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label reached, so the message can show 111 for
            ' this routine. FileClose with no arguments closes every open file before End stops
            ' the application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
#End Region

#Region "H5PJour_Load - Routine --------------------------------------------------------------------------------------"
    Private Sub H5PJour_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

100:
        Try

            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            ' Places the window at the screen's top-left corner with the start form's size,
            ' repeating the width and height set just above.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            Me.KeyPreview = True
            ' Fonts are applied before the layout, so the label heights read later (LbUeb1.Height)
            ' already match the chosen font.
            SubBsFelderAkt()

            ' Menu captions are copied from the start form so both forms show the same menu text.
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

            MenuStrip2.Left = HausMStart.MenuStrip2.Left
            MenuStrip2.Top = HausMStart.MenuStrip2.Top
            MenuStrip2.Height = HausMStart.MenuStrip2.Height
            MenuStrip2.Width = HausMStart.MenuStrip2.Width

            ' HProgBez becomes the window title through HMeTextProgBezAnw and is also the caption
            ' of every message box on this form.
            HProgBez = "HausM.3.0 " & HausMStart.MnuJourAlle.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

            Me.Icon = HausMStart.Icon

            MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            ' MnuAus gets the yellow logo color, unlike the other top-level menus, which get the
            ' menu strip color.
            MnuAus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

420:        LbUeb1.Left = 0
            ' From here each control's Top is the previous control's Top plus its Height plus a
            ' spacing constant. A change in one height therefore shifts everything below it.
            LbUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            ' Assigns the height to itself, so it keeps the value from the current font.
            LbUeb1.Height = LbUeb1.Height  'auto
            LbUeb1.Width = MenuStrip2.Width
            LbUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LbUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LbUeb1.Text = "Hier sehen Sie alle Zahlungen für alle Häuser, "
            LbUeb1.Text = LbUeb1.Text & "den Zeitraum für die Anzeige können Sie ändern."

440:        LblVon.Left = LbUeb1.Left
            LblVon.Top = LbUeb1.Top + LbUeb1.Height + HH6
            LblVon.Height = LbUeb1.Height
            LblVon.Width = HW330
            LblVon.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            ' LblVon, its help label, DTPVon, LblBis, DTPBis and the button form one row. Each
            ' Left is the previous control's Left plus its Width, plus HW3 for the later items.
            LblVonHilfe.Left = LblVon.Left + LblVon.Width
            LblVonHilfe.Top = LblVon.Top
            LblVonHilfe.Height = LbUeb1.Height
            LblVonHilfe.Width = HW18

            DTPVon.Left = LblVonHilfe.Left + LblVonHilfe.Width
            DTPVon.Top = LblVon.Top
            DTPVon.Height = HH30
            DTPVon.Width = HW111
            DTPVon.ShowCheckBox = True
            DTPVon.CustomFormat = "dd.MM.yyyy"
            ' The string is converted implicitly to a Date and becomes the start picker's initial
            ' value. DTPBis is not given a value here.
            DTPVon.Value = "01.01.2010"

            LblBis.Left = DTPVon.Left + DTPVon.Width + HW3
            LblBis.Top = DTPVon.Top
            LblBis.Height = LbUeb1.Height
            LblBis.Width = HW57
            LblBis.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            DTPBis.Left = LblBis.Left + LblBis.Width + HW3
            DTPBis.Top = DTPVon.Top
            DTPBis.Height = HH24
            DTPBis.Width = DTPVon.Width
            DTPBis.ShowCheckBox = True
            DTPBis.CustomFormat = "dd.MM.yyyy"

            ButtonAnzNeu.Left = DTPBis.Left + DTPBis.Width + HW3
            ButtonAnzNeu.Top = DTPVon.Top
            ButtonAnzNeu.Height = HH30
            ButtonAnzNeu.Width = DTPVon.Width
            ButtonAnzNeu.Text = "Anzeige neu"

            ListViewAnzeige.Left = 0
            ' Both label rows use LbUeb1.Height, so adding LblBis.Height to LblVon.Top lands just
            ' below the date row.
            ListViewAnzeige.Top = LblVon.Top + LblBis.Height + HH3
            ListViewAnzeige.Height = HH510
            ListViewAnzeige.Width = LbUeb1.Width

            ' The help label sits HW33 inside the list view's right edge. BringToFront keeps it
            ' drawn over the list.
            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW33
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH24
            LblListViewAnzeigeHilfe.Width = HW18
            LblListViewAnzeigeHilfe.BringToFront()

            LblAnzahl.Left = 0
            LblAnzahl.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + HH3
            LblAnzahl.Height = LbUeb1.Height
            ' The three bottom labels share the list width. LblAnzahl takes a quarter plus HW18,
            ' and the other two take 1.5 quarters minus HW18 each, with HW9 gaps. For a width of
            ' 800 that gives 200+HW18 and 300−HW18 twice. The Double results are rounded to whole
            ' pixels.
            LblAnzahl.Width = ListViewAnzeige.Width / 4 + HW18
            LblAnzahl.BackColor = HausMStart.LblUeb1.BackColor

            LblVorVonDatum.Left = LblAnzahl.Left + LblAnzahl.Width + HW9
            LblVorVonDatum.Top = LblAnzahl.Top
            LblVorVonDatum.Height = LbUeb1.Height
            LblVorVonDatum.Width = CInt(ListViewAnzeige.Width / 4 * 1.5 - HW18)
            LblVorVonDatum.BackColor = HausMStart.LblUeb1.BackColor

            LblNachBisDatum.Left = LblVorVonDatum.Left + LblVorVonDatum.Width + HW9
            LblNachBisDatum.Top = LblAnzahl.Top
            LblNachBisDatum.Height = LbUeb1.Height
            LblNachBisDatum.Width = CInt(ListViewAnzeige.Width / 4 * 1.5 - HW18)
            LblNachBisDatum.BackColor = HausMStart.LblUeb1.BackColor

550:        SubVKtoTLaden()
            ' Without the account data the routine leaves before the list is built, so the form
            ' stays open with an empty list.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If

            SubListViewAnzeigeAufbau()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
#End Region

#Region "MnuAnsicht Routinen"
    ''' <summary>
    ''' Each Ansicht handler sets a two-letter code in HComDia1, shows H5PComDia1 and then copies
    ''' the start form's current fonts or back color onto this form.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub

    ''' <summary>
    ''' Only the back color is copied back here; the fonts are left unchanged.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        HComDia1 = "HF"
        H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub
#End Region

#Region "Sub SubBsFelderAkt ------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' The menu font goes to both menu strips and the delete menu item. The field font goes to
    ''' every other visible control. Load calls this, and so do the font menu handlers.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        MnuJourAlleLoe.Font = HausMStart.LblBsFontMenus.Font

        LbUeb1.Font = HausMStart.LblBsFontFelder.Font
        LblVon.Font = HausMStart.LblBsFontFelder.Font
        DTPVon.Font = HausMStart.LblBsFontFelder.Font
        LblBis.Font = HausMStart.LblBsFontFelder.Font
        DTPBis.Font = HausMStart.LblBsFontFelder.Font
        ButtonAnzNeu.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
        LblAnzahl.Font = HausMStart.LblBsFontFelder.Font
        LblVorVonDatum.Font = HausMStart.LblBsFontFelder.Font
        LblNachBisDatum.Font = HausMStart.LblBsFontFelder.Font

    End Sub
#End Region

#Region "SubJourLoe - Routine (aus ContextMenu Journ)   --------------------------------------------------------------"
    Private Sub SubJourLoe()

        Try
100:        Z4 = 0
            ' Counts only selected rows whose last column is numeric, because only those carry a
            ' payment record number. Other selected rows are ignored.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:            HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    Z4 = Z4 + 1
                End If
            Next
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf & "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
            ' Asks for confirmation with the count of deletable rows, not the count of all
            ' selected rows.
            HText1 = VB.Space(1) & Z4 & " Zahlungen löschen ?"
            If MsgBox(HText1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The outer loop runs once for each row selected at the start. Each pass scans from
            ' index 0 for the first selected numeric row and deletes it. For example, with 3 rows
            ' selected and 2 of them numeric, passes 1 and 2 remove those two rows and pass 3
            ' finds nothing.
            Z2 = ListViewAnzeige.SelectedItems.Count
            For Z3 = 1 To Z2
110:            For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items.Item(Z1).Selected Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)
117:                    HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
120:                    If IsNumeric(HText1) Then
                            ' The record number goes to the delete routine through HZalSatzNr.
                            HZalSatzNr = HText1
135:                        SubZAL61626364Loeschen()
137:                        Me.ListViewAnzeige.Items.Item(Z1).Remove()
                            ' Remove shifts the later indexes down, and the For bound was fixed
                            ' when the loop started. The scan must therefore restart rather than
                            ' continue past the end of the list.
                            Exit For
                        End If
138:                    'weiter
                    End If
140:
                Next

            Next
148:        SubListViewAnzeigeAufbau()
150:        Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            ' The error message names SubJourLoe together with the last label reached, such as 110
            ' or 135.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubJourLoe" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
#End Region

End Class
