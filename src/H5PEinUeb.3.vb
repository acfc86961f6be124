' Sets up the form so it copies the start form HausMStart: colours, size, icon, menu captions and
' menu strip geometry. It then lays out its controls top to bottom, each placed relative to the
' one above using the spacing constants in H5PKonst. After layout it loads the HausM account
' master table through SubVKtoTLaden and checks that HausMStart lists at least one house. If
' either check fails, it shows a message and leaves the handler with the object list still empty;
' otherwise SubListViewObjNrFuellen fills that list. Any exception is reported through
' SubFehlerMeldung, all open files are closed and the application ends.
Option Strict Off
Option Explicit On
Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    Private Sub H5PEinUeb_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
100:
        ' The numeric label 100 just above is the last numbered line reached before this block, so
        ' Err.Erl in the Catch reports 100 for any failure in here.
        Try

            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            ' After Width and Height are set, SetBounds also moves the form's location to 0,0, so
            ' it opens at the top-left corner with exactly the start form's size.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            ' With KeyPreview on, the form's own key events fire before those of the focused
            ' control.
            Me.KeyPreview = True

            Call SubBsFelderAkt()

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            'Menüs Texte dem Start übernehmen

            Me.MnuSt.Text = HausMStart.MnuSt.Text
            Me.MnuStObj.Text = HausMStart.MnuStObj.Text
            Me.MnuStVKto.Text = HausMStart.MnuStVKto.Text
            Me.MnuStEht.Text = HausMStart.MnuStEht.Text
            Me.MnuStAnw.Text = HausMStart.MnuStAnw.Text
            Me.MnuStAnz.Text = HausMStart.MnuStAnz.Text
            Me.MnuStTermigO.Text = HausMStart.MnuStTermigO.Text
            Me.MnuStWordgO.Text = HausMStart.MnuStWordgO.Text
            Me.MnuBuch.Text = HausMStart.MnuBuch.Text
            Me.MnuBuchZahl.Text = HausMStart.MnuBuchZahl.Text
            Me.MnuBuchLoe.Text = HausMStart.MnuBuchLoe.Text
            Me.MnuAus.Text = HausMStart.MnuAus.Text
            Me.MnuJourAlle.Text = HausMStart.MnuJourAlle.Text
            Me.MnuJourHaus.Text = HausMStart.MnuJourHaus.Text
            Me.MnuAusEinz.Text = HausMStart.MnuAusEinz.Text
            Me.MnuAusObjAu.Text = HausMStart.MnuAusObjAu.Text
            Me.MnuAusEinUeb.Text = HausMStart.MnuAusEinUeb.Text
            Me.MnuAusVorSt.Text = HausMStart.MnuAusVorSt.Text
            Me.MnuAusMwSt.Text = HausMStart.MnuAusMwSt.Text
            Me.MnuAbr.Text = HausMStart.MnuAbr.Text
            Me.MnuAbrManA.Text = HausMStart.MnuAbrManA.Text
            Me.MnuAbrAbr.Text = HausMStart.MnuAbrAbr.Text
            Me.MnuSich.Text = HausMStart.MnuSich.Text
            Me.MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
            Me.MnuSichSich2.Text = HausMStart.MnuSichSich2.Text

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            'Menü-Struktur dem Start übernehmen

            Me.MenuStrip1.Left = HausMStart.MenuStrip1.Left
            Me.MenuStrip1.Top = HausMStart.MenuStrip1.Top
            Me.MenuStrip1.Height = HausMStart.MenuStrip1.Height
            Me.MenuStrip1.Width = HausMStart.MenuStrip1.Width

            Me.MenuStrip2.Left = HausMStart.MenuStrip2.Left
            Me.MenuStrip2.Top = HausMStart.MenuStrip2.Top
            Me.MenuStrip2.Height = HausMStart.MenuStrip2.Height
            Me.MenuStrip2.Width = HausMStart.MenuStrip2.Width

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            'Formname

            H5PKonst.HProgBez = "HausM.3.0 " & HausMStart.MnuAusEinUeb.Text
            ' HProgBez gets the program label plus this report's menu caption. The title is then
            ' read from HMeTextProgBezAnw after SubMeTextProgBezAnw runs, and HProgBez also serves
            ' as the caption of the message boxes further down.
            Call SubMeTextProgBezAnw()

            Me.Text = H5PKonst.HMeTextProgBezAnw

            Me.Icon = HausMStart.Icon

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            ' Only MnuAus takes the yellow logo colour, while the other five top-level menus take
            ' the strip colour, so this menu stands out from the rest.
            MnuAus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            LblUeb1.Left = 0
            ' The heading sits HH6 below the second menu strip. Every control below takes its Top
            ' from this chain, so moving the heading or changing its height shifts all later rows.
            LblUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + H5PKonst.HH6
            LblUeb1.Height = H5PKonst.HH24
            LblUeb1.Width = MenuStrip2.Width
            LblUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            HListViewObjNrHoeheVoll = H5PKonst.HH300
            HListViewObjNrHoeheKlein = H5PKonst.HH120
            HListViewObjNrMaxAnz = 4

            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblUeb1.Top + LblUeb1.Height
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = LblUeb1.Width

            'Blättern-Hilfe-Label

            LblListViewObjNrHilfe.Left = ListViewObjNr.Left + ListViewObjNr.Width - H5PKonst.HW33
            LblListViewObjNrHilfe.Top = ListViewObjNr.Top
            LblListViewObjNrHilfe.Height = H5PKonst.HH24
            LblListViewObjNrHilfe.Width = H5PKonst.HW18

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            LblDatumVon.Left = 0
            ' The date row is placed from the object list's height at load time, which is the
            ' small height. Nothing here moves the row if the list later takes the full height.
            LblDatumVon.Top = ListViewObjNr.Top + ListViewObjNr.Height + H5PKonst.HH6
            LblDatumVon.Height = H5PKonst.HH24
            LblDatumVon.Width = H5PKonst.HW250
            LblDatumVon.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            ' The date row is chained left to right: label, from-picker, to-label, to-picker,
            ' button, help label. Each starts at the right edge of the one before it, so widening
            ' one control pushes the others to the right.
            DTPDatumVon.Left = LblDatumVon.Left + LblDatumVon.Width
            DTPDatumVon.Top = LblDatumVon.Top
            DTPDatumVon.Height = H5PKonst.HH24
            DTPDatumVon.Width = H5PKonst.HW126
            ' With the check box shown, either date bound can be left unchecked. Both pickers use
            ' the same day.month.year pattern.
            DTPDatumVon.ShowCheckBox = True
            DTPDatumVon.CustomFormat = "dd.MM.yyyy"

            LblDatumBis.Left = DTPDatumVon.Left + DTPDatumVon.Width
            LblDatumBis.Top = LblDatumVon.Top
            LblDatumBis.Height = H5PKonst.HH24
            LblDatumBis.Width = H5PKonst.HW57
            LblDatumBis.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            DTPDatumBis.Left = LblDatumBis.Left + LblDatumBis.Width
            DTPDatumBis.Top = DTPDatumVon.Top
            DTPDatumBis.Height = DTPDatumVon.Height
            DTPDatumBis.Width = DTPDatumVon.Width
            DTPDatumBis.ShowCheckBox = True
            DTPDatumBis.CustomFormat = "dd.MM.yyyy"

            ButtonAnzNeuDatum.Left = DTPDatumBis.Left + DTPDatumBis.Width
            ButtonAnzNeuDatum.Top = DTPDatumVon.Top
            ' The button is HH30 tall while the labels and pickers in its row are HH24, so it
            ' reaches lower than the rest of the row.
            ButtonAnzNeuDatum.Height = H5PKonst.HH30
            ButtonAnzNeuDatum.Width = H5PKonst.HW126
            ButtonAnzNeuDatum.Text = "Anzeige neu"

            LblAnzNeuDatumHilfe.Left = ButtonAnzNeuDatum.Left + ButtonAnzNeuDatum.Width
            LblAnzNeuDatumHilfe.Top = DTPDatumBis.Top
            LblAnzNeuDatumHilfe.Height = DTPDatumBis.Height
            LblAnzNeuDatumHilfe.Width = H5PKonst.HW18

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            ListViewAnzeige.Left = 0
            ListViewAnzeige.Top = LblDatumVon.Top + LblDatumVon.Height + H5PKonst.HH6
            ' The main display list gets HH360 minus HH30 in height and the same width as the
            ' object list above it.
            ListViewAnzeige.Height = H5PKonst.HH360 - H5PKonst.HH30
            ListViewAnzeige.Width = ListViewObjNr.Width

            LblListViewAnzeigeHilfe.Left = ListViewAnzeige.Left + ListViewAnzeige.Width - H5PKonst.HW33
            LblListViewAnzeigeHilfe.Top = ListViewAnzeige.Top
            LblListViewAnzeigeHilfe.Height = H5PKonst.HH24
            LblListViewAnzeigeHilfe.Width = H5PKonst.HW18

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            ListViewUSt.Left = 0
            ' The tax list sits HH6 below the main display list and is HH75 tall. Its Top depends
            ' on the display list's height set just above.
            ListViewUSt.Top = ListViewAnzeige.Top + ListViewAnzeige.Height + H5PKonst.HH6
            ListViewUSt.Height = H5PKonst.HH75
            ListViewUSt.Width = ListViewAnzeige.Width

            'Blättern-Hilfe-Label

            LblListViewUStHilfe.Left = ListViewUSt.Left + ListViewUSt.Width - H5PKonst.HW33
            LblListViewUStHilfe.Top = ListViewUSt.Top
            LblListViewUStHilfe.Height = H5PKonst.HH24
            LblListViewUStHilfe.Width = H5PKonst.HW18

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            'HausMKonten tab laden

            Call SubVKtoTLaden()
            ' The account table is checked first, then the house count. In both failure cases Exit
            ' Sub leaves the form open with its layout done but the object list unfilled.
            If H5PKonst.HTVKtoGeladen = False Then
                MsgBox(
                    "Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf &
                    "Keine weitere Verarbeitung möglich !",
                    MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            ElseIf HausMStart.ListViewObjNr.Items.Count = 0 Then
                MsgBox(
                    "Noch kein Haus gespeichert !" & vbCrLf &
                    "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                    " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                    MsgBoxStyle.Exclamation, H5PKonst.HProgBez)
                Exit Sub
            End If

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

            Call SubListViewObjNrFuellen()

            '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

        Catch ex As Exception

            ' Err.Erl gives the last numbered label reached, here 100, so the message names the
            ' Load routine rather than an exact statement.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf &
                                       "Fehlerzeile = " & Err.Erl

            Call SubFehlerMeldung()

            ' FileClose with no arguments closes every file opened through FileOpen. The End that
            ' follows then stops the whole application instead of just closing this form.
            FileClose()

            End

        End Try

    End Sub

End Class
