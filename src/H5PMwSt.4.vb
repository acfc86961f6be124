' The form copies its look, size and menu captions from the start form HausMStart, lays out its
' controls by chaining each one's position to the last, and refuses further setup when account
' master data or any stored house is missing. Selected rows in ListViewAnzeige can be deleted
' through the Delete key or a menu entry, which both call SubMwStLoe. Most other menu entries
' close all open files and this form, then show another form. The code shares module-level
' variables such as HProgBez, HText1 and the loop counters Z1 to Z4 with other routines, so their
' values do not persist between calls.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports H30Test.H5PALLG2
Imports H30Test.H5PALLG1
Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order is fixed: appearance and menu captions first, then the control layout (each Top or
    ''' Left is computed from controls placed above it), then master data loading and the two gate
    ''' checks, and only then the object list is filled.
    ''' </summary>
    Private Sub H5PMwSt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
111:
        Try
            ForeColor = HausMStart.ForeColor
            BackColor = HausMStart.BackColor
            Width = HausMStart.Width
            Height = HausMStart.Height
            ' SetBounds puts the form at the screen origin and gives it the start form's size,
            ' replacing the Width and Height just set.
            SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            ' KeyPreview lets the form see key presses before the focused control gets them.
            KeyPreview = True
            SubBsFelderAkt()

            ' Menu captions are copied rather than set here, so this form always shows the same
            ' wording as the start form.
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
            MnuAusMwSt.Text = HausMStart.MnuAusMwSt.Text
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

            ' HProgBez is set before SubMeTextProgBezAnw runs and before the title is read from
            ' HMeTextProgBezAnw. It is also the caption of every message box this form shows.
            HProgBez = "HausM.3.0 " & HausMStart.MnuAusMwSt.Text
            SubMeTextProgBezAnw()    ' Akt. Text MePRogBez
            Text = HMeTextProgBezAnw
            Icon = HausMStart.Icon
            MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            ' The MnuAus group gets the yellow logo colour, while every other top menu gets the
            ' menu strip colour.
            MnuAus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

            LblMwStUeb1.Left = 0
            ' Vertical layout chain: each row's Top is the previous row's Top plus its Height plus
            ' a small gap, so resizing one control moves everything below it.
            LblMwStUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblMwStUeb1.Height = HH24
            LblMwStUeb1.Width = MenuStrip2.Width
            LblMwStUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblMwStUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            ' Both heights and the item limit are stored in shared variables. The list starts at
            ' the small height, and ListViewAnzeige below is placed against that height.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblMwStUeb1.Top + LblMwStUeb1.Height + HH6
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ' The division gives a Double that is rounded to whole pixels on assignment. For
            ' example, a header 1000 wide gives 333 plus HW75.
            ListViewObjNr.Width = LblMwStUeb1.Width / 3 + HW75

            ' The help label sits HW33 inside the list's right edge. BringToFront keeps it drawn
            ' on top of the list instead of hidden behind it.
            LblListViewObjNrHilfe.Left = ListViewObjNr.Left + ListViewObjNr.Width - HW33
            LblListViewObjNrHilfe.Top = ListViewObjNr.Top
            LblListViewObjNrHilfe.Height = HH21
            LblListViewObjNrHilfe.Width = HW18
            LblListViewObjNrHilfe.BringToFront()

440:
            ' The date panel starts HW18 to the right of the object list and is aligned with the
            ' list's top edge.
            LblMwStVon.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW18
            LblMwStVon.Top = ListViewObjNr.Top
            LblMwStVon.Height = HH24
            LblMwStVon.Width = HW330
            LblMwStVon.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            LblMwStVonHilfe.Left = LblMwStVon.Left + LblMwStVon.Width - HW18
            LblMwStVonHilfe.Top = LblMwStVon.Top
            LblMwStVonHilfe.Height = HH24
            LblMwStVonHilfe.Width = HW18

            DTPMwStVon.Left = LblMwStVon.Left + HW3
            DTPMwStVon.Top = LblMwStVon.Top + LblMwStVon.Height + HW3
            DTPMwStVon.Height = HH24
            DTPMwStVon.Width = HW126
            DTPMwStVon.ShowCheckBox = True
            DTPMwStVon.CustomFormat = "dd.MM.yyyy"

            LblMwStBis.Left = DTPMwStVon.Left + DTPMwStVon.Width + HW3
            LblMwStBis.Top = DTPMwStVon.Top
            LblMwStBis.Height = HH24
            LblMwStBis.Width = HW57
            LblMwStBis.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            DTPMwStBis.Left = LblMwStBis.Left + LblMwStBis.Width + HW3
            DTPMwStBis.Top = DTPMwStVon.Top
            DTPMwStBis.Height = HH24
            ' DTPMwStBis takes whatever width is left in LblMwStVon after the first picker, the
            ' "bis" label and three HW3 gaps, so the date row ends flush with the label. For
            ' example, widths of 330, 126 and 57 with gaps of 3 leave 138.
            DTPMwStBis.Width = (LblMwStVon.Width - HW3 - DTPMwStVon.Width - HW3 - LblMwStBis.Width - HW3)
            DTPMwStBis.ShowCheckBox = True
            DTPMwStBis.CustomFormat = "dd.MM.yyyy"

            ButtonMwStAnzNeu.Left = DTPMwStVon.Left
            ButtonMwStAnzNeu.Top = DTPMwStVon.Top + DTPMwStVon.Height + HH3
            ButtonMwStAnzNeu.Height = HH30
            ButtonMwStAnzNeu.Width = HW126
            ButtonMwStAnzNeu.Text = "Anzeige neu"

            ListViewAnzeige.Left = 0
            ' ListViewAnzeige is placed under the object list at its small height.
            ListViewAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH3
            ListViewAnzeige.Height = HH450
            ListViewAnzeige.Width = LblMwStUeb1.Width
            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - HW33
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = HH21
            LblListViewAnzeigeHilfe.Width = HW18
            LblListViewAnzeigeHilfe.BringToFront()
            ' HTVKtoGeladen is checked right after SubVKtoTLaden, so that call has to stay first.
            SubVKtoTLaden()
            ' When this check or the next one fails, Load returns after the message: the form
            ' stays open with its layout done but the object list is never filled.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf &
                       "Keine weitere Verarbeitung möglich !", vbCritical, HProgBez)
                Exit Sub
            End If
            ' The start form's object list is used to test whether any house exists.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                       vbExclamation, HProgBez)
                Exit Sub
            End If
            SubListViewObjNrFuellen()
        Catch excpt As System.Exception
            ' Err.Erl reports the last numeric line label passed (111 or 440 here). After the
            ' message, all files are closed and End stops the whole application, not just this
            ' form.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected payment rows after one confirmation, then rebuilds the display with
    ''' SubListViewAnzeigeAufbau.
    ''' </summary>
    Sub SubMwStLoe()
        Try
100:        Z4 = 0
            'Die Anzahl ausgewählter Zahlungen wird in Z4 gezählt
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:            HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                ' Only rows whose last column holds a number count as payments. If the selection
                ' contains only other rows, Z4 stays 0 and the hint message appears.
                If IsNumeric(HText1) = True Then Z4 = Z4 + 1
            Next
            If Z4 = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf &
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !",
                       vbInformation, HProgBez)
                Exit Sub
            End If
            ' For example, three selected payment rows produce " 3 Zahlungen löschen ?".
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            If MsgBox(HText1, vbYesNo + vbQuestion, HProgBez) = vbNo Then Exit Sub
            ' Z2 counts every selected row, including non-numeric ones. Each outer pass rescans
            ' from index 0, deletes the first selected payment row it finds and leaves, because
            ' Remove shifts the later indices. With two payment rows and one date row selected,
            ' passes 1 and 2 each delete one payment and pass 3 finds nothing.
            Z2 = ListViewAnzeige.SelectedItems.Count
            For Z3 = 1 To Z2
110:            For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    ' Non-numeric selected rows stay selected and are passed over on every scan.
                    If ListViewAnzeige.Items(Z1).Selected = True Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)
117:                    HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
120:                    If IsNumeric(HText1) = True Then
                            'Wenn die Zahlung gelöscht wird, wird die Zeile gelöscht.
                            HZalSatzNr = HText1
135:                        SubZAL61626364Loeschen()
137:                        ListViewAnzeige.Items(Z1).Remove()
                            ' Exit For is required because the loop's upper bound was fixed before
                            ' Remove. Continuing would read indexes past the shortened list.
                            Exit For
                        End If
138:
                    End If
140:
                Next
            Next
148:        SubListViewAnzeigeAufbau()
            ' The cursor is returned to the default once the list has been rebuilt.
            Cursor = Cursors.Default
        Catch excpt As System.Exception
            ' Same handling as in Load: a message with the last label, all files closed, then the
            ' application ends.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubMwStLoe" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        ' Delete is the only key handled.
        Select Case e.KeyCode
            ' Delete runs the same routine as the menu entry, including its confirmation dialog.
            Case Keys.Delete
                SubMwStLoe()
        End Select
    End Sub
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' The object number and the caller tag "MwSt" go into shared variables before H5PObj1Anz
        ' is shown, so they are set by the time it opens.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "MwSt"
        ' Show does not wait, so this form takes no input while the master data is shown.
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub
    ''' <summary>
    ''' FileClose without arguments closes every file opened through FileOpen; only then is the form
    ''' closed.
    ''' </summary>
    Public Sub MnuMwStEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuMwStEnde.Click
        FileClose()
        Close()
    End Sub
    Public Sub MnuMwStLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuMwStLoe.Click
        SubMwStLoe()
    End Sub
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        ' Every navigation handler uses the same order: close all files, close this form, then
        ' show the target form.
        FileClose()
        Close()
        H5PObj1.Show()
    End Sub
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Close()
        H5PVKto1.Show()
    End Sub
    Private Sub MnuStEht_Click(sender As Object, e As EventArgs) Handles MnuStEht.Click
        ' This handler, and the ones for MnuStAnz, MnuStTermigO and MnuStWordgO, repeat the Load
        ' check. If no house is stored, the target form is not opened and this form stays open.
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PEht1.Show()
    End Sub
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Close()
        H5PAnw.Show()
    End Sub
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close() : H5PAnzSt.Show()
    End Sub
    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PTermigO.Show()
    End Sub
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PWordgO.Show()
    End Sub
    '
    '   BUCHUNGEN
    '
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Close()
        H5PZahl.Show()
    End Sub
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Close()
        H5PBuLoe.Show()
    End Sub
    '
    '   Ausgabe / Journale
    '
    Public Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Close()
        H5PEinz.Show()
    End Sub
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Close()
        H5PObjAu.Show()
    End Sub
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Close()
        H5PEinUeb.Show()
    End Sub
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Close()
        H5PVorSt.Show()
    End Sub
    Public Sub MnuAusMwSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        ' Choosing this form's own entry from the shared menu only shows a notice; nothing is
        ' closed.
        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez,
               vbInformation, HProgBez)
    End Sub
    '
    '   Abrechnung
    '
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Close()
        H5PManA.Show()
    End Sub
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Close()
        H5PAbr1.Show()
    End Sub
    Private Sub MnuSich_Click(sender As Object, e As EventArgs) Handles MnuSich.Click

    End Sub
    '
    '   Sicherung
    '
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Close()
        H5PSich1.Show()
    End Sub
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Close()
        H5PSich2.Show()
    End Sub
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' SZ and HDruZ2 are reset at the start of every print job, so a repeated print does not
        ' carry on from the values of the previous one.
        SZ = 0
        HDruZ2 = 0
    End Sub
End Class
