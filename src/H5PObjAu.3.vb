' Builds the object-accounts form. On load it copies colours, size, menu captions and menu-strip
' geometry from HausMStart. It then stacks the heading label, the two number lists, the
' account-choice group, the date and month range rows and the display list from top to bottom,
' placing each control from the one above it. If HausMStart has no objects, loading stops after
' layout; otherwise the object list is filled. SubListViewAufbauText23 appends one display row
' from values left in H5PKonst fields, and SubObjAuLoe deletes selected rows whose last column
' holds a payment record number and then rebuilds the display.
#Region "Imports"
Imports System
#End Region 'Imports


Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region 'Declarations

#Region "Subs"

    ''' <summary>
    ''' Runs once when the form loads and reads HausMStart's properties directly, so later changes
    ''' to HausMStart are not picked up. Any failure in this handler ends the whole program.
    ''' </summary>
    Private Sub H5PObjAu_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:
        ' Err.Erl in the Catch block reports the last numeric label passed, so the error text
        ' shows which labelled section was running when the failure happened.
        Try

            '---------------------------------------------------------------------------------------------------
            ' Window
            '---------------------------------------------------------------------------------------------------
            ForeColor = HausMStart.ForeColor
            BackColor = HausMStart.BackColor
            Width = HausMStart.Width
            Height = HausMStart.Height
            ' SetBounds sets the same size again and also moves the form to position 0,0.
            SetBounds(0, 0, HausMStart.Width, HausMStart.Height)

            ' With KeyPreview on, the form gets key events before the control that has focus.
            KeyPreview = True

            '---------------------------------------------------------------------------------------------------
            ' Aktuelle Eingabefelder HM300-Daten  
            '---------------------------------------------------------------------------------------------------
            SubBsFelderAkt()

            '---------------------------------------------------------------------------------------------------
            ' Menu-Strip Text
            '---------------------------------------------------------------------------------------------------
            MnuSt.Text = HausMStart.MnuSt.Text
            ' Each menu item takes its caption from the matching item on HausMStart, so both forms
            ' show the same labels; a menu item added to this form needs its own line here.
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


            ' Anmeldename
            MnuSich.Text = HausMStart.MnuSich.Text
            MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
            MnuSichSich2.Text = HausMStart.MnuSichSich2.Text

            ' Both menu strips copy their position and size from HausMStart. The layout below
            ' starts at MenuStrip2, so its Top, Height and Width decide where every later control
            ' goes.
            MenuStrip1.Left = HausMStart.MenuStrip1.Left
            MenuStrip1.Top = HausMStart.MenuStrip1.Top
            MenuStrip1.Height = HausMStart.MenuStrip1.Height
            MenuStrip1.Width = HausMStart.MenuStrip1.Width


            MenuStrip2.Left = HausMStart.MenuStrip2.Left
            MenuStrip2.Top = HausMStart.MenuStrip2.Top
            MenuStrip2.Height = HausMStart.MenuStrip2.Height
            MenuStrip2.Width = HausMStart.MenuStrip2.Width

            ' Überschrift
            H5PKonst.HProgBez = "HausM.3.0 " & HausMStart.MnuAusObjAu.Text
            ' SubMeTextProgBezAnw runs after HProgBez is set and before HMeTextProgBezAnw is read
            ' into the caption; keep that order so the title reflects this form's menu text.
            H5PALLG2.SubMeTextProgBezAnw()
            Text = H5PKonst.HMeTextProgBezAnw
            Icon = HausMStart.Icon

            MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            MnuBuch.BackColor = HausMStart.MenuStrip1.BackColor
            ' MnuAus alone gets the yellow logo colour, the same as the heading label below; the
            ' other top menus use the menu strip's colour.
            MnuAus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            MnuSich.BackColor = HausMStart.MenuStrip1.BackColor

            MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

            '---------------------------------------------------------------------------------------------------
            ' Überschrift neben Komto-Daten
            '---------------------------------------------------------------------------------------------------
            LblObjAuUeb1.Left = 0
            ' The heading sits a small gap below MenuStrip2 and spans its width.
            ' LblObjAuUeb1.Width is reused as the width of both groups and the display list, so
            ' changing it widens all of them.
            LblObjAuUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + H5PKonst.HH6
            LblObjAuUeb1.Height = H5PKonst.HH30
            LblObjAuUeb1.Width = MenuStrip2.Width
            LblObjAuUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblObjAuUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            '---------------------------------------------------------------------------------------------------
            ' Festlegung ListView Objekte
            '---------------------------------------------------------------------------------------------------
            HListViewObjNrHoeheVoll = H5PKonst.HH300
            HListViewObjNrHoeheKlein = H5PKonst.HH120
            ' The full height, the small height and the count of 4 go into form fields. Both lists
            ' are created at the small height here, and the right list copies the left list's
            ' three values so the two stay matched.
            HListViewObjNrMaxAnz = 4

            ' links
            ListViewObjNr.Left = 0
            ListViewObjNr.Top = LblObjAuUeb1.Top + LblObjAuUeb1.Height + H5PKonst.HH3
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = H5PKonst.HW300

            ' rechts
            HListViewVKtoNrHoeheVoll = HListViewObjNrHoeheVoll
            HListViewVKtoNrHoeheKlein = HListViewObjNrHoeheKlein
            HListViewVKtoNrMaxAnz = HListViewObjNrMaxAnz

            ListViewVKtoNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + H5PKonst.HW6
            ListViewVKtoNr.Top = ListViewObjNr.Top
            ListViewVKtoNr.Height = HListViewObjNrHoeheKlein
            ' The right list fills what remains of the menu-strip width after the left list and
            ' the gap. For example, with a strip 1000 wide, a left list of width W and a gap G, it
            ' gets 1000 - W - G.
            ListViewVKtoNr.Width = MenuStrip2.Width - ListViewObjNr.Width - H5PKonst.HW6

            '---------------------------------------------------------------------------------------------------
            ' Bis / Ab 
            '---------------------------------------------------------------------------------------------------
            GroupObjAuAnzeige.Left = 0
            ' Each block below is placed from the Top and Height of the block above plus a small
            ' gap, so changing one height moves everything beneath it.
            GroupObjAuAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + H5PKonst.HH6
            GroupObjAuAnzeige.Height = H5PKonst.HH60
            GroupObjAuAnzeige.Width = LblObjAuUeb1.Width

            RadioObjAuEinKonto.Left = H5PKonst.HW9
            RadioObjAuEinKonto.Top = H5PKonst.HH24
            RadioObjAuEinKonto.Height = H5PKonst.HH24
            RadioObjAuEinKonto.Width = H5PKonst.HW300

            ' The all-accounts option takes the right list's Left value, so it lines up with the
            ' account list.
            RadioObjAuAlleKonten.Left = ListViewVKtoNr.Left
            RadioObjAuAlleKonten.Top = RadioObjAuEinKonto.Top
            RadioObjAuAlleKonten.Height = RadioObjAuEinKonto.Height
            RadioObjAuAlleKonten.Width = H5PKonst.HW360

            GroupObjAuDatumAbMo.Left = 0
            GroupObjAuDatumAbMo.Top = GroupObjAuAnzeige.Top + GroupObjAuAnzeige.Height + H5PKonst.HH3
            GroupObjAuDatumAbMo.Height = H5PKonst.HH66 + H5PKonst.HH18

            GroupObjAuDatumAbMo.Width = LblObjAuUeb1.Width
            GroupObjAuDatumAbMo.BackColor = Color.White

            RadioObjAuDatum.Left = RadioObjAuEinKonto.Left
            RadioObjAuDatum.Top = H5PKonst.HH24
            RadioObjAuDatum.Height = H5PKonst.HH24
            RadioObjAuDatum.Width = H5PKonst.HW280
            RadioObjAuDatum.BackColor = Color.WhiteSmoke

            ' Each control in the date row starts where the previous one ends. Widening one pushes
            ' every later control in the row to the right.
            DTPObjAuDatumVon.Left = RadioObjAuDatum.Left + RadioObjAuDatum.Width
            DTPObjAuDatumVon.Top = RadioObjAuDatum.Top
            DTPObjAuDatumVon.Height = H5PKonst.HH24
            DTPObjAuDatumVon.Width = H5PKonst.HW126
            ' ShowCheckBox gives each bound a check box, so the user can mark a bound as unused
            ' rather than having to pick a date.
            DTPObjAuDatumVon.ShowCheckBox = True
            DTPObjAuDatumVon.CustomFormat = "dd.MM.yyyy"

            LblObjAuDatumBis.Left = DTPObjAuDatumVon.Left + DTPObjAuDatumVon.Width
            LblObjAuDatumBis.Top = RadioObjAuDatum.Top
            LblObjAuDatumBis.Height = H5PKonst.HH24
            LblObjAuDatumBis.Width = H5PKonst.HW57
            LblObjAuDatumBis.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            DTPObjAuDatumBis.Left = LblObjAuDatumBis.Left + LblObjAuDatumBis.Width
            DTPObjAuDatumBis.Top = DTPObjAuDatumVon.Top
            DTPObjAuDatumBis.Height = DTPObjAuDatumVon.Height
            DTPObjAuDatumBis.Width = DTPObjAuDatumVon.Width
            DTPObjAuDatumBis.ShowCheckBox = True
            DTPObjAuDatumBis.CustomFormat = "dd.MM.yyyy"

            ButtonObjAuDatumAnzNeu.Left = DTPObjAuDatumBis.Left + DTPObjAuDatumBis.Width
            ButtonObjAuDatumAnzNeu.Top = DTPObjAuDatumBis.Top
            ButtonObjAuDatumAnzNeu.Height = H5PKonst.HH30
            ButtonObjAuDatumAnzNeu.Width = H5PKonst.HW126
            ButtonObjAuDatumAnzNeu.Text = "Anzeige neu"
            ButtonObjAuDatumAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
            ButtonObjAuDatumAnzNeu.ForeColor = Color.Black

            LblObjAuDatumBisHilfe.Left = ButtonObjAuDatumAnzNeu.Left + ButtonObjAuDatumAnzNeu.Width
            LblObjAuDatumBisHilfe.Top = DTPObjAuDatumBis.Top
            LblObjAuDatumBisHilfe.Height = DTPObjAuDatumBis.Height
            LblObjAuDatumBisHilfe.Width = H5PKonst.HW18

            RadioObjAuAbMo.Left = RadioObjAuDatum.Left
            RadioObjAuAbMo.Top = RadioObjAuDatum.Top + RadioObjAuDatum.Height + H5PKonst.HH6
            RadioObjAuAbMo.Height = RadioObjAuDatum.Height
            RadioObjAuAbMo.Width = RadioObjAuDatum.Width
            RadioObjAuAbMo.BackColor = Color.WhiteSmoke

            ' The month row reuses the Left and Width values of the date row, so the two rows line
            ' up column by column.
            DTPObjAuAbMoVon.Left = DTPObjAuDatumVon.Left
            DTPObjAuAbMoVon.Top = RadioObjAuAbMo.Top
            DTPObjAuAbMoVon.Height = DTPObjAuDatumVon.Height
            DTPObjAuAbMoVon.Width = DTPObjAuDatumVon.Width
            DTPObjAuAbMoVon.ShowCheckBox = True
            ' Both month pickers show only month and year, unlike the day-level pattern of the
            ' date row above.
            DTPObjAuAbMoVon.CustomFormat = "MM.yyyy"

            LblObjAuAbMoBis.Left = LblObjAuDatumBis.Left
            LblObjAuAbMoBis.Top = RadioObjAuAbMo.Top
            LblObjAuAbMoBis.Height = LblObjAuDatumBis.Height
            LblObjAuAbMoBis.Width = LblObjAuDatumBis.Width
            LblObjAuAbMoBis.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            DTPObjAuAbMoBis.Left = DTPObjAuDatumBis.Left
            DTPObjAuAbMoBis.Top = DTPObjAuAbMoVon.Top
            DTPObjAuAbMoBis.Height = DTPObjAuDatumVon.Height
            DTPObjAuAbMoBis.Width = DTPObjAuDatumVon.Width
            DTPObjAuAbMoBis.ShowCheckBox = True
            DTPObjAuAbMoBis.CustomFormat = "MM.yyyy"


            ButtonObjAuAbMoAnzNeu.Left = DTPObjAuAbMoBis.Left + DTPObjAuAbMoBis.Width
            ButtonObjAuAbMoAnzNeu.Top = DTPObjAuAbMoBis.Top
            ButtonObjAuAbMoAnzNeu.Height = DTPObjAuDatumBis.Height
            ButtonObjAuAbMoAnzNeu.Width = ButtonObjAuDatumAnzNeu.Width
            ButtonObjAuAbMoAnzNeu.Text = "Anzeige neu"
            ButtonObjAuAbMoAnzNeu.BackColor = HausMStart.LblColorLeave.BackColor
            ButtonObjAuAbMoAnzNeu.ForeColor = Color.Black

            LblObjAuAbMoBisHilfe.Left = ButtonObjAuAbMoAnzNeu.Left + ButtonObjAuAbMoAnzNeu.Width
            LblObjAuAbMoBisHilfe.Top = DTPObjAuAbMoBis.Top
            LblObjAuAbMoBisHilfe.Height = ButtonObjAuDatumAnzNeu.Height
            LblObjAuAbMoBisHilfe.Width = H5PKonst.HW18
            LblObjAuAbMoBisHilfe.BackColor = Color.White

            ListViewAnzeige.Left = 0
            ListViewAnzeige.Top = GroupObjAuDatumAbMo.Top + GroupObjAuDatumAbMo.Height + H5PKonst.HH9
            ' The display list fills the full width under the range group; its height is HH300
            ' reduced by HH30.
            ListViewAnzeige.Height = H5PKonst.HH300 - H5PKonst.HH30
            ListViewAnzeige.Width = LblObjAuUeb1.Width

            '---------------------------------------------------------------------------------------------------
            ' Zeile 270
            '---------------------------------------------------------------------------------------------------
270:        If HausMStart.ListViewObjNr.Items.Count = 0 Then
                ' The check happens only after all layout is done, so the form is fully arranged
                ' even when no object exists yet.
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & _
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                    MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)

                ' Exit Sub ends only this handler. The form still shows, with its object list left
                ' unfilled.
                Exit Sub
            End If

            ' ListView Objekte - Aufbau
            SubListViewObjNrFuellen()

        Catch ex As Exception
            '  Load-Laufzeitfehler
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.Load !" & vbNewLine & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            ' SubFehlerMeldung shows the text built in HSubFehlerText1. FileClose then closes
            ' every file opened through FileOpen, and End stops the whole application at once.
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Works in two passes over ListViewAnzeige. The first counts the selected rows whose last
    ''' column is numeric and asks the user to confirm. The second deletes each such row's payment
    ''' record and removes the row, then rebuilds the display. Selected rows without a number in
    ''' that column are ignored.
    ''' </summary>
    Private Sub SubObjAuLoe()
        '---------------------------------------------------------------------------------------
        '   Prozedur:       Löschen einer markierten Buchung
        '
        '---------------------------------------------------------------------------------------
        Try
            '-----------------------------------------------------------------------------------
            ' Bei markierter Zahlung auf der Zeile mit dem Datum: Zahlungs-Satz-Nr 
            '-----------------------------------------------------------------------------------
            H5PKonst.Z4 = 0

            ' Only rows whose last column holds a number count as payments; heading and balance
            ' rows selected with them do not raise the count.
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
107:            H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(H5PKonst.HText1) Then
                    H5PKonst.Z4 = H5PKonst.Z4 + 1
                End If
            Next LVItemAnzeige
            '------------------------------------------------------------------------------------
            If H5PKonst.Z4 = 0 Then
                ' With nothing numeric selected, the user is told to select the date line of a
                ' payment, and no deletion happens.
                MsgBox("keine Zahlung zum Löschen markiert !" & vbNewLine & _
                       "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !",
                       MsgBoxStyle.Information + MsgBoxStyle.OkOnly, H5PKonst.HProgBez)
                Exit Sub
            End If

            ' Two numeric rows selected gives the prompt " 2 Zahlungen löschen ?". Answering No
            ' leaves the list and the records untouched.
            H5PKonst.HText1 = Space(1) & CStr(H5PKonst.Z4) & " Zahlungen löschen ?"
            If MsgBox(H5PKonst.HText1, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If
            '---------------------------------------------------------------------------------
            ' Lösch-Prozedur aufrufen
            '---------------------------------------------------------------------------------
            H5PKonst.Z2 = ListViewAnzeige.SelectedItems.Count
            ' The outer loop runs once for each selected row, including non-numeric ones. Each
            ' pass removes at most one payment, so extra passes simply find nothing. For example,
            ' three selected rows of which two are payments give three passes: the first two
            ' delete, and the third deletes nothing.
            For H5PKonst.Z3 = 1 To H5PKonst.Z2
                ' The scan starts again from index 0 on every pass, because removing a row shifts
                ' the indices of all rows after it, so an index from an earlier pass can no longer
                ' be trusted.
                For H5PKonst.Z1 = 0 To ListViewAnzeige.Items.Count - 1
180:                If ListViewAnzeige.Items.Item(H5PKonst.Z1).Selected Then
                        LVItemAnzeige = ListViewAnzeige.Items(H5PKonst.Z1)
                        H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                        If IsNumeric(H5PKonst.HText1) Then
                            ' The record number reaches SubZAL61626364Loeschen through the shared
                            ' HZalSatzNr field, so it must be set right before that call.
                            H5PKonst.HZalSatzNr = CInt(H5PKonst.HText1)
                            H5PALLG2.SubZAL61626364Loeschen()
                            ' The row is removed only after its record is deleted, which keeps the
                            ' list in step with the deletions made so far.
                            ListViewAnzeige.Items.Item(H5PKonst.Z1).Remove()
                            ' Exit For leaves only the inner scan, so the next pass starts over on
                            ' the shortened list.
                            Exit For
                        End If
                    End If
                Next H5PKonst.Z1
            Next H5PKonst.Z3

            ' The display is rebuilt after all deletions, so balances and headings reflect the
            ' remaining payments.
            SubListViewAufbauStart()


        Catch ex As Exception
            '  Laufzeitfehler
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubObjAuLoe" & vbNewLine & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row to ListViewAnzeige. The item text is the formatted VKtoNr, followed by
    ''' thirty subitems in a fixed column order that other code reads by position, so adding or
    ''' removing a subitem shifts every later column, including the last one.
    ''' </summary>
    Private Sub SubListViewAufbauText23()
        '---------------------------------------------------------------------------------------
        '   Prozedur: BS2
        '---------------------------------------------------------------------------------------
        Dim HFortNr As Short
        Try
            '--------------------------------------------------------------------
            ' Zeile Ü2 - Saldo-Vortrag
            '--------------------------------------------------------------------
            H5PKonst.HFunAnz1 = H5PKonst.HVKtoNr
82:         LVItemAnzeige = ListViewAnzeige.Items.Add(H5PALLG2.FunAnz3N(H5PKonst.HFunAnz1))

            '--------------------------------------------------------------------
            ' Zeile 2
            '--------------------------------------------------------------------
160:        LVItemAnzeige.SubItems.Add(CStr(Nothing))           ' 61
            LVItemAnzeige.SubItems.Add(CStr(Nothing))           ' 62
            ' The first two subitems stay empty and the third carries HZalText2oder3, which must
            ' be set before this routine is called.
            LVItemAnzeige.SubItems.Add(H5PKonst.HZalText2oder3)           ' 63
            '--------------------------------------------------------------------------------------------
            ' weitere Spalten
            '--------------------------------------------------------------------------------------------
            ' Sort Auf/Ab, Attribut-Nr, Attribut-Text
            For HFortNr = 4 To 11 '  Bis ZAL-Satz-Nr.
                ' HFortNr running from 4 to 11 adds eight empty subitems, filling the columns up
                ' to the record-number position.
                LVItemAnzeige.SubItems.Add(CStr(Nothing))
            Next HFortNr

            ' Each value goes into two columns, once in ascending and once in descending sort
            ' form, so the list can be sorted either way by a hidden column.
            LVItemAnzeige.SubItems.Add(HVKtoNrSortAuf)
            LVItemAnzeige.SubItems.Add(HVKtoNrSortAb)

            ' Bez.: Konto-Haben-Nr sortieren A) 

            LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalDatSortAuf) ' 5
            ' The date and month sort keys are read from H5PKonst fields as they stand, so the
            ' caller must fill them before this row is added.
            LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalDatSortAb) ' 6

            LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalAbMoSortAuf) ' 10
            LVItemAnzeige.SubItems.Add(H5PKonst.HZwZalAbMoSortAb) ' 10

            LVItemAnzeige.SubItems.Add(H5PKonst.HZalText1) ' 13
            ' SubSortAlphaFeldAb reads HSortAlphaFeldAbVorgabe and leaves its result in
            ' HSortAlphaFeldAbAusgabe, so the input is assigned first and the output is added
            ' right after the call.
            H5PKonst.HSortAlphaFeldAbVorgabe = H5PKonst.HZalText1        ' Buchungstext
            H5PALLG2.SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)

            ' Soll = Betrag / Keine einhergehende Aktion

            H5PKonst.HSortBetrAuf = H5PKonst.HZalAus
            ' SubSortBetrAuf and SubSortBetrAb both leave their result in the shared
            ' HSortBetrAusgabeStr. Each Add must follow its own call immediately, or the next call
            ' overwrites the value.
            H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            H5PKonst.HSortBetrAb = H5PKonst.HZalAus
            H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            H5PKonst.HSortBetrAuf = H5PKonst.HZalAusVSt
            H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
            ' The same ascending and descending pair is written for HZalAusVSt, taking the next
            ' two columns.
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            H5PKonst.HSortBetrAb = H5PKonst.HZalAusVSt
            H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            ' Haben = Rechnungs-Betrag / Keine einhergehende Aktion
            H5PKonst.HSortBetrAuf = H5PKonst.HZalArbeit2
            H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
            ' The HZalArbeit2 amount fills the next ascending and descending pair of columns.
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            H5PKonst.HSortBetrAb = H5PKonst.HZalArbeit2
            H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            ' Saldo 1
            ' SubZeigeSaldo byVal alle = Keine einhergehende Aktion
            H5PKonst.HSortBetrAuf = H5PKonst.HZalArbeit3
            H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
            ' The first balance comes from HZalArbeit3 and is written with the same two-call
            ' pattern.
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            H5PKonst.HSortBetrAb = H5PKonst.HZalArbeit3
            H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            ' Saldo 2
            H5PKonst.HSortBetrAuf = H5PKonst.HZalArbeit4
            H5PALLG2.SubSortBetrAuf(H5PKonst.HSortBetrAuf)
            ' The second balance comes from HZalArbeit4, again as an ascending and a descending
            ' column.
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

            H5PKonst.HSortBetrAb = H5PKonst.HZalArbeit4
            H5PALLG2.SubSortBetrAb(H5PKonst.HSortBetrAb)
            ' The empty subitem after this pair becomes the last column. SubObjAuLoe reads that
            ' column as the payment record number, so rows built here carry no number and cannot
            ' be picked for deletion.
            LVItemAnzeige.SubItems.Add(H5PKonst.HSortBetrAusgabeStr)

264:        LVItemAnzeige.SubItems.Add(CStr(Nothing))          ' 62

        Catch ex As Exception
            '  Laufzeitfehler
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAufbauText23 !" & vbNewLine & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            ' As in the other routines, the routine name and the last label reached go into the
            ' message, and then all open files are closed before the program ends.
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region 'Subs

End Class
