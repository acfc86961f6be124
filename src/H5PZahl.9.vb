Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the screen in a fixed order. First the window and menus are copied from the main
    ''' window. Then the fields are laid out from top to bottom and given start values. Last, the
    ''' lists are filled from the data files. The numeric labels such as 600 or 900 are what Err.Erl
    ''' reports in the Catch block, so the error text shows which section failed. Any exception
    ''' there closes every file and ends the whole program with End.
    ''' </summary>
    Private Sub H5PZahl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Oberkante der Betragsfelder; die Felder für Ausgaben und für Mieterzahlungen liegen an
        ' derselben Stelle, SubZahlVKto zeigt nur die des gewählten Kontos.
        Dim HTopBetr As Integer

        Try

120:
            ' Anpassung an HausM
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height
            ' SetBounds places the form at position 0,0 with the main window's width and height,
            ' so it opens at the screen's top-left corner in the main window's size.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)

            ' Wichtig, damit Taste Return als KeyPress - Ereignis erkannt wird !
            Me.KeyPreview = True

            ' Fonts are set before any text or column is added. The layout below uses fixed
            ' heights from the HH values, not sizes measured from the font.
            Call SubBsFelderAkt()

            ' Übernahme der Labels und MenüStrip-Einträge aus der Hauptmaske (HausMStart):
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
            Me.MnuAusMWSt.Text = HausMStart.MnuAusMwSt.Text

            Me.MnuAbr.Text = HausMStart.MnuAbr.Text
            Me.MnuAbrManA.Text = HausMStart.MnuAbrManA.Text
            Me.MnuAbrAbr.Text = HausMStart.MnuAbrAbr.Text

            Me.MnuSich.Text = HausMStart.MnuSich.Text
            Me.MnuSichSich1.Text = HausMStart.MnuSichSich1.Text
            Me.MnuSichSich2.Text = HausMStart.MnuSichSich2.Text

            ' MenuStrips verschieben
            Me.MenuStrip1.Left = HausMStart.MenuStrip1.Left
            Me.MenuStrip1.Top = HausMStart.MenuStrip1.Top
            Me.MenuStrip1.Height = HausMStart.MenuStrip1.Height
            Me.MenuStrip1.Width = HausMStart.MenuStrip1.Width

            Me.MenuStrip2.Left = HausMStart.MenuStrip2.Left
            Me.MenuStrip2.Top = HausMStart.MenuStrip2.Top
            Me.MenuStrip2.Height = HausMStart.MenuStrip2.Height
            Me.MenuStrip2.Width = HausMStart.MenuStrip2.Width

            ' HProgBez is the caption of every message box on this screen, so it is set before any
            ' of them can appear. The window title is read from HMeTextProgBezAnw only after
            ' SubMeTextProgBezAnw has run.
            HProgBez = "HausM.3.0" & " " & HausMStart.MnuBuchZahl.Text
            Call SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

            Me.Icon = HausMStart.Icon

            Me.MnuSt.BackColor = HausMStart.MenuStrip1.BackColor
            ' Only MnuBuch, the heading above MnuBuchZahl that opens this screen, takes the yellow
            ' logo colour. The other headings keep the colour of the main window's menu bar.
            Me.MnuBuch.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.MnuAus.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuAbr.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuSich.BackColor = HausMStart.MenuStrip1.BackColor
            Me.MnuAnsicht.BackColor = HausMStart.MenuStrip1.BackColor

200:
            ' Hilfsüberschrift
            Me.LblZahlUeb1.Left = 0
            ' From here on, each control's Top is the Top plus Height of the control above it,
            ' plus a gap. Changing one height therefore moves everything below it. The first row
            ' starts under MenuStrip2.
            Me.LblZahlUeb1.Top = Me.MenuStrip2.Top + Me.MenuStrip2.Height + HH6
            Me.LblZahlUeb1.Height = HH24
            Me.LblZahlUeb1.Width = Me.MenuStrip2.Width
            Me.LblZahlUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.LblZahlUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            Me.LblZahlUeb1.Text = "Hier erfassen Sie die Zahlungen: Ausgaben für ein Haus und Einzahlungen der Mieter."

            ' letzte Zahlungen
            Me.ListViewZahlAlt.Left = 0
            Me.ListViewZahlAlt.Top = Me.LblZahlUeb1.Top + Me.LblZahlUeb1.Height + HH6
            Me.ListViewZahlAlt.Height = HH75
            Me.ListViewZahlAlt.Width = HW800

            Me.LblListViewZahlAltHilfe.Left = Me.ListViewZahlAlt.Left + Me.ListViewZahlAlt.Width + HW3
            Me.LblListViewZahlAltHilfe.Top = Me.ListViewZahlAlt.Top
            Me.LblListViewZahlAltHilfe.Height = HH24
            Me.LblListViewZahlAltHilfe.Width = HW18

            ' Clearing first fixes the column indices to the order in which they are added here.
            ' SubZahlAltLoe reads the date from column 0, the text from 1, the amount from 3 and
            ' the record number from the last column. SubZahlAltSysAnzeigen adds its subitems in
            ' the same order.
            Me.ListViewZahlAlt.Columns.Clear()
            Me.ListViewZahlAlt.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            Me.ListViewZahlAlt.Columns.Add("letzte Zahlungen, Buchungstext", HW330, HorizontalAlignment.Left)
            Me.ListViewZahlAlt.Columns.Add("Konto", HW57, HorizontalAlignment.Right)
            Me.ListViewZahlAlt.Columns.Add("Betrag EUR", HW126, HorizontalAlignment.Right)
            Me.ListViewZahlAlt.Columns.Add("Haus", HW57, HorizontalAlignment.Right)
            ' The record number of the payment is the last column; SubZahlAltLoe and FormClosing
            ' read it from there.
            Me.ListViewZahlAlt.Columns.Add(vbNullString, 0)
            Me.ListViewZahlAlt.Items.Clear()

300:
            ' Buchungsdatum und Abrechnungsmonat
            Me.LblZahlDatum.Left = 0
            Me.LblZahlDatum.Top = Me.ListViewZahlAlt.Top + Me.ListViewZahlAlt.Height + HH6
            Me.LblZahlDatum.Height = HH24
            Me.LblZahlDatum.Width = HW165

            Me.DTPZahlDatum.Left = Me.LblZahlDatum.Left + Me.LblZahlDatum.Width + HW6
            Me.DTPZahlDatum.Top = Me.LblZahlDatum.Top
            Me.DTPZahlDatum.Width = HW126

            Me.LblZahlDatumHilfe.Left = Me.DTPZahlDatum.Left + Me.DTPZahlDatum.Width + HW3
            Me.LblZahlDatumHilfe.Top = Me.LblZahlDatum.Top
            Me.LblZahlDatumHilfe.Height = HH24
            Me.LblZahlDatumHilfe.Width = HW18

            Me.LblZahlAbMo.Left = Me.LblZahlDatumHilfe.Left + Me.LblZahlDatumHilfe.Width + HW24
            Me.LblZahlAbMo.Top = Me.LblZahlDatum.Top
            Me.LblZahlAbMo.Height = HH24
            Me.LblZahlAbMo.Width = HW165

            Me.DTPZahlAbMo.Left = Me.LblZahlAbMo.Left + Me.LblZahlAbMo.Width + HW6
            Me.DTPZahlAbMo.Top = Me.LblZahlDatum.Top
            Me.DTPZahlAbMo.Width = HW126
            Me.DTPZahlAbMo.Format = DateTimePickerFormat.Custom
            ' The booking-month picker shows month and year only; the day part of its Value is not
            ' displayed.
            Me.DTPZahlAbMo.CustomFormat = "MM.yyyy"

            Me.LblZahlAbMoHilfe.Left = Me.DTPZahlAbMo.Left + Me.DTPZahlAbMo.Width + HW3
            Me.LblZahlAbMoHilfe.Top = Me.LblZahlDatum.Top
            Me.LblZahlAbMoHilfe.Height = HH24
            Me.LblZahlAbMoHilfe.Width = HW18

            ' Vorgabe: heute, Abrechnungsmonat = Monat des Buchungsdatums
            Me.DTPZahlDatum.Value = CDate(HTagesDatumTTMMJJJJ)
            ' Mid turns the Date into a string in the current culture's short date form. With the
            ' TT.MM.JJJJ form, the 7 characters from position 4 are MM.JJJJ, and this string is
            ' converted back to a Date because Option Strict is off.
            Me.DTPZahlAbMo.Value = Mid(DTPZahlDatum.Value, 4, 7)

400:
            ' Buchungstexte
            Me.LblZahlTexte.Left = 0
            Me.LblZahlTexte.Top = Me.LblZahlDatum.Top + Me.LblZahlDatum.Height + HH9
            Me.LblZahlTexte.Height = HH24
            Me.LblZahlTexte.Width = HW165

            Me.TxtZahlText1.Left = Me.LblZahlTexte.Left + Me.LblZahlTexte.Width + HW6
            Me.TxtZahlText1.Top = Me.LblZahlTexte.Top
            Me.TxtZahlText1.Width = HW150
            ' Each of the three booking-text parts is limited to 15 characters as typed. MaxLength
            ' does not limit text that code puts into the box.
            Me.TxtZahlText1.MaxLength = 15
            Me.TxtZahlText1.Text = vbNullString

            Me.TxtZahlText2.Left = Me.TxtZahlText1.Left + Me.TxtZahlText1.Width + HW3
            Me.TxtZahlText2.Top = Me.LblZahlTexte.Top
            Me.TxtZahlText2.Width = HW150
            Me.TxtZahlText2.MaxLength = 15
            Me.TxtZahlText2.Text = vbNullString

            Me.TxtZahlText3.Left = Me.TxtZahlText2.Left + Me.TxtZahlText2.Width + HW3
            Me.TxtZahlText3.Top = Me.LblZahlTexte.Top
            Me.TxtZahlText3.Width = HW150
            Me.TxtZahlText3.MaxLength = 15
            Me.TxtZahlText3.Text = vbNullString

            ' The list of old booking texts opens downwards over the fields below it.
            HListViewBuTexteHoeheVoll = HH300
            HListViewBuTexteHoeheKlein = HH24
            Me.ListViewBuTexte.Left = Me.TxtZahlText3.Left + Me.TxtZahlText3.Width + HW6
            Me.ListViewBuTexte.Top = Me.LblZahlTexte.Top
            Me.ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
            ' The width reaches to HW24 short of MenuStrip2's right edge, so the list fills the
            ' rest of the row after the third text field.
            Me.ListViewBuTexte.Width = Me.MenuStrip2.Width - Me.ListViewBuTexte.Left - HW24

500:
            ' Haus wählen
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH48
            HListViewObjNrMaxAnz = 1

            Me.ButtonZahlObjNr.Left = 0
            Me.ButtonZahlObjNr.Top = Me.LblZahlTexte.Top + Me.LblZahlTexte.Height + HH9
            Me.ButtonZahlObjNr.Height = HH24
            Me.ButtonZahlObjNr.Width = HW165

            Me.ListViewObjNr.Left = Me.ButtonZahlObjNr.Left + Me.ButtonZahlObjNr.Width + HW6
            Me.ListViewObjNr.Top = Me.ButtonZahlObjNr.Top
            Me.ListViewObjNr.Height = HListViewObjNrHoeheKlein
            Me.ListViewObjNr.Width = Me.MenuStrip2.Width - Me.ListViewObjNr.Left - HW24

            ' Konto wählen
            HListViewVKto1HoeheVoll = HH300
            HListViewVKto1HoeheKlein = HH48

            Me.ButtonZahlVKtoNr.Left = 0
            ' The Top uses the house list's small height, not its current Height. The rows below
            ' therefore keep their place, and the house list, when shown at full height, lies over
            ' them.
            Me.ButtonZahlVKtoNr.Top = Me.ListViewObjNr.Top + HListViewObjNrHoeheKlein + HH6
            Me.ButtonZahlVKtoNr.Height = HH24
            Me.ButtonZahlVKtoNr.Width = HW165

            Me.ListViewVKto1.Left = Me.ListViewObjNr.Left
            Me.ListViewVKto1.Top = Me.ButtonZahlVKtoNr.Top
            Me.ListViewVKto1.Height = HListViewVKto1HoeheKlein
            Me.ListViewVKto1.Width = Me.ListViewObjNr.Width

            ' Hinweis zum gewählten Konto
            Me.LblZahlHinweis.Left = 0
            ' This row is likewise placed from the account list's small height, not its current
            ' Height.
            Me.LblZahlHinweis.Top = Me.ListViewVKto1.Top + HListViewVKto1HoeheKlein + HH6
            Me.LblZahlHinweis.Height = HH45
            Me.LblZahlHinweis.Width = Me.MenuStrip2.Width - HW24
            Me.LblZahlHinweis.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            Me.LblZahlHinweis.Text = "Sie wählen zunächst Haus und Konto, bei Mieterzahlungen auch den Mieter, und erfassen dann die Beträge."

600:
            ' Beträge Ausgaben (Konten außer Verarbeitungsart 31, 32)
            HTopBetr = Me.LblZahlHinweis.Top + Me.LblZahlHinweis.Height + HH9

            ' Each amount row is a label at 0, a field at HW165 + HW6, and a help label right
            ' after the field. The rows lie at HTopBetr, HTopBetr + HH30 and HTopBetr + HH60.
            Me.LblAusgabeBetr.SetBounds(0, HTopBetr, HW165, HH24)
            Me.TxtZahlAusgabeBetr.SetBounds(HW165 + HW6, HTopBetr, HW126, HH24)
            Me.LblAusgabeBetrHilfe.SetBounds(HW165 + HW6 + HW126 + HW3, HTopBetr, HW18, HH24)
            Me.LblAusgabeBetr.Text = "Ausgabe Betrag EUR "

            Me.LblZahlVStProz.SetBounds(0, HTopBetr + HH30, HW165, HH24)
            Me.TxtZahlVStProz.SetBounds(HW165 + HW6, HTopBetr + HH30, HW126, HH24)
            Me.LblZahlVStProzHilfe.SetBounds(HW165 + HW6 + HW126 + HW3, HTopBetr + HH30, HW18, HH24)

            Me.LblZahlVStBetr.SetBounds(0, HTopBetr + HH60, HW165, HH24)
            Me.TxtZahlVStBetr.SetBounds(HW165 + HW6, HTopBetr + HH60, HW126, HH24)
            Me.LblZahlVStBetrHilfe.SetBounds(HW165 + HW6 + HW126 + HW3, HTopBetr + HH60, HW18, HH24)

            ' Lohnanteile nach § 35a EStG rechts daneben
            Me.LblZahlArbeit24.SetBounds(HW360, HTopBetr, HW520, HH24)
            Me.LblZahlArbeit24Hilfe.SetBounds(HW360 + HW520 + HW3, HTopBetr, HW18, HH24)
            ' The wage-part block starts at HW360 under its wide heading row. Its three columns
            ' lie HW176 apart, so the third one starts at HW360 + 2 × HW176.
            Me.LblZahlArbeit2.SetBounds(HW360, HTopBetr + HH30, HW165, HH24)
            Me.LblZahlArbeit3.SetBounds(HW360 + HW176, HTopBetr + HH30, HW165, HH24)
            Me.LblZahlArbeit4.SetBounds(HW360 + HW176 + HW176, HTopBetr + HH30, HW165, HH24)
            Me.TxtZahlArbeit2.SetBounds(HW360, HTopBetr + HH60, HW165, HH24)
            Me.TxtZahlArbeit3.SetBounds(HW360 + HW176, HTopBetr + HH60, HW165, HH24)
            Me.TxtZahlArbeit4.SetBounds(HW360 + HW176 + HW176, HTopBetr + HH60, HW165, HH24)

700:
            ' Beträge Mieterzahlungen (Verarbeitungsart 32 bzw. 31) an derselben Stelle
            Me.LblZahlLKMiete.SetBounds(0, HTopBetr, HW165, HH24)
            Me.TxtZahlLKMiete.SetBounds(HW165 + HW6, HTopBetr, HW126, HH24)
            Me.LblZahlLKMieteHilfe.SetBounds(HW165 + HW6 + HW126 + HW3, HTopBetr, HW18, HH24)

            ' The VNK row has exactly the bounds of the LKMiete row above it, so the two fields
            ' lie on top of each other in the first amount row.
            Me.LblZahlVNK.SetBounds(0, HTopBetr, HW165, HH24)
            Me.TxtZahlVNK.SetBounds(HW165 + HW6, HTopBetr, HW126, HH24)
            Me.LblZahlVNKHilfe.SetBounds(HW165 + HW6 + HW126 + HW3, HTopBetr, HW18, HH24)

            Me.LblZahlLGSMiete.SetBounds(0, HTopBetr + HH30, HW165, HH24)
            Me.TxtZahlLGSMiete.SetBounds(HW165 + HW6, HTopBetr + HH30, HW126, HH24)

            Me.LblZahlLNK.SetBounds(0, HTopBetr + HH60, HW165, HH24)
            Me.TxtZahlLNK.SetBounds(HW165 + HW6, HTopBetr + HH60, HW126, HH24)

            Me.LblZahlSumme.SetBounds(0, HTopBetr + HH60 + HH30, HW165, HH24)
            Me.LblZahlSummeBetr.SetBounds(HW165 + HW6, HTopBetr + HH60 + HH30, HW126, HH24)

            Me.LblZahlMwStBetr.SetBounds(0, HTopBetr + HH120, HW165, HH24)
            Me.TxtZahlMwStBetr.SetBounds(HW165 + HW6, HTopBetr + HH120, HW126, HH24)

            ' Mieter wählen: the list opens upwards, so its lower edge stays in place.
            HListViewEhtNrHoeheKlein = HH120
            HListViewEhtNrHoeheVoll = HH300
            HListViewEhtNrMaxAnz = 3
            Me.ButtonListViewEhtNr.SetBounds(HW360, HTopBetr, HW165, HH24)
            ' The tenant list, at its small height, sits one row below its button.
            HListViewEhtNrTopKlein = HTopBetr + HH30
            ' For example, with a small Top of 400, a small height of 120 and a full height of
            ' 300, the full Top is 400 + 120 − 300 = 220, and both sizes end at 520.
            HListViewEhtNrTopVoll = HListViewEhtNrTopKlein + HListViewEhtNrHoeheKlein - HListViewEhtNrHoeheVoll
            Me.ListViewEhtNr.SetBounds(HW360, HListViewEhtNrTopKlein, Me.MenuStrip2.Width - HW360 - HW24, HListViewEhtNrHoeheKlein)

800:
            ' speichern, Abbruch
            Me.ButtonZahlSp.SetBounds(0, HTopBetr + HH150 + HH9, HW126, HH30)
            ' Both buttons and the result label share the row at HTopBetr + HH150 + HH9, which is
            ' below the MwSt row at HTopBetr + HH120.
            Me.ButtonZahlAbbruch.SetBounds(HW126 + HW6, HTopBetr + HH150 + HH9, HW126, HH30)
            Me.LblZahlSpEnde.SetBounds(HW126 + HW6 + HW126 + HW6, HTopBetr + HH150 + HH9, HW200, HH30)
            ' The result label stays hidden until code such as SubZahlAltLoe shows it with its
            ' message.
            Me.LblZahlSpEnde.Visible = False

            ' Vorgaben der Beträge
            HNumD = 0
            ' HNumD carries the number into each formatting call, so every amount starts at zero.
            ' TxtZahlVStProz uses FunNumDru22, the same function that prints the MwSt. % column of
            ' the account list. The amounts use FunNumDru72.
            TxtZahlAusgabeBetr.Text = FunNumDru72(HNumD)
            TxtZahlVStProz.Text = FunNumDru22(HNumD)
            TxtZahlVStBetr.Text = FunNumDru72(HNumD)
            TxtZahlLKMiete.Text = FunNumDru72(HNumD)
            TxtZahlLGSMiete.Text = FunNumDru72(HNumD)
            TxtZahlLNK.Text = FunNumDru72(HNumD)
            TxtZahlVNK.Text = FunNumDru72(HNumD)
            LblZahlSummeBetr.Text = FunNumDru72(HNumD)
            TxtZahlMwStBetr.Text = FunNumDru72(HNumD)
            TxtZahlArbeit2.Text = FunNumDru72(HNumD)
            TxtZahlArbeit3.Text = FunNumDru72(HNumD)
            TxtZahlArbeit4.Text = FunNumDru72(HNumD)

            HZahlOW = Space(1)
            ' These are the start values before any house or account is chosen. The selections
            ' made while the lists are filled below come after this reset.
            HVKtoNr = 0
            MnuAnzEhtStamm.Text = Nothing
            MnuAnzObjAu.Text = Nothing

900:
            ' HausM-Konten laden. The accounts come first: selecting the house below selects its
            ' first tenant, which evaluates the chosen account.
            HTVKtoGeladen = False
            ' The flag is cleared before the load, so the test further down can only see True if
            ' this load sets it, not a value left from earlier.
            Call SubVKtoTLaden()
            Call SubListViewVKto1Fuellen()

910:
            ' Liste der Häuser aus dem Startbildschirm übernehmen; FormClosing gives it back.
            Call SubListViewObjNrFuellen()

            ' With no house, Load returns before the account check, the booking texts and the last
            ' payment, so those stay unloaded. The form itself remains open.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                       "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & _
                       " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If

            ' The account check comes after the house check, so an empty house list is reported
            ' first even when the accounts are missing too.
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HausM-Konten fehlen !" & vbNewLine & _
                       "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

920:
            ' alte Buchungstexte
            Call SubListViewBuTexteFuellen()

930:
            ' die zuletzt gespeicherte Zahlung aus der Systemdatei anzeigen
            Call SubZahlAltSysAnzeigen()

            ' Tastenvariable
            ZKeyPress = 0

            Exit Sub

        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed, for example 300 when setting the date
            ' pickers fails. Files are closed before End stops the whole program.
            HSubFehlerText1 = "Fehler in Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            ' Datei(en) schließen
            FileClose()
            ' gesamtes Programm abbrechen
            End
        End Try

    End Sub

    ''' <summary>
    ''' Only the form's direct children are visited. A control inside a container is not set here;
    ''' it takes its container's font through normal Windows Forms font inheritance unless it has
    ''' its own font.
    ''' </summary>
    Private Sub SubBsFelderAkt() 'Subprogramm: Baustein-Einstellungen aktualisieren
        ' Menus take the menu font of the main window, every other control its field font.
        For Each HCtrl As Control In Me.Controls
            If TypeOf HCtrl Is MenuStrip Then
                HCtrl.Font = HausMStart.LblBsFontMenus.Font
            Else
                HCtrl.Font = HausMStart.LblBsFontFelder.Font
            End If
        Next
    End Sub 'BsFelderAkt

    Private Sub SubListViewObjNrFuellen()
        'SubProgramm: Spaltenüberschriften und Items für das ListViewObjNr aus der Hauptmaske übernehmen

        Try

110:
            ListViewObjNr.Columns.Clear()
            ListViewObjNr.Items.Clear()
            ' Without a sorter, row Z1 here is the same house as row Z1 in the main window.
            ListViewObjNr.ListViewItemSorter = Nothing

115:
            ' Column text, width and alignment are copied, so this list has the same columns as
            ' the main window's list.
            For Z1 = 0 To HausMStart.ListViewObjNr.Columns.Count - 1
                ListViewObjNr.Columns.Add(HausMStart.ListViewObjNr.Columns(Z1).Text, _
                        HausMStart.ListViewObjNr.Columns(Z1).Width, _
                        HausMStart.ListViewObjNr.Columns(Z1).TextAlign)
            Next

            ' This return also keeps the selection below from indexing Items(0) of an empty list.
            If HausMStart.ListViewObjNr.Items.Count = 0 Then Exit Sub

180:
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                ' The main window's own LVItemObjNr field serves as the loop variable, so after
                ' the loop it refers to the main window's last house row.
                HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items(Z1)
                LVItemObjNr = ListViewObjNr.Items.Add(HausMStart.LVItemObjNr.SubItems(0).Text)
                ' One subitem is copied per column, so each row of the main list must have as many
                ' subitems as that list has columns.
                For Z2 = 1 To HausMStart.ListViewObjNr.Columns.Count - 1
                    LVItemObjNr.SubItems.Add(HausMStart.LVItemObjNr.SubItems(Z2).Text)
                Next
            Next

220:
            ' The house marked in the main window is marked here too; its selection reads the house
            ' and fills the tenant list. Without a mark the first house is taken.
            HListViewObjNrIndex = 0
            For Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
                If HausMStart.ListViewObjNr.Items(Z1).Selected Then
                    HListViewObjNrIndex = Z1
                    Exit For
                End If
            Next
            ListViewObjNr.Items(HListViewObjNrIndex).Selected = True

312:
            ' Scrolls the list, which is shown at its small height, so the marked house is in
            ' view.
            ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Fills the account list with every account of the table loaded by SubVKtoTLaden, tenant
    ''' accounts (31, 32) included. Column 1 holds the account number that the save reads; the
    ''' hidden columns hold the sort keys ListViewVKto1_ColumnClick uses (7 to 11, 14, 15).
    ''' </summary>
    Private Sub SubListViewVKto1Fuellen()

        Try

120:
            ListViewVKto1.Columns.Clear()
            ListViewVKto1.Items.Clear()
            ' Without a sorter, each row stays where it is added, so the list comes out in
            ' ascending account number. The ▲ in column 1's header marks that order.
            ListViewVKto1.ListViewItemSorter = Nothing
            ListViewVKto1.Columns.Add(vbNullString, HW18, HorizontalAlignment.Center)
            ListViewVKto1.Columns.Add("Nr.▲", HW45, HorizontalAlignment.Right)
            ListViewVKto1.Columns.Add("Kurzbezeichnung", HW140, HorizontalAlignment.Left)
            ListViewVKto1.Columns.Add("Verarbeitungsart", HW240, HorizontalAlignment.Left)
            ListViewVKto1.Columns.Add("MwSt. %", HW75, HorizontalAlignment.Right)
            ListViewVKto1.Columns.Add("Bemerkung", HW150, HorizontalAlignment.Left)
            ListViewVKto1.Columns.Add("Art", HW45, HorizontalAlignment.Right)
            ' Columns 7 to 15: Nr. reversed, sort keys of Kurzbezeichnung and Verarbeitungsart,
            ' MwSt. up and down, key of Bemerkung, short text of the Verarbeitungsart, Art up and
            ' down.
            For Z1 = 7 To 15
                ListViewVKto1.Columns.Add(vbNullString, 0)
            Next

150:
            ' Account numbers are the table indices 1 to 99. An index whose TVKto51 entry is False
            ' gets no row.
            For IndVKtoAnf = 1 To 99
                If TVKto51(IndVKtoAnf) = False Then Continue For
                HVKtoVer = TVKtoVer(IndVKtoAnf)

                LVItemVKtoNr = ListViewVKto1.Items.Add(vbNullString)
                HFunAnz1 = IndVKtoAnf
                LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemVKtoNr.SubItems.Add(Trim(TVKtoKurz(IndVKtoAnf)))
                LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer))
                HNumD = TVKtoMwStProz(IndVKtoAnf)
                LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                LVItemVKtoNr.SubItems.Add(TVKtoBem(IndVKtoAnf))
                HFunAnz1 = HVKtoVer
                LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))

160:
                ' The reversed number: account 7 gives 93 and account 12 gives 88, so sorting on
                ' this key upwards lists the accounts from highest number to lowest.
                HFunAnz1 = 100 - IndVKtoAnf
                LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                ' SubSortAlphaFeldAb takes its input through the shared HSortAlphaFeldAbVorgabe
                ' and returns its result through HSortAlphaFeldAbAusgabe. Each key is therefore
                ' read right after its call, before the next input overwrites it.
                HSortAlphaFeldAbVorgabe = Trim(TVKtoKurz(IndVKtoAnf))
                SubSortAlphaFeldAb()
                LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(TVerText(HVKtoVer))
                SubSortAlphaFeldAb()
                LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HNumD = TVKtoMwStProz(IndVKtoAnf)
                LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                ' The reversed rate: 10 gives 89 and 20 gives 79, so sorting on this key upwards
                ' gives the MwSt. rates from highest to lowest.
                HNumD = 99 - TVKtoMwStProz(IndVKtoAnf)
                LVItemVKtoNr.SubItems.Add(FunNumDru22(HNumD))
                HSortAlphaFeldAbVorgabe = Trim(TVKtoBem(IndVKtoAnf))
                SubSortAlphaFeldAb()
                LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                LVItemVKtoNr.SubItems.Add(TVerTK8(HVKtoVer))
                HFunAnz1 = HVKtoVer
                LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
                ' The same reversal for the Verarbeitungsart number: 31 gives 69 and 32 gives 68.
                HFunAnz1 = 100 - HVKtoVer
                LVItemVKtoNr.SubItems.Add(FunAnz3N(HFunAnz1))
            Next

170:
            ' The first account is marked, so a payment never goes to an account left over from an
            ' earlier choice.
            If ListViewVKto1.Items.Count > 0 Then
                ListViewVKto1.Items(0).Selected = True
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewVKto1Fuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Sorts the old booking texts by the marked column. Column 0 is the only visible one and is
    ''' sorted by its own text, so the texts stand in alphabetical order.
    ''' </summary>
    Private Sub SubListViewBuTexteSORT()

        Try

10:
            ' With no columns there is nothing to sort by. A marked column out of range falls back
            ' to column 0, the visible text column.
            If ListViewBuTexte.Columns.Count = 0 Then Exit Sub
            If HMarkierteSpalte < 0 Or HMarkierteSpalte > ListViewBuTexte.Columns.Count - 1 Then
                HMarkierteSpalte = 0
            End If

20:
            ' HSortSpalte is set before the sorter, because assigning it sorts at once.
            HSortSpalte = HMarkierteSpalte
            ListViewBuTexte.ListViewItemSorter = New CompareByColumnA

30:
            ' Sorting moves rows, so the marked text is scrolled back into view.
            If ListViewBuTexte.SelectedIndices.Count > 0 Then
                ListViewBuTexte.Items(ListViewBuTexte.SelectedIndices(0)).EnsureVisible()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBuTexteSORT !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the payment marked in "letzte Zahlungen": the record whose number stands in the last
    ''' column is blanked in H6DZALM and the row is removed.
    ''' </summary>
    Private Sub SubZahlAltLoe()

        Try

100:
            If ListViewZahlAlt.SelectedItems.Count = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

110:
            ' Only the first marked row is handled.
            LVItemZahlAlt = ListViewZahlAlt.SelectedItems(0)
            HText1 = LVItemZahlAlt.SubItems(ListViewZahlAlt.Columns.Count - 1).Text
            ' A non-numeric record number stops the deletion before any question is asked, so CInt
            ' below only ever receives numeric text.
            If IsNumeric(HText1) = False Then
                MsgBox("interner Fehler, falsche ZAL-SatzNr !" & vbCrLf & "keine Löschung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

120:
            ' The question shows the date, booking text and amount from columns 0, 1 and 3; the
            ' account and house columns are not shown.
            HText2 = "Zahlung vom " & LVItemZahlAlt.SubItems(0).Text & Space(2) & Trim(LVItemZahlAlt.SubItems(1).Text) & _
                     Space(2) & Trim(LVItemZahlAlt.SubItems(3).Text) & " EUR löschen ?"
            If MsgBox(HText2, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If

130:
            HZalSatzNr = CInt(HText1)
            ' SubZAL61626364Loeschen gets the record through HZalSatzNr and reports back in
            ' HZalLoeJN. The row leaves the list only when that is True, so a deletion that does
            ' not happen leaves list and file in step.
            SubZAL61626364Loeschen()
            If HZalLoeJN = False Then Exit Sub

140:
            ListViewZahlAlt.Items.Remove(LVItemZahlAlt)
            ' The result label appears in the spot next to the buttons where Load placed it and
            ' hid it.
            LblZahlSpEnde.Visible = True
            LblZahlSpEnde.Text = "Zahlung gelöscht !"

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubZahlAltLoe !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Shows the last payment that FormClosing stored in H6DSYSM, as long as its record still holds
    ''' that payment (a deletion or the compaction of H6DZALM may have changed it since).
    ''' </summary>
    Private Sub SubZahlAltSysAnzeigen()

        Try

100:
            ' The system file is opened, its header read into the HSys values, and its file number
            ' closed again at once, before the payment file is opened.
            SubSys6Open()
            SubSys6GetH()
            FileClose(DNr6Sys)

            ' No row is shown for a record number below 1.
            If HSysZahlSatzNr < 1 Then Exit Sub
            ' The record count is the file length divided by 500, cut to a whole number. A file of
            ' 1250 bytes counts as 2 records, so record 3 is not read.
            If HSysZahlSatzNr > Int(FileLen(HausMDatenLw & "H6DZALM") / 500) Then Exit Sub

110:
            HZalSatzNr = HSysZahlSatzNr
            SubZalOpen()
            SubZalGetH()
            FileClose(DNr6Zal)

            ' Only ZAL61 and ZAL62 records count; any other kind of record in that slot shows
            ' nothing.
            If HZalSKZ <> "ZAL61" And HZalSKZ <> "ZAL62" Then Exit Sub
            ' Date, account and house must still match what the system file holds. The text and
            ' amount are not compared, and the row shows the system file's copies of them.
            If HZalDat <> HSysZahlDatum Or HZalVKtoNr <> HSysZahlKtoNr Or HZalObjNr <> HSysZahlObjNr Then Exit Sub

120:
            LVItemZahlAlt = ListViewZahlAlt.Items.Add(HSysZahlDatum)
            LVItemZahlAlt.SubItems.Add(Trim(HSysZahlText))
            LVItemZahlAlt.SubItems.Add(HSysZahlKtoNr.ToString)
            HNumD = HSysZahlBetr
            LVItemZahlAlt.SubItems.Add(FunNumDru72(HNumD))
            LVItemZahlAlt.SubItems.Add(HSysZahlObjNr.ToString)
            LVItemZahlAlt.SubItems.Add(HSysZahlSatzNr.ToString)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubZahlAltSysAnzeigen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

End Class
