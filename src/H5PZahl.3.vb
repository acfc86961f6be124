' Saves one payment entered on the form, working mainly through shared fields in H5PKonst and
' routines in H5PALLG2. The click handler first checks the form's lists, the selected account, the
' dates and the amounts, and the account's version decides which branch runs: versions 31 and 32
' run the tenant branch, all others the expense branch. It then fills the payment record fields,
' appends the record to the payment file and stores the booking date as the house's last payment
' date. That date is copied into this form's and the main window's house lists, the new entry is
' added to the text and history lists, and the inputs are cleared. Each failed check shows a
' message and returns before anything is written; the numbered labels give Err.Erl a section
' number for the error message in the Catch block.
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PZahl
	Inherits System.Windows.Forms.Form
	
	
	
	Private Sub ButtonZahlSp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonZahlSp.Click
		
		' Any exception lands in the Catch below, which reports the last numbered label reached,
		' closes every open file and ends the program.
		Try 
			
10:
			' The three list checks come first because the selected account row, the house number
			' and the tenant row are all read from these lists further down.
			If ListViewVKto1.Items.Count = 0 Then
				'- Tabelleneinträge sind nicht vorhanden !     -
				MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
				Exit Sub
			End If 
			If ListViewObjNr.Items.Count = 0 Then
				'- Tabelleneinträge sind nicht vorhanden !     -
				MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
				Exit Sub
			End If 
			If ListViewEhtNr.Items.Count = 0 Then
				'- Tabelleneinträge sind nicht vorhanden !     -
				MsgBox("Die Stammdaten für die Mieter fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
				Exit Sub
			End If 
			
			' H6ObjNr is the house number used in the stored record and in both house list
			' updates, so it must be in the range 1 to 999.
			If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
				MsgBox("Haus Nr. von 1 - 999 !" & vbCrLf & "Zahlung wird nicht gespeichert !", MsgBoxStyle.Question, H5PKonst.HProgBez)
				Exit Sub
			End If 
			H5PKonst.HText1 = ""
			' With several selected rows, HText1 keeps the second column of the last one. With
			' none selected it stays empty, fails IsNumeric below and leads to the internal error
			' message.
			For	Each LVItemVKtoNr In ListViewVKto1.SelectedItems
				H5PKonst.HText1 = LVItemVKtoNr.SubItems(1).Text
			Next 
			' --------------------------------------------------
			' IstZahl an Stelle HVKtoNr = HText1                 |
			' --------------------------------------------------
			If IsNumeric(H5PKonst.HText1) Then
				H5PKonst.HVKtoNr = CShort(H5PKonst.HText1)
			Else 
				H5PKonst.HVKtoNr = 0
				MsgBox("Interner Fehler in der Routine  " & Name & ".ButtonZahlSp.Click", MsgBoxStyle.OkOnly)
				Exit Sub
			End If 
			' The range check must come before the next line, which uses HVKtoNr as an index into
			' TVKtoVer.
			If H5PKonst.HVKtoNr < 1 Or H5PKonst.HVKtoNr > 99 Then
				MsgBox("HausM-Konto-Nr. von 1 - 99 !" & vbCrLf & "Keine Zahlung gespeichert !", MsgBoxStyle.Question, H5PKonst.HProgBez)
				Exit Sub
			End If 
			H5PKonst.HVKtoVer = H5PKonst.TVKtoVer(H5PKonst.HVKtoNr)
			
20:
			' -------------------------------------------------------------------------
			' Wiedervermietung oder Ausgabe ? - HZahlOW - aufgrund VKto-Version !      |
			' -------------------------------------------------------------------------
			Select Case H5PKonst.HVKtoVer
				' Only versions 31 and 32 set HZahlOW to "W"; every other version gives "O". From
				' here on HZahlOW decides which fields are checked, which record kind is written
				' and which amount goes into the history list.
				Case 31, 32
					HZahlOW = "W"
				Case Else
					HZahlOW = "O"
			End Select 
			' --------------------------------------------------------------
			' Nun Buchungsdatum kleiner gleich heutiges Datum ?
			' --------------------------------------------------------------
30:
			' The booking date is only a warning: a date after today's date is saved if the user
			' answers Yes.
			H5PKonst.HDateHilfTTMMJJJJ = CDate(H5PKonst.HTagesDatumTTMMJJJJ)
			' Takes the first ten characters of the picker value's string form, which is the day,
			' month and year when the culture writes dates as dd.MM.yyyy.
			H5PKonst.HEingabeDatumDate = CDate(VB.Left(DTPZahlDatum.Value, 10))
			If H5PKonst.HEingabeDatumDate > H5PKonst.HDateHilfTTMMJJJJ Then
				If MsgBox("Warnung ! Buchungsdatum richtig ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then Exit Sub
			End If 
			' --------------------------------------------------------------
			' Nun Buchungsdatum größer gleich Anwendung Nebenkostenabrechnung ?
			' --------------------------------------------------------------
60:
			' Mid from position 4 for 7 characters keeps month and year and drops the day. The day
			' after HObjlNKAbr is the earliest allowed settlement month, so a month at or before
			' the last settlement is rejected. Both branches then leave.
			H5PKonst.HEingabeAbMoDate = CDate(Mid(DTPZahlAbMo.Value, 4, 7))
			H5PKonst.HDateHilfTTMMJJJJ = DateAdd(Microsoft.VisualBasic.DateInterval.Day, +1, CDate(H5PKonst.HObjlNKAbr))
			If H5PKonst.HEingabeAbMoDate < H5PKonst.HDateHilfTTMMJJJJ Then
				H5PKonst.HText1 = "Abrechnungsmonat nicht zugelassen! "
				If HZahlOW = "W" Then
					MsgBox(H5PKonst.HText1 & vbCrLf & Trim(H5PKonst.HAnwBkNk) & "kosten bereits abgerechnet per " & H5PKonst.HObjlNKAbr & " !" & vbCrLf & "siehe Stammdaten/Häuser... / Häuser bearbeiten !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				ElseIf HZahlOW = "O" Then 
					MsgBox(H5PKonst.HText1 & vbCrLf & "Ausgaben-Konto bereits abgerechnet per " & H5PKonst.HObjlNKAbr & " !" & vbCrLf & "siehe Stammdaten/Häuser... / Häuser bearbeiten !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If 
			End If 
			' --------------------------------------------------------------
			If HZahlOW = "O" Then
				' --------------------------------------------------
				' IstZahl an Stelle Ausgabe = Ausgabe                |
				' --------------------------------------------------
				If IsNumeric(TxtZahlAusgabeBetr.Text) Then
					' Each amount box is rewritten in FunNumDru72 format, and later steps read the
					' boxes back with CDec. The formatted text is therefore what gets checked and
					' stored.
					H5PKonst.HNumD = CDec(TxtZahlAusgabeBetr.Text)
					TxtZahlAusgabeBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
				Else 
					MsgBox(LblAusgabeBetr.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
					Exit Sub
				End If 
				' -----------------------------------------
				' Ausgabe = Null ?                         |
				' -----------------------------------------
				H5PKonst.Hilf1 = CDec(TxtZahlAusgabeBetr.Text)
				
				' A zero expense amount is rejected. Amounts beyond plus or minus 9999999.99 are
				' rejected as too large.
				If H5PKonst.Hilf1 = 0 Then
					MsgBox(LblAusgabeBetr.Text & " = Null ?", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If 
				If H5PKonst.Hilf1 < -9999999.99D Or H5PKonst.Hilf1 > 9999999.99D Then
					MsgBox("Betrag zu groß !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If 
				' --------------------------------------------------
				' IstZahl an Stelle VStBetr = VStBetr                |
				' --------------------------------------------------
				If IsNumeric(TxtZahlVStBetr.Text) Then
					H5PKonst.HNumD = CDec(TxtZahlVStBetr.Text)
					TxtZahlVStBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
				Else 
					MsgBox(LblZahlVStBetr.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
					Exit Sub
				End If 
				' The input tax amount may be zero, but it must be within the same range as the
				' main amount.
				H5PKonst.HNumD = CDec(TxtZahlVStBetr.Text)
				If H5PKonst.HNumD < -9999999.99D Or H5PKonst.HNumD > 9999999.99D Then
					MsgBox("Betrag zu groß !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If 
				' --------------------------------------------------
				' IstZahl an Stelle ZahlArbeit2 = ZahlArbeit2       |
				' --------------------------------------------------
				If IsNumeric(TxtZahlArbeit2.Text) Then
					H5PKonst.HNumD = CDec(TxtZahlArbeit2.Text)
					TxtZahlArbeit2.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
				Else 
					MsgBox(LblZahlArbeit2.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
					Exit Sub
				End If 
				' --------------------------------------------------
				' IstZahl an Stelle ZahlArbeit3 = ZahlArbeit3        |
				' --------------------------------------------------
				If IsNumeric(TxtZahlArbeit3.Text) Then
					H5PKonst.HNumD = CDec(TxtZahlArbeit3.Text)
					TxtZahlArbeit3.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
				Else 
					MsgBox(LblZahlArbeit3.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
					Exit Sub
				End If 
				' --------------------------------------------------
				' IstZahl an Stelle ZahlArbeit4 = ZahlArbeit4        |
				' --------------------------------------------------
				If IsNumeric(TxtZahlArbeit4.Text) Then
					H5PKonst.HNumD = CDec(TxtZahlArbeit4.Text)
					TxtZahlArbeit4.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
				Else 
					MsgBox(LblZahlArbeit4.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
					Exit Sub
				End If 
				
				' Z1 counts the wage fields that hold a non-zero value. A zero field skips both
				' the sign check and the count.
				H5PKonst.Z1 = 0
				' ------------------------------------------------------
				' Überprüfung des Lohns: In welchem Feld eingegeben ?  |
				' ------------------------------------------------------
				' ----------------------------------
				' Feld zwei                        |
				' ----------------------------------
				If CDec(TxtZahlArbeit2.Text) <> 0 Then
					' Each non-zero wage field must have the same sign as the expense amount. For
					' example, an expense of -120.00 with 40.00 in field two is rejected.
					If CDec(TxtZahlAusgabeBetr.Text) < 0 And CDec(TxtZahlArbeit2.Text) > 0 Then
						MsgBox("Betrag " & LblZahlArbeit2.Text & " muss das gleiche Vorzeichen tragen wie der Zahlungsbetrag !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					ElseIf CDec(TxtZahlAusgabeBetr.Text) > 0 And CDec(TxtZahlArbeit2.Text) < 0 Then 
						MsgBox("Betrag " & LblZahlArbeit2.Text & " muss das gleiche Vorzeichen tragen wie der Zahlungsbetrag !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					End If 
					H5PKonst.Z1 = H5PKonst.Z1 + 1
				End If 
				' ----------------------------------
				' Feld drei                        |
				' ----------------------------------
				If CDec(TxtZahlArbeit3.Text) <> 0 Then
					If CDec(TxtZahlAusgabeBetr.Text) < 0 And CDec(TxtZahlArbeit3.Text) > 0 Then
						MsgBox("Betrag " & LblZahlArbeit3.Text & " muss das gleiche Vorzeichen tragen wie der Zahlungsbetrag !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					ElseIf CDec(TxtZahlAusgabeBetr.Text) > 0 And CDec(TxtZahlArbeit3.Text) < 0 Then 
						MsgBox("Betrag " & LblZahlArbeit3.Text & " muss das gleiche Vorzeichen tragen wie der Zahlungsbetrag !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					End If 
					H5PKonst.Z1 = H5PKonst.Z1 + 1
				End If 
				' ----------------------------------
				' Feld vier                        |
				' ----------------------------------
				If CDec(TxtZahlArbeit4.Text) <> 0 Then
					If CDec(TxtZahlAusgabeBetr.Text) < 0 And CDec(TxtZahlArbeit4.Text) > 0 Then
						MsgBox("Betrag " & LblZahlArbeit4.Text & " muss das gleiche Vorzeichen tragen wie der Zahlungsbetrag !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					ElseIf CDec(TxtZahlAusgabeBetr.Text) > 0 And CDec(TxtZahlArbeit4.Text) < 0 Then 
						MsgBox("Betrag " & LblZahlArbeit4.Text & " muss das gleiche Vorzeichen tragen wie der Zahlungsbetrag !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					End If 
					H5PKonst.Z1 = H5PKonst.Z1 + 1
				End If 
				' --------------------------------------------------------------
				' Lohnzahlung darf nur in einem der Felder eingegeben werden ! |
				' --------------------------------------------------------------
				If H5PKonst.Z1 > 1 Then
					' Wage may be entered in at most one of the three fields: for example, 30.00
					' in field two and 10.00 in field four gives Z1 = 2 and is rejected.
					MsgBox("Der Lohnanteil darf nicht In mehreren Feldern erfasst werden !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If 
			End If 
			
80:
			If HZahlOW = "W" Then
				' --------------------------------------------------
				' Markierung für Mieter vorhanden ?
				' --------------------------------------------------
				If ListViewEhtNr.SelectedItems.Count = 0 Then
					'- ein Eintrag in der Tabelle ist nicht markiert       -
					MsgBox("Hier fehlt die Markierung für den Mieter !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
					Exit Sub
				End If 
				' For each selected tenant row, the last column holds the tenant record number.
				' The tenant file is opened, the record read and the file closed again. With
				' several rows selected, the values left in H5PKonst are those of the last row,
				' and the later steps use those.
				For	Each LVItemEhtNr In ListViewEhtNr.SelectedItems
					H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
					' --------------------------------------------------
					' IstZahl an Stelle HEhtSatzNr = HText1              |
					' --------------------------------------------------
					If Not IsNumeric(H5PKonst.HText1) Then
						MsgBox("Interner Fehler in der Routine  " & Name & ".SubZahlSp", MsgBoxStyle.OkOnly)
						Me.Cursor = System.Windows.Forms.Cursors.Default
						Exit Sub
					End If 
					H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
					' -----------
					' Ehtdatei |
					' -----------
					H5PALLG2.SubEhtOpen()
					' ----------------------------------
					' 2. Holen des Mietersatzes lfd.Jahr|
					' ----------------------------------
					H5PALLG2.SubEhtGetH()
					FileClose(H5PKonst.DNr6Eht)
				Next 
				' For version 32, a tenant end date earlier than the booking date only asks for
				' confirmation. The rent, GS rent and NK boxes are each checked, and their sum
				' must be non-zero and within range, so one of them alone may carry the whole
				' amount.
				If H5PKonst.HVKtoVer = 32 Then
					If IsDate(H5PKonst.HEhtVEnd) Then
						If CDate(H5PKonst.HEhtVEnd) < CDate(VB.Left(DTPZahlDatum.Value, 10)) Then
							If MsgBox("Warnung ! Buchungsdatum richtig ?" & vbCrLf & "Mieter Nr. " & H5PKonst.HEhtNr1 & "/" & H5PKonst.HEhtNr2 & vbCrLf & "Mieter bis " & H5PKonst.HEhtVEnd, MsgBoxStyle.Question + MsgBoxStyle.YesNo, H5PKonst.HProgBez) = MsgBoxResult.No Then Exit Sub
						End If 
					End If 
					' --------------------------------------------------
					' IstZahl an Stelle ZahlLKMiete = ZahlLKMiete        |
					' --------------------------------------------------
					If IsNumeric(TxtZahlLKMiete.Text) Then
						H5PKonst.HNumD = CDec(TxtZahlLKMiete.Text)
						TxtZahlLKMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
					Else 
						MsgBox(LblZahlLKMiete.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
						Exit Sub
					End If 
					' --------------------------------------------------
					' IstZahl an Stelle ZahlLGSMiete                    |
					' --------------------------------------------------
					If IsNumeric(TxtZahlLGSMiete.Text) Then
						H5PKonst.HNumD = CDec(TxtZahlLGSMiete.Text)
						TxtZahlLGSMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
					Else 
						MsgBox(LblZahlLGSMiete.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
						Exit Sub
					End If 
					' --------------------------------------------------
					' IstZahl an Stelle ZahlLNK = ZahlLNK                |
					' --------------------------------------------------
					If IsNumeric(TxtZahlLNK.Text) Then
						H5PKonst.HNumD = CDec(TxtZahlLNK.Text)
						TxtZahlLNK.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
					Else 
						MsgBox(LblZahlLNK.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
						Exit Sub
					End If 
					H5PKonst.Hilf1 = CDec(TxtZahlLKMiete.Text) + CDec(TxtZahlLGSMiete.Text) + CDec(TxtZahlLNK.Text)
					If H5PKonst.Hilf1 = 0 Then
						MsgBox("Betrag = Null ?", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					End If 
					If H5PKonst.Hilf1 < -9999999.99D Or H5PKonst.Hilf1 > 9999999.99D Then
						MsgBox("Betrag zu groß !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					End If 
				End If 
				' Version 31 uses only the VNK amount, and it has the same zero and range rules as
				' the version 32 sum.
				If H5PKonst.HVKtoVer = 31 Then
					' --------------------------------------------------
					' IstZahl an Stelle ZahlVNK = ZahlVNK               |
					' --------------------------------------------------
					If IsNumeric(TxtZahlVNK.Text) Then
						H5PKonst.HNumD = CDec(TxtZahlVNK.Text)
						TxtZahlVNK.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
					Else 
						MsgBox(LblZahlVNK.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
						Exit Sub
					End If 
					H5PKonst.Hilf1 = CDec(TxtZahlVNK.Text)
					If H5PKonst.Hilf1 = 0 Then
						MsgBox("Betrag = Null ?", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					End If 
					If H5PKonst.Hilf1 < -9999999.99D Or H5PKonst.Hilf1 > 9999999.99D Then
						MsgBox("Betrag zu groß !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
						Exit Sub
					End If 
				End If 
				' --------------------------------------------------
				' IstZahl an Stelle ZahlMwStBetr = ZahlMwStBetr       |
				' --------------------------------------------------
				If IsNumeric(TxtZahlMwStBetr.Text) Then
					H5PKonst.HNumD = CDec(TxtZahlMwStBetr.Text)
					TxtZahlMwStBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
				Else 
					MsgBox(LblZahlMwStBetr.Text & " prüfen !", MsgBoxStyle.Information, H5PKonst.HProgBez)
					Exit Sub
				End If 
			End If 
90:
			
			' SubZalForm runs before the record fields are set, so every field assigned below
			' keeps the value assigned here.
			H5PALLG2.SubZalForm()
			
100:
			If HZahlOW = "W" Then
				' ----------------------------------------------------------------
				' Zahlsatz: Wiedervermietung, Mieterdaten übertragen             |
				' ----------------------------------------------------------------
				H5PKonst.HZalSKZ = "ZAL62"
				H5PKonst.HZalEhtNr1 = H5PKonst.HEhtNr1
				H5PKonst.HZalEhtNr2 = H5PKonst.HEhtNr2
				If H5PKonst.HVKtoVer = 32 Then
					H5PKonst.HZalMKMiete = CDec(TxtZahlLKMiete.Text)
					H5PKonst.HZalMGSMiete = CDec(TxtZahlLGSMiete.Text)
					H5PKonst.HZalMNK = CDec(TxtZahlLNK.Text)
				End If 
				If H5PKonst.HVKtoVer = 31 Then
					H5PKonst.HZalMNK = CDec(TxtZahlVNK.Text)
				End If 
				H5PKonst.HZalMMwSt = CDec(TxtZahlMwStBetr.Text)
			End If 
120:
			If HZahlOW = "O" Then
				' ----------------------------------------------------------------
				' Zahlsatz: Ausgabe                                              |
				' ----------------------------------------------------------------
				H5PKonst.HZalSKZ = "ZAL61"
				H5PKonst.HZalAus = CDec(TxtZahlAusgabeBetr.Text)
				'- Ausgabe, NeuErw., Anfang         -
				H5PKonst.HZalAusVSt = CDec(TxtZahlVStBetr.Text)
				'- Ausgabe, NeuErw., Lohn in 4 Feldern  -
				H5PKonst.HZalArbeit2 = CDec(TxtZahlArbeit2.Text)
				H5PKonst.HZalArbeit3 = CDec(TxtZahlArbeit3.Text)
				H5PKonst.HZalArbeit4 = CDec(TxtZahlArbeit4.Text)
				'- Ausgabe, NeuErw., Ende           -
			End If 
			' ----------------------------------------------------------------
			' Return-Codes in Zahlsatz übertragen für alle Zahlungs-Typen    |
			' ----------------------------------------------------------------------------------------------------------
			' VKtoNr, Dat(Zahldatum), AbMo (Abr.-Monat / -Jahr),Angabe Ober- oder Unterkonto f. Zahlart,              |
			' Ausgabe- oder Wiedervermietungskosten (siehe Zahlart) sowie Auswahl Miete-, MWSt- oder Nebenkostensatz  |
			' ----------------------------------------------------------------------------------------------------------
			H5PKonst.HZalVKtoNr = H5PKonst.HVKtoNr
			H5PKonst.HZalText1 = TxtZahlText1.Text
			H5PKonst.HZalText2 = TxtZahlText2.Text
			H5PKonst.HZalText3 = TxtZahlText3.Text
			H5PKonst.HZalDat = VB.Left(DTPZahlDatum.Value, 10)
			H5PKonst.HZalAbMo = Mid(DTPZahlAbMo.Value, 4, 7)
			H5PKonst.HZalObjNr = H5PKonst.H6ObjNr
			' ------------------------------
			' Hauptprogramm Zahlsätze       |
			' ------------------------------
			
200:
			
			H5PALLG2.SubZalOpen()
			' The record number is one past the number of whole 500-byte blocks in the payment
			' file. For example, a file of 1500 bytes gives record 4, and a file of 1499 bytes
			' gives record 3. The file must be opened before this and closed after the write.
			H5PKonst.HZalSatzNr = CInt(Int(FileLen(H5PKonst.HausMDatenLw & "H6DZALM") / 500) + 1)
			H5PALLG2.SubZalPutH()
			
			FileClose(H5PKonst.DNr6Zal)
			
			'- nur zeitweilig zwischen-gepuffert           -
			LblZahlSpEnde.Visible = True
			LblZahlSpEnde.Text = "Zahlung gespeichert !"
			'-Ber5 Beg-
			H5PKonst.ZKeyPress = 0
			'-Ber5 End-
			' --------------------------------------------------------------
			' ListViewBuText laden                               |
			' --------------------------------------------------------------
460:
			' Builds a fixed-column text: text 1 is padded to 15 characters, text 1 plus text 2 to
			' 30, and all three to 45. A text longer than its slot shifts the following texts to
			' the right instead of being cut.
			HZwString1 = TxtZahlText1.Text
			If Len(HZwString1) < 15 Then
				HZwString1 = HZwString1 & Space(15 - Len(HZwString1))
			End If 
462:
			HZwString1 = HZwString1 & TxtZahlText2.Text
			If Len(HZwString1) < 30 Then
				HZwString1 = HZwString1 & Space(30 - Len(HZwString1))
			End If 
464:
			HZwString1 = HZwString1 & TxtZahlText3.Text
			If Len(HZwString1) < 45 Then
				HZwString1 = HZwString1 & Space(45 - Len(HZwString1))
			End If 
			' The custom sorter is cleared before the new item is added. SubListViewBuTexteSORT
			' sorts the list again afterwards on column 0.
			ListViewBuTexte.ListViewItemSorter = Nothing
475:
			LVItemBuTexte = ListViewBuTexte.Items.Add(HZwString1)
			
478:
			' ------------------------------
			' ListViewBuText ausgeben      |
			' ------------------------------
			H5PKonst.HSortAlphaFeldAbVorgabe = HZwString1
			' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and returns its
			' result in HSortAlphaFeldAbAusgabe. That result becomes the new item's second column.
			H5PALLG2.SubSortAlphaFeldAb()
			LVItemBuTexte.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
			' ------------------------------
			' Sortierung des ListView      |
			' ------------------------------
			HMarkierteSpalte = 0
			SubListViewBuTexteSORT()
			' ------------------------------
			' Arbeitsbereich Bereich 5     |
			' ------------------------------
560:
			' The house record is read, its last payment date replaced by the booking date and
			' written back. Open, read, put and close must run in this order, because the put
			' writes the record that was just read.
			H5PALLG2.SubObjOpen()
			H5PALLG2.SubObjGetH()
			H5PKonst.HObjlZahl = H5PKonst.HZalDat
			H5PALLG2.SubObjPutH()
			FileClose(H5PKonst.DNr6Obj)
			
			' ------------------------------
			' Haus-M-Start ListViewObjNr
			' ------------------------------
600:
			' The main window's house list is searched for the row whose second column equals the
			' house number, and its date column 4 is updated. The loop leaves
			' HausMStart.LVItemObjNr on that row.
			For	H5PKonst.ZObj1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
				' -------------------------------------
				' LV-InhaltsZeile holen                 |
				' -------------------------------------
				HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Item(H5PKonst.ZObj1)
				' --------------------------------------------------
				' IstZahl an Stelle HObjNr = HObjNr ------------------------------------------------------------
				' Item mit < identischem > Key im ListView-Suchen                                               |
				' ------------------------------------------------------------------------------------------------
				If CShort(HausMStart.LVItemObjNr.SubItems(1).Text) = H5PKonst.H6ObjNr Then
					HausMStart.LVItemObjNr.SubItems(4).Text = H5PKonst.HObjlZahl
					' Columns 8 and 11 are the sort keys of the date (days since HDate1900 and days to
					' HDate2100), as the main window builds them.
					H5PKonst.HNumI = DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HObjlZahl))
					HausMStart.LVItemObjNr.SubItems(8).Text = FunNumDru60(H5PKonst.HNumI)
					H5PKonst.HNumI = DateDiff(DateInterval.Day, CDate(H5PKonst.HObjlZahl), H5PKonst.HDate2100)
					HausMStart.LVItemObjNr.SubItems(11).Text = FunNumDru60(H5PKonst.HNumI)
					Exit For
				End If 
			Next 
			' FormClosing copies this form's house list back to the main window, so the same
			' row here gets the new date too.
			For	Each LVItemObjNr In ListViewObjNr.Items
				' Columns 8 and 11 are copied from HausMStart.LVItemObjNr. This relies on the loop
				' above having stopped on the matching row.
				If CShort(LVItemObjNr.SubItems(1).Text) = H5PKonst.H6ObjNr Then
					LVItemObjNr.SubItems(4).Text = H5PKonst.HObjlZahl
					LVItemObjNr.SubItems(8).Text = HausMStart.LVItemObjNr.SubItems(8).Text
					LVItemObjNr.SubItems(11).Text = HausMStart.LVItemObjNr.SubItems(11).Text
					Exit For
				End If 
			Next 
620:
			' A failed comparison shows HFehlText only as a warning. The payment has already been
			' written and is not taken back.
			H5PALLG2.SubZahlVergleichObj()
			If H5PKonst.HFehlKzSubZahlVergleichObj = False Then
				MsgBox(H5PKonst.HFehlText, MsgBoxStyle.Exclamation, H5PKonst.HProgBez)
			End If 
622:
			' Adds a history row whose columns are, in order: booking date, the three texts joined
			' by two spaces, account number, amount, house number and the new record number.
			LVItemZahlAlt = ListViewZahlAlt.Items.Add(VB.Left(DTPZahlDatum.Value, 10))
			H5PKonst.HText1 = H5PKonst.HZalText1 & Space(2) & H5PKonst.HZalText2 & Space(2) & H5PKonst.HZalText3
630:
			LVItemZahlAlt.SubItems.Add(H5PKonst.HText1)
			LVItemZahlAlt.SubItems.Add(H5PKonst.HVKtoNr.ToString)
632:
			Select Case HZahlOW
				Case "W"
					Select Case H5PKonst.HVKtoVer
						Case 32
							' For version 32 the history shows the same three-part sum that was
							' validated. For version 31 it shows VNK, and for the expense branch
							' it shows the expense amount.
							H5PKonst.HNumD = CDec(TxtZahlLKMiete.Text) + CDec(TxtZahlLGSMiete.Text) + CDec(TxtZahlLNK.Text)
						Case 31
							H5PKonst.HNumD = CDec(TxtZahlVNK.Text)
						Case Else
					End Select 
					' Ausgabe/Sanierung, Weitere Vermietungsarten (WeitVermArt)
				Case "O"
634:
					H5PKonst.HNumD = CDec(TxtZahlAusgabeBetr.Text)
				Case Else
			End Select 
			LVItemZahlAlt.SubItems.Add(H5PALLG2.FunNumDru72(H5PKonst.HNumD))
640:
			LVItemZahlAlt.SubItems.Add(H5PKonst.H6ObjNr.ToString)
650:
			LVItemZahlAlt.SubItems.Add(H5PKonst.HZalSatzNr.ToString)
660:
			' The index of the new last row. It is scrolled into view only when the list holds at
			' least two rows.
			HListViewZahlAltIndex = CShort(ListViewZahlAlt.Items.Count - 1)
661:
			' --------------------------------------------------
			' letzte Position im ListView-Zahlalt sichtbar machen
			' --------------------------------------------------------------
			' Item mit < identischem > Key im ListView-Suchen              |
			' --------------------------------------------------------------
			If HListViewZahlAltIndex >= 1 Then
672:
				ListViewZahlAlt.Items.Item(HListViewZahlAltIndex).EnsureVisible()
			End If 
700:
			' All amount boxes are reset to formatted zero. HZahlOW is set to a single space and
			' HVKtoNr to 0, so the next click reads both again from the selections. Focus returns
			' to the booking date for the next entry.
			H5PKonst.HNumD = 0
			' Initialisierungen
			TxtZahlAusgabeBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlVStProz.Text = H5PALLG2.FunNumDru22(H5PKonst.HNumD)
			TxtZahlVStBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlLKMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlLGSMiete.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlLNK.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlVNK.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			LblZahlSummeBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlMwStBetr.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlArbeit2.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlArbeit3.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			TxtZahlArbeit4.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
			HZahlOW = Space(1)
			H5PKonst.HVKtoNr = 0
			H5PKonst.ZKeyPress = 0
			DTPZahlDatum.Focus()
			
		Catch excep As Exception
			' Err.Erl holds the last numbered label passed before the exception, for example 200
			' for a failure while writing the payment record. FileClose with no arguments closes
			' all open files before End stops the program.
			H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Name & ".ButtonZahlSp.Click !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
			H5PALLG2.SubFehlerMeldung()
			FileClose()
			End 
		End Try 
	End Sub
End Class
