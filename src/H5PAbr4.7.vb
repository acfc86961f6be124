Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' Start, layout and end of the settlement form. H5PAbr1 has set the house, the period, the
''' account tables and the account totals before it shows this form.
''' </summary>
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    'Beträge je Mieterzeile und Konto, gefüllt von SubAbr4InternAlle über SubAbr4AbrZeilen
    Dim TEhtVKtoBetrag(,) As Decimal
    Dim HAbr4InternAlleJN As Boolean

    Private Sub H5PAbr4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            Me.Icon = HausMStart.Icon
            SubBsFelderAkt()
20:
            'Menüpunkte
            MnuAbr4Ende.Text = "Ende"
            MenuStrip2.BackColor = HausMStart.MenuStrip1.BackColor
            MenuStrip2.SetBounds(HausMStart.MenuStrip1.Left, HausMStart.MenuStrip1.Top, HausMStart.MenuStrip1.Width, HausMStart.MenuStrip1.Height)
            MnuAnsicht.Text = HausMStart.MnuAnsicht.Text
            MnuAnsichtBsBackColor.Text = HausMStart.MnuAnsichtBsBackColor.Text
            MnuAnsichtBsFontFelder.Text = HausMStart.MnuAnsichtBsFontFelder.Text
            MnuAnsichtBsFontMenus.Text = HausMStart.MnuAnsichtBsFontMenus.Text

            HProgBez = HProgVer & HausMStart.MnuAbrAbr.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
30:
            'Überschrift: Haus und Abrechnungszeitraum
            LblAbr4Oben1.SetBounds(0, MenuStrip2.Top + MenuStrip2.Height + HH6, Me.ClientSize.Width, HH24)
            LblAbr4Oben1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblAbr4Oben1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblAbr4Oben1.Text = HAbrLblOben1

            'Mieterliste, bei mehr als HListViewEhtNrMaxAnz Mietern per Klick auf volle Höhe
            HListViewEhtNrHoeheKlein = HH120
            HListViewEhtNrHoeheVoll = HH450
            HListViewEhtNrMaxAnz = 4
            ListViewEhtNr.SetBounds(0, LblAbr4Oben1.Top + LblAbr4Oben1.Height + HH6, HW900, HListViewEhtNrHoeheKlein)
40:
            'Anzeige der Abrechnung
            PanelAbr4Anzeige.SetBounds(0, ListViewEhtNr.Top + HListViewEhtNrHoeheKlein + HH6, HW900,
                                       Me.ClientSize.Height - ListViewEhtNr.Top - HListViewEhtNrHoeheKlein - HH6 - 4 * HH27 - HH6)
            PanelAbr4Anzeige.BackColor = Me.BackColor
            LblListViewNKAbr.SetBounds(0, 0, HW900 - HW24, HH24)
            LblListViewNKAbr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            HTextUebNKAbrVonBis = HTextBkOderNKvoll & "abrechnung vom " & HAbrVonDatumString & " bis " & HAbrBisDatumString & ":  Mieter markieren"
            LblListViewNKAbr.Text = HTextUebNKAbrVonBis
            ListViewNKAbr.SetBounds(0, LblListViewNKAbr.Top + HH24, HW900 - HW24, HH300)
            LblListViewIhreEinz.SetBounds(0, ListViewNKAbr.Top + ListViewNKAbr.Height + HH12, HW900 - HW24, HH24)
            LblListViewIhreEinz.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblListViewIhreEinz.Text = "Ihre Einzahlungen"
            ListViewIhreEinz.SetBounds(0, LblListViewIhreEinz.Top + HH24, HW900 - HW24, HH150)
            LblListViewLohnanteileAnstellungen.SetBounds(0, ListViewIhreEinz.Top + ListViewIhreEinz.Height + HH12, HW900 - HW24, HH24)
            LblListViewLohnanteileAnstellungen.Text = "Lohnanteile für haushaltsnahe Beschäftigungsverhältnisse (§ 35a Abs. 1 EStG)"
            ListViewLohnanteileAnstellungen.SetBounds(0, LblListViewLohnanteileAnstellungen.Top + HH24, HW900 - HW24, HH120)
            LblListViewLohnanteileDienstleistungen.SetBounds(0, ListViewLohnanteileAnstellungen.Top + HH120 + HH12, HW900 - HW24, HH24)
            LblListViewLohnanteileDienstleistungen.Text = "Lohnanteile für haushaltsnahe Dienstleistungen (§ 35a Abs. 2 EStG)"
            ListViewLohnanteileDienstleistungen.SetBounds(0, LblListViewLohnanteileDienstleistungen.Top + HH24, HW900 - HW24, HH120)
            LblListViewLohnanteileHandwerker.SetBounds(0, ListViewLohnanteileDienstleistungen.Top + HH120 + HH12, HW900 - HW24, HH24)
            LblListViewLohnanteileHandwerker.Text = "Lohnanteile für Handwerkerleistungen (§ 35a Abs. 3 EStG)"
            ListViewLohnanteileHandwerker.SetBounds(0, LblListViewLohnanteileHandwerker.Top + HH24, HW900 - HW24, HH120)
            'die Lohnanteile erscheinen erst mit "Liste Lohnanteile = Ja" (SubAbr4LohnanteileStart)
            LblListViewLohnanteileAnstellungen.Visible = False
            ListViewLohnanteileAnstellungen.Visible = False
            LblListViewLohnanteileDienstleistungen.Visible = False
            ListViewLohnanteileDienstleistungen.Visible = False
            LblListViewLohnanteileHandwerker.Visible = False
            ListViewLohnanteileHandwerker.Visible = False
50:
            '4 Textzeilen unter der Abrechnung, vorbelegt aus den Stammdaten des Hauses
            TxtAbr4Z1.SetBounds(0, PanelAbr4Anzeige.Top + PanelAbr4Anzeige.Height + HH6, HW900, HH24)
            TxtAbr4Z2.SetBounds(0, TxtAbr4Z1.Top + HH27, HW900, HH24)
            TxtAbr4Z3.SetBounds(0, TxtAbr4Z2.Top + HH27, HW900, HH24)
            TxtAbr4Z4.SetBounds(0, TxtAbr4Z3.Top + HH27, HW900, HH24)
            LblAbr4TxtZ1Hilfe.SetBounds(TxtAbr4Z1.Left + TxtAbr4Z1.Width, TxtAbr4Z1.Top, HW18, HH24)
            TxtAbr4Z1.Text = VB.Trim(HObjTextAbrZ1)
            TxtAbr4Z2.Text = VB.Trim(HObjTextAbrZ2)
            TxtAbr4Z3.Text = VB.Trim(HObjTextAbrZ3)
            TxtAbr4Z4.Text = VB.Trim(HObjTextAbrZ4)
60:
            'Druckangaben rechts
            Z1 = HW900 + HW24
            GroupAbr4IhrAnsprechDruJN.SetBounds(Z1, ListViewEhtNr.Top, HW240, HH150)
            GroupAbr4NeueVorausJN.SetBounds(Z1, GroupAbr4IhrAnsprechDruJN.Top + GroupAbr4IhrAnsprechDruJN.Height + HH6, HW240, HH48)
            GroupAbr4IhreZaehlerJN.SetBounds(Z1, GroupAbr4NeueVorausJN.Top + HH48 + HH6, HW240, HH48)
            GroupAbr4IhreEinzJN.SetBounds(Z1, GroupAbr4IhreZaehlerJN.Top + HH48 + HH6, HW240, HH48)
            GroupAbr4LohnanteileJN.SetBounds(Z1, GroupAbr4IhreEinzJN.Top + HH48 + HH6, HW240, HH48)
            GroupAbr4RechNrJN.SetBounds(Z1, GroupAbr4LohnanteileJN.Top + HH48 + HH6, HW240, HH75 + HH24)
            ButtonAbr4Zurueck.SetBounds(Z1, TxtAbr4Z4.Top + TxtAbr4Z4.Height - HH30, HW126, HH30)
            ButtonAbr4Zurueck.BackColor = HausMStart.LblColorLeave.BackColor
            For Each HSteuer As Control In New Control() {GroupAbr4IhrAnsprechDruJN, GroupAbr4NeueVorausJN, GroupAbr4IhreZaehlerJN,
                                                          GroupAbr4IhreEinzJN, GroupAbr4LohnanteileJN, GroupAbr4RechNrJN}
                HSteuer.BackColor = HausMStart.LblColorLeave.BackColor
            Next
            'Ansprechpartner aus den Stammdaten des Hauses
            RadioAbr4IhrAnsprechDruJ.Checked = HObjIhrAnsprechDruJN
            RadioAbr4IhrAnsprechDruN.Checked = Not HObjIhrAnsprechDruJN
            TxtAbr4IhrAnsprechZ1.Text = VB.Trim(HObjIhrAnsprechZ1)
            TxtAbr4IhrAnsprechZ2.Text = VB.Trim(HObjIhrAnsprechZ2)
            TxtAbr4IhrAnsprechZ3.Text = VB.Trim(HObjIhrAnsprechZ3)
70:
            'Zusatzauswertungen über der Abrechnung, erst sichtbar mit einer Auswertung
            LblListViewZus.SetBounds(0, ListViewEhtNr.Top, Me.ClientSize.Width - HW126, HH24)
            LblListViewZus.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            ButtonListViewZusEnde.SetBounds(LblListViewZus.Left + LblListViewZus.Width, LblListViewZus.Top, HW126, HH24)
            ListViewZus.SetBounds(0, LblListViewZus.Top + HH24, Me.ClientSize.Width, Me.ClientSize.Height - LblListViewZus.Top - HH24)
            ListViewZus.Visible = False
            LblListViewZus.Visible = False
            ButtonListViewZusEnde.Visible = False
80:
            'Mieter des Hauses im Abrechnungszeitraum mit den Prüfungen
            SubListViewEhtNrFuellen()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub H5PAbr4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case Asc(eventArgs.KeyChar)
            Case System.Windows.Forms.Keys.Escape
            Case System.Windows.Forms.Keys.Enter
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Menus take the menu font and every other control the field font of the start form.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        For Each HSteuer As Control In New Control() {LblAbr4Oben1, ListViewEhtNr, PanelAbr4Anzeige, LblListViewNKAbr, ListViewNKAbr,
                                                      LblListViewIhreEinz, ListViewIhreEinz, LblListViewLohnanteileAnstellungen,
                                                      ListViewLohnanteileAnstellungen, LblListViewLohnanteileDienstleistungen,
                                                      ListViewLohnanteileDienstleistungen, LblListViewLohnanteileHandwerker,
                                                      ListViewLohnanteileHandwerker, LblListViewZus, ListViewZus, ButtonListViewZusEnde,
                                                      TxtAbr4Z1, TxtAbr4Z2, TxtAbr4Z3, TxtAbr4Z4, LblAbr4TxtZ1Hilfe,
                                                      GroupAbr4IhrAnsprechDruJN, RadioAbr4IhrAnsprechDruJ, RadioAbr4IhrAnsprechDruN,
                                                      TxtAbr4IhrAnsprechZ1, TxtAbr4IhrAnsprechZ2, TxtAbr4IhrAnsprechZ3, LblAbr4IhrAnsprechDruJNHilfe,
                                                      GroupAbr4NeueVorausJN, RadioAbr4NeueVorausJ, RadioAbr4NeueVorausN, LblAbr4FraNeueVorausJNHilfe,
                                                      GroupAbr4IhreZaehlerJN, RadioAbr4IhreZaehlerJ, RadioAbr4IhreZaehlerN, LblAbr4FraIhreZaehlerJNHilfe,
                                                      GroupAbr4IhreEinzJN, RadioAbr4IhreEinzJ, RadioAbr4IhreEinzN, LblAbr4FraIhreEinzJNHilfe,
                                                      GroupAbr4LohnanteileJN, RadioAbr4LohnanteileJ, RadioAbr4LohnanteileN, LblAbr4FraLohnanteileJNHilfe,
                                                      GroupAbr4RechNrJN, RadioAbr4RechNrJ, RadioAbr4RechNrN, LblAbr4RechNr, TxtAbr4RechNr, LblAbr4RechNrJNHilfe,
                                                      ButtonAbr4Zurueck}
            HSteuer.Font = HausMStart.LblBsFontFelder.Font
        Next
    End Sub

    ''' <summary>
    ''' Shows a message of the checks in SubListViewEhtNrFuellen; the caller has put it in HFehlText.
    ''' </summary>
    Private Sub SubAbr4FehlerAusgabe()
        MsgBox(HFehlText, MsgBoxStyle.Critical, HProgBez)
        HFehlText = Nothing
    End Sub

    '                                       Ende: zurück zum Hauptfenster
    Private Sub MnuAbr4Ende_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbr4Ende.Click
        FileClose()
        Me.Close()
    End Sub

    '                                       zurück: Haus und Abrechnungszeitraum neu wählen
    Private Sub ButtonAbr4Zurueck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAbr4Zurueck.Click
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub

End Class
