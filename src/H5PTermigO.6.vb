Option Strict Off
Option Explicit On

Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load copies colours, size, menu texts and menu positions from HausMStart, lays out the
    ''' controls, then needs at least one house before it fills the house list and checks the first
    ''' option. Each control's position is derived from the one before it, so moving one control
    ''' shifts all that follow.
    ''' </summary>
    Private Sub H5PTermigO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
111:
        ' Err.Erl in the Catch reports the last numeric label passed (111, 200 or 300), which
        ' narrows down where Load failed.
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            ' Size and menu positions come from HausMStart, so switching forms keeps the same
            ' frame.
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            ' SetBounds also moves the form to the top-left corner of the screen; its width and
            ' height repeat the two lines above.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            ' KeyPreview lets the form's KeyPress handler see Escape and Enter before the focused
            ' control does.
            KeyPreview = True
            SubBsFelderAkt()

            'MENUEZEILEN 2 BIS 7 WIE IN HAUSM-STARTSEITE
            MnuSt.Text = HausMStart.MnuSt.Text
            ' Texts are copied, not set here, so renaming an entry in HausMStart renames it on
            ' this screen too.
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
            ' Both strips take HausMStart's position and size. The lists below are placed from
            ' MenuStrip2's bottom edge and width.
            MenuStrip1.Left = HausMStart.MenuStrip1.Left
            MenuStrip1.Top = HausMStart.MenuStrip1.Top
            MenuStrip1.Height = HausMStart.MenuStrip1.Height
            MenuStrip1.Width = HausMStart.MenuStrip1.Width
            MenuStrip2.Left = HausMStart.MenuStrip2.Left
            MenuStrip2.Top = HausMStart.MenuStrip2.Top
            MenuStrip2.Height = HausMStart.MenuStrip2.Height
            MenuStrip2.Width = HausMStart.MenuStrip2.Width
            ' HProgBez is the caption of every message box of this form.
            HProgBez = "HausM.3.0 " & HausMStart.MnuStTermigO.Text
            ' Called after HProgBez is set; Me.Text then takes HMeTextProgBezAnw.
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = HausMStart.Icon

            ' Only MnuSt gets the logo label's colour; the other headings take the strip's own
            ' colour.
            MnuSt.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

            'ListViewObjNr
            HListViewObjNrHoeheVoll = HH300
            ' The list starts small (HH120); HH300 is the height that the KeyPress Escape branch
            ' compares against.
            HListViewObjNrHoeheKlein = HH120
            ' With more houses than this, a click opens the list to full height.
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ' The list sits HH6 below MenuStrip2.
            ListViewObjNr.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = HW315

            'GroupBox1 mit den beiden Optionen, Datum und Anzeige neu
200:        GroupBox1.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW9
            GroupBox1.Top = ListViewObjNr.Top
            GroupBox1.Height = ListViewObjNr.Height
            ' The left edge is list width plus HW9 and the width is MenuStrip2.Width minus the
            ' same two, so the box ends exactly at MenuStrip2's right edge when both start at 0.
            GroupBox1.Width = MenuStrip2.Width - ListViewObjNr.Width - HW9
            GroupBox1.BackColor = System.Drawing.Color.White
            GroupBox1.ForeColor = System.Drawing.Color.Black
            GroupBox1.Text = "Anzeige der Termine bestimmen"

            ' First option row: option, date picker and button in a line, each HW9 to the right of
            ' the one before.
            RadioTermigO.Left = HW9
            RadioTermigO.Top = HH30
            RadioTermigO.Height = HH30
            RadioTermigO.Width = HW440
            RadioTermigO.BackColor = System.Drawing.Color.WhiteSmoke
            DTPTermigOBis.Left = RadioTermigO.Left + RadioTermigO.Width + HW9
            DTPTermigOBis.Top = RadioTermigO.Top
            DTPTermigOBis.Height = HH30
            DTPTermigOBis.Width = HW126
            ButtonAnzNeugO.Left = DTPTermigOBis.Left + DTPTermigOBis.Width + HW9
            ButtonAnzNeugO.Top = RadioTermigO.Top
            ButtonAnzNeugO.Height = HH30
            ButtonAnzNeugO.Width = HW126
            ButtonAnzNeugO.BackColor = System.Drawing.Color.White

            RadioTermiaO.Left = RadioTermigO.Left
            ' The second row copies the first row's sizes and sits HH9 below it, so both date
            ' pickers and both buttons line up in columns.
            RadioTermiaO.Top = RadioTermigO.Top + RadioTermigO.Height + HH9
            RadioTermiaO.Height = RadioTermigO.Height
            RadioTermiaO.Width = RadioTermigO.Width
            RadioTermiaO.BackColor = System.Drawing.Color.WhiteSmoke
            DTPTermiaOBis.Left = DTPTermigOBis.Left
            DTPTermiaOBis.Top = RadioTermiaO.Top
            DTPTermiaOBis.Height = DTPTermigOBis.Height
            DTPTermiaOBis.Width = DTPTermigOBis.Width
            ButtonAnzNeuaO.Left = ButtonAnzNeugO.Left
            ButtonAnzNeuaO.Top = RadioTermiaO.Top
            ButtonAnzNeuaO.Height = ButtonAnzNeugO.Height
            ButtonAnzNeuaO.Width = ButtonAnzNeugO.Width
            ButtonAnzNeuaO.BackColor = System.Drawing.Color.White

            'ListViewAnzeige
            ListViewAnzeige.Left = 0
            ' The result list spans the full strip width, HH6 below the house list.
            ListViewAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            ListViewAnzeige.Height = HH400
            ListViewAnzeige.Width = MenuStrip2.Width

300:        If HausMStart.ListViewObjNr.Items.Count = 0 Then
                ' With no house, Load ends here. The form is laid out, but the house list stays
                ' unfilled and no option is checked.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            SubListViewObjNrFuellen()
            ' Must come after SubListViewObjNrFuellen: checking the option raises CheckedChanged,
            ' which lists the dates of the house already marked up to the date shown.
            RadioTermigO.Checked = True
        Catch ex As Exception
            ' Every exception ends the same way: SubFehlerMeldung shows the text, all files are
            ' closed, and End stops the whole program, not just this form.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Asc(KeyChar) is compared with Keys values, which works because Keys.Escape is 27 and
    ''' Keys.Enter is 13, the same as the character codes those keys produce.
    ''' </summary>
    Private Sub H5PTermigO_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
111:
        Try
            ' With ListViewObjNr at full height, Escape shrinks it back and scrolls the marked
            ' house into view.
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Escape
                    ' Only a list at full height reacts; at small height Escape passes through
                    ' with no effect.
                    If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                        ListViewObjNr.Height = HListViewObjNrHoeheKlein
                        ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                        ' Without a selection, SelectedIndices(0) would throw, so the index is
                        ' read only when an item is marked.
                        If ListViewObjNr.SelectedItems.Count > 0 Then
310:                        HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                            If HListViewObjNrIndex >= 0 Then
312:                            ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
                            End If
                        End If
                        Exit Sub
                    End If
                Case System.Windows.Forms.Keys.Enter
                    ' Enter is swallowed and sent on as Tab, which moves to the next control.
                    eventArgs.KeyChar = Chr(0)
                    ' Handled stops the focused control from also acting on Enter; SendKeys then
                    ' queues a Tab for the active window.
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the menu entries, this closes files and form and opens no other screen.
    ''' </summary>
    Public Sub MnuTermigOEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuTermigOEnde.Click
        FileClose()
        Me.Close()
    End Sub

End Class
