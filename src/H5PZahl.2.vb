' Drives the payment-entry form. When a ledger account is picked, SubZahlVKto reads its number
' from the account list and looks up the account's category in H5PKonst.TVKtoVer. Categories 31
' and 32 get a tenant-unit layout; every other category gets an expense layout. On the unit path
' it reads the selected units through H5PALLG2, prefills the amount boxes from the resulting
' H5PKonst fields and then calls SubZahlSummeUndMwSt, which totals the boxes and derives the VAT
' share. Both methods share state only through H5PKonst fields and the form's controls, so HVKtoNr
' and HVKtoVer must be set before the total is computed. Any exception is reported through
' H5PALLG2.SubFehlerMeldung, after which all files are closed and the program ends.
Partial Class H5PZahl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TxtZahlArbeit2 to 4, TxtZahlVStProz, TxtZahlVStBetr and TxtZahlAusgabeBetr are shown by
    ''' SubZahlVKto only when the account category is neither 31 nor 32, while TxtZahlLNK and
    ''' TxtZahlMwStBetr belong to the unit path.
    ''' </summary>
    Public WithEvents TxtZahlArbeit4 As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlArbeit3 As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlArbeit2 As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlMwStBetr As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlLNK As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlVStBetr As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlVStProz As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlAusgabeBetr As System.Windows.Forms.TextBox
    Public WithEvents LblZahlArbeit4 As System.Windows.Forms.Label
    Public WithEvents LblZahlArbeit3 As System.Windows.Forms.Label
    Public WithEvents LblZahlArbeit2 As System.Windows.Forms.Label
    Public WithEvents LblZahlArbeit24 As System.Windows.Forms.Label
    ''' <summary>
    ''' SubZahlVKto overwrites this hint only for categories 31, 32, 40, 1 to 28 and 61 to 63; for
    ''' any other category it keeps the text it already had.
    ''' </summary>
    Public WithEvents LblZahlHinweis As System.Windows.Forms.Label
    Public WithEvents LblZahlMwStBetr As System.Windows.Forms.Label
    Public WithEvents LblZahlLNK As System.Windows.Forms.Label
    Public WithEvents LblZahlVStBetr As System.Windows.Forms.Label
    Public WithEvents LblAusgabeBetr As System.Windows.Forms.Label
    ''' <summary>
    ''' On the expense path this entry is enabled and captioned with the account number and short
    ''' name; on the unit path it is cleared and disabled.
    ''' </summary>
    Public WithEvents MnuAnzObjAu As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Sums the payment boxes that belong to the current account category into Hilf1 and shows the
    ''' total. For units whose HEhtMGewerbeMwStJN flag is set, it also extracts the VAT contained in
    ''' that gross total.
    ''' </summary>
    Private Sub SubZahlSummeUndMwSt()
23:
        Try
            'Zahlungsbtrag:
            H5PKonst.Hilf1 = Nothing
            ' Only categories 32 and 31 add anything, so for any other category the total stays at
            ' its reset value; non-numeric boxes are skipped instead of raising a conversion
            ' error.
            Select Case H5PKonst.HVKtoVer
                Case 32
                    If IsNumeric(TxtZahlLKMiete.Text) Then H5PKonst.Hilf1 += CDec(TxtZahlLKMiete.Text)
                    If IsNumeric(TxtZahlLGSMiete.Text) Then H5PKonst.Hilf1 += CDec(TxtZahlLGSMiete.Text)
                    If IsNumeric(TxtZahlLNK.Text) Then H5PKonst.Hilf1 += CDec(TxtZahlLNK.Text)
                Case 31
                    If IsNumeric(TxtZahlVNK.Text) Then H5PKonst.Hilf1 += CDec(TxtZahlVNK.Text)
            End Select
            H5PKonst.HNumD = H5PKonst.Hilf1
            LblZahlSummeBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)

            'MwSt.:
            If H5PKonst.HVKtoNr < 1 Or H5PKonst.HVKtoNr > 99 Then Exit Sub
            ' The account number was range-checked just above because it indexes TVKtoMwStProz.
            If H5PKonst.HEhtMGewerbeMwStJN Then
                'Steuerschuldner Mieter, Gewerbemieter, MwSt rausrechnen:
                H5PKonst.HTVKtoMwStProz = H5PKonst.TVKtoMwStProz(H5PKonst.HVKtoNr)
                H5PKonst.HNumD = H5PKonst.HTVKtoMwStProz
                LblZahlMwStBetr.Text = H5PALLG2.FunNumDru22(H5PKonst.HNumD) & " % MwSt. EUR "
                ' Takes the tax out of a gross amount as gross / (100 + rate) * rate, then rounds
                ' to two places; with a total of 119 and a rate of 19, 119 / 119 * 19 gives 19.
                H5PKonst.HNumD = H5PKonst.Hilf1 / (CDec(100) + H5PKonst.HTVKtoMwStProz) * H5PKonst.HTVKtoMwStProz
                H5PKonst.HNumD = Math.Round(H5PKonst.HNumD, 2)
                TxtZahlMwStBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                ' The VAT box is editable only in this branch; in the other branch it is zeroed
                ' and disabled.
                TxtZahlMwStBetr.Enabled = True
            Else
                'Kein Steuerschuldner Mieter:
                'Mieter, Gewerbemieter usw.
                H5PKonst.HNumD = Nothing
                ' Without the flag, both the rate shown in the label and the VAT box use the reset
                ' value of HNumD.
                LblZahlMwStBetr.Text = H5PALLG2.FunNumDru22(H5PKonst.HNumD) & " % MwSt. EUR "
                TxtZahlMwStBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                TxtZahlMwStBetr.Enabled = False
            End If
        Catch ex As Exception
            ' Err.Erl gives the most recent numeric label the routine passed before failing, which
            ' shows in the error text how far it got.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubZahlSummeUndMwSt !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            ' After the message, FileClose without arguments closes every file opened with
            ' FileOpen and End stops the whole application, so an error here is not recoverable.
            H5PALLG2.SubFehlerMeldung()
            'Beenden
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to the account chosen in ListViewVKto1. It validates the account number, picks mode
    ''' "W" or "O" from the category table, hides every switchable entry control and then shows and
    ''' prefills only what that mode uses.
    ''' </summary>
    Private Sub SubZahlVKto()
5:
        Try
            ' With an empty account list the routine returns before touching any control.
            If ListViewVKto1.Items.Count = 0 Then Exit Sub
22:         H5PKonst.HVKtoNr = Nothing
            ' If several rows are selected, only the last selected row's second column remains in
            ' HText3.
            For Each LVItemVKtoNr In ListViewVKto1.SelectedItems
                H5PKonst.HText3 = LVItemVKtoNr.SubItems(1).Text
            Next
            ' A non-numeric account cell leaves HVKtoNr reset and returns before any control is
            ' hidden.
            If IsNumeric(H5PKonst.HText3) = True Then
                H5PKonst.HVKtoNr = CShort(H5PKonst.HText3)
            Else
                H5PKonst.HVKtoNr = Nothing
                Exit Sub
            End If
            ' TVKtoVer, TVKtoMwStProz and TVKtoKurz are indexed by this number, so anything
            ' outside 1 to 99 stops here with a message.
            If H5PKonst.HVKtoNr < 1 Or H5PKonst.HVKtoNr > 99 Then
                H5PKonst.HVKtoNr = Nothing
                MsgBox("Interner Fehler in der Routine  " & Me.Name & ".SubZahlVKto")
                Exit Sub
            End If
            'aus Verwaltungskonto
            H5PKonst.HVKtoVer = H5PKonst.TVKtoVer(H5PKonst.HVKtoNr)
            Select Case H5PKonst.HVKtoVer
                Case 31, 32
                    'Betriebskosten:
                    HZahlOW = "W"
                Case Else
                    'die restlichen Konten:
                    HZahlOW = "O"
            End Select
            'vorbelegen
            LblAusgabeBetr.Visible = False
            ' Every switchable control is hidden first, so the branches below only turn on what
            ' they need; ListViewEhtNr and its button are not in this list and keep their previous
            ' state until a branch sets them.
            TxtZahlAusgabeBetr.Visible = False
            LblAusgabeBetrHilfe.Visible = False
            LblZahlArbeit24.Visible = False
            LblZahlArbeit24Hilfe.Visible = False
            LblZahlArbeit2.Visible = False
            LblZahlArbeit3.Visible = False
            LblZahlArbeit4.Visible = False
            TxtZahlArbeit2.Visible = False
            TxtZahlArbeit3.Visible = False
            TxtZahlArbeit4.Visible = False
            LblZahlVStProz.Visible = False
            TxtZahlVStProz.Visible = False
            LblZahlVStProzHilfe.Visible = False
            LblZahlVStBetr.Visible = False
            TxtZahlVStBetr.Visible = False
            LblZahlVStBetrHilfe.Visible = False
            LblZahlLKMiete.Visible = False
            TxtZahlLKMiete.Visible = False
            LblZahlLKMieteHilfe.Visible = False
            LblZahlLGSMiete.Visible = False
            TxtZahlLGSMiete.Visible = False
            LblZahlLNK.Visible = False
            TxtZahlLNK.Visible = False
            LblZahlVNK.Visible = False
            TxtZahlVNK.Visible = False
            LblZahlVNKHilfe.Visible = False
            LblZahlSumme.Visible = False
            LblZahlSummeBetr.Visible = False
            LblZahlMwStBetr.Visible = False
            TxtZahlMwStBetr.Visible = False
49:         If HZahlOW = "W" Then
                ' Without a selected unit, the routine stops with all entry controls still hidden.
                If ListViewEhtNr.Items.Count = 0 Then Exit Sub
                If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
60:             For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
70:                 H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
72:                 If IsNumeric(H5PKonst.HText1) = False Then
                        ' The last column of a unit row must hold the numeric record number;
                        ' otherwise the cursor is reset and the routine stops.
                        MsgBox("Interner Fehler in der Routine  " & Me.Name & ".SubZahlVKto")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                    'Mieter aus Einheiten holen
80:                 H5PKonst.HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text)
                    ' SubEhtOpen and SubEhtGetH run with HEhtSatzNr set, and file DNr6Eht is
                    ' closed after each row; the HEht fields are used only after the loop, so with
                    ' several selected rows they reflect the last one.
                    H5PALLG2.SubEhtOpen()
                    H5PALLG2.SubEhtGetH()
                    'file close
                    FileClose(H5PKonst.DNr6Eht)
                Next
                ' Joins the two unit number parts and the trimmed alpha code, e.g. 3, 12 and "ABC"
                ' give "3 / 12  ABC" with two spaces before the code.
                H5PKonst.HText2 = CStr(H5PKonst.HEhtNr1) & " / " & CStr(H5PKonst.HEhtNr2) & Space(2) & Trim(H5PKonst.HEhtAlphaCode)
                MnuAnzEhtStamm.Visible = True
                MnuAnzEhtStamm.Enabled = True
                MnuAnzEhtStamm.Text = "Stammdaten für den Mieter Nr. " & H5PKonst.HText2 & " anzeigen"
                MnuAnzObjAu.Text = Nothing
                MnuAnzObjAu.Enabled = False
90:             ButtonListViewEhtNr.Visible = True
                ListViewEhtNr.Visible = True
                LblZahlSumme.Visible = True
                LblZahlSummeBetr.Visible = True
                LblZahlMwStBetr.Visible = True
                TxtZahlMwStBetr.Visible = True
                'Umsatzkonten:
95:             If H5PKonst.HVKtoVer = 32 Then
                    LblZahlLKMiete.Visible = True
                    TxtZahlLKMiete.Visible = True
                    LblZahlLKMieteHilfe.Visible = True
                    LblZahlLGSMiete.Visible = True
                    TxtZahlLGSMiete.Visible = True
                    LblZahlLNK.Visible = True
                    TxtZahlLNK.Visible = True
100:                LblZahlLKMiete.Text = "lfd. Kaltmiete EUR "
                    ' Prefills come from the unit fields: cold rent alone, garage plus parking
                    ' rent combined, and additional costs plus heating combined, so a garage of 40
                    ' and parking of 15 prefill one amount of 55.
                    H5PKonst.HNumD = H5PKonst.HEhtMKMiete1
                    TxtZahlLKMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                    LblZahlLGSMiete.Text = "lfd. Garage/Stellpl. EUR "
                    H5PKonst.HNumD = H5PKonst.HEhtMGMiete1 + H5PKonst.HEhtMSMiete1
                    TxtZahlLGSMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                    LblZahlLNK.Text = "lfd. " & Trim(H5PKonst.HAnwBkNk) & "k./Heizg. EUR "
                    H5PKonst.HNumD = H5PKonst.HEhtMLNK + H5PKonst.HEhtMLHz
                    TxtZahlLNK.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                    ' The hint quotes the trimmed caption of LblZahlLNK, so it must be built after
                    ' that caption is set.
                    LblZahlHinweis.Text = "Sie markieren zunächst den Mieter und erfassen die Zahlung des Mieters für Miete und " & Trim(LblZahlLNK.Text) & ", evtl. müssen die Beträge geändert werden."
                End If
150:            If H5PKonst.HVKtoVer = 31 Then
                    ' Category 31 zeroes and hides the three running-rent boxes and instead shows
                    ' the carried-forward box, prefilled and editable, from HEhtMVNK.
                    LblZahlLKMiete.Visible = False
                    H5PKonst.HNumD = Nothing
                    TxtZahlLKMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                    TxtZahlLKMiete.Visible = False
                    LblZahlLGSMiete.Visible = False
                    H5PKonst.HNumD = Nothing
                    TxtZahlLGSMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                    TxtZahlLGSMiete.Visible = False
                    LblZahlLNK.Visible = False
                    H5PKonst.HNumD = Nothing
                    TxtZahlLNK.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                    TxtZahlLNK.Visible = False
                    LblZahlVNK.Visible = True
                    LblZahlVNK.Text = "Vortrag " & Trim(H5PKonst.HAnwBkNk) & "k./Hzg. EUR "
                    TxtZahlVNK.Visible = True
                    TxtZahlVNK.Text = H5PALLG2.FunNumDru72(H5PKonst.HEhtMVNK)
                    TxtZahlVNK.Enabled = True
                    LblZahlVNKHilfe.Visible = True
                    LblZahlVNKHilfe.Enabled = True
                    ' This preset total is recomputed from TxtZahlVNK by SubZahlSummeUndMwSt
                    ' below.
                    LblZahlSummeBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HEhtMVNK)
                    LblZahlHinweis.Text = "Sie markieren zunächst den Mieter und erfassen die Zahlung des Mieters für " & Trim(LblZahlVNK.Text) & ", evtl. muss der Betrag geändert werden."
                End If
                ' This call comes after the boxes are filled because it totals their current text;
                ' it also recalculates the VAT for the selected unit's flag.
                SubZahlSummeUndMwSt()
            End If
320:        If HZahlOW = "O" Then
                'andere Konten als VKtoVer 31, 32
                H5PKonst.HNumD = Nothing
                ' The expense path starts the amount, input-tax amount and three wage-share boxes
                ' at the reset value of HNumD, and prefills the input-tax rate from the account's
                ' TVKtoMwStProz entry.
                LblAusgabeBetr.Visible = True
                TxtZahlAusgabeBetr.Visible = True
                TxtZahlAusgabeBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                LblAusgabeBetrHilfe.Visible = True
                'steuerl.:
                LblZahlVStProz.Visible = True
                TxtZahlVStProz.Visible = True
                H5PKonst.HNumD = H5PKonst.TVKtoMwStProz(H5PKonst.HVKtoNr)
                TxtZahlVStProz.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                LblZahlVStProzHilfe.Visible = True
                H5PKonst.HNumD = Nothing
                LblZahlVStBetr.Visible = True
                TxtZahlVStBetr.Visible = True
                TxtZahlVStBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                LblZahlVStBetrHilfe.Visible = True
                'Arbeitnehmer:
                'berufl.:
                LblZahlArbeit24.Visible = True
                LblZahlArbeit24Hilfe.Visible = True
                LblZahlArbeit2.Visible = True
                TxtZahlArbeit2.Visible = True
                TxtZahlArbeit2.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                LblZahlArbeit3.Visible = True
                TxtZahlArbeit3.Visible = True
                TxtZahlArbeit3.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                LblZahlArbeit4.Visible = True
                TxtZahlArbeit4.Visible = True
                TxtZahlArbeit4.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
                ' The caption combines the account number with its trimmed short name from
                ' TVKtoKurz, e.g. account 7 with short name "Wasser" gives "… Konto Nr. 7 Wasser".
                MnuAnzObjAu.Enabled = True
                MnuAnzObjAu.Visible = True
                MnuAnzObjAu.Text = "Zahlungen anzeigen für Konto Nr. " & CStr(H5PKonst.HVKtoNr) & Space(1) & Trim(H5PKonst.TVKtoKurz(H5PKonst.HVKtoNr))
                'den MnuAnzEhtStamm unsichtbar und disabled machen
                MnuAnzEhtStamm.Visible = False
                MnuAnzEhtStamm.Enabled = False
                MnuAnzEhtStamm.Text = Nothing
                'den ButtonListViewEhtNr und ListViewEhtNr unsichtbar machen
                ButtonListViewEhtNr.Visible = False
                ListViewEhtNr.Visible = False
                If H5PKonst.HVKtoVer = 40 Then _
                LblZahlHinweis.Text = "Die Ausgabe ist vom Vermieter zu tragen, z.B.Reparaturen; Ausgabenbeträge mit Minus-Vorzeichen."
                ' And binds tighter than Or, so this reads as 1 to 26, or 28, or 61 to 63;
                ' category 62 matches, while 27 is handled by the next test.
                If (H5PKonst.HVKtoVer >= 1 And H5PKonst.HVKtoVer <= 26 _
                Or H5PKonst.HVKtoVer = 28 _
                Or H5PKonst.HVKtoVer >= 61 And H5PKonst.HVKtoVer <= 63) _
                Then LblZahlHinweis.Text = "Der Zahlungsbetrag wird in der Abrechnung auf die Mieter aufgeteilt, " & vbNewLine _
                & "evtl. Vorsteuer und Lohnanteile erfassen;  Ausgabenbeträge mit Minus-Vorzeichen."
                If H5PKonst.HVKtoVer = 27 Then _
                LblZahlHinweis.Text = "Der Zahlungsbetrag wird vor der Abrechnung manuell aufgeteilt, z.B.Heizung nach Abrechnungsdienst, " & vbNewLine _
                & "evtl. Vorsteuer und Lohnanteile erfassen; Ausgabenbeträge mit Minus-Vorzeichen."
            End If
        Catch ex As Exception
            ' Same handling as in SubZahlSummeUndMwSt: report with the last label reached, close
            ' all files and terminate.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubZahlVKto !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
