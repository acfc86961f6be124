' Part of the payment entry form. It gathers the distinct booking texts of earlier payments into a
' pick list, normalises numeric fields when focus leaves them, and derives the input-tax amount
' from a gross amount and a rate. Most menu handlers close every open file and this form before
' opening another program form. Values pass between these methods through shared H5PKonst fields
' such as HNumD, HZalSatzNr and HBuTextSp, not through parameters. Every Try block here ends the
' whole application after reporting an error.
Imports H30Test.H5PKonst
Imports H30Test.H5PALLG2
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PZahl
	Inherits System.Windows.Forms.Form
	'======================================================================================
	'  H30Test - Hausverwaltung - H5PZahl Zahlungen HausM (früher Kasse)
	' Datei Programme/Verwaltung/H5PZahl.frm
	' Programm zum Erfassen, Ändern sowie Anzeigen von Zahlungen.
	'======================================================================================

#Region "Windows Form Designer generated code "
	''' <summary>
	''' These controls are declared WithEvents so that the Handles clauses below, the three text
	''' Enter handlers and the help label click, can bind to them.
	''' </summary>
	Public WithEvents TxtZahlText3 As System.Windows.Forms.TextBox
	Public WithEvents TxtZahlText2 As System.Windows.Forms.TextBox
	Public WithEvents TxtZahlText1 As System.Windows.Forms.TextBox
	Public WithEvents LblZahlDatumHilfe As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' Fills ListViewBuTexte with each distinct, non-blank booking text found in payment records of
    ''' kind ZAL61 or ZAL62, so earlier texts can be chosen again. The visible first column holds
    ''' the text. The second column has zero width and holds a sort key made by SubSortAlphaFeldAb.
    ''' </summary>
    Private Sub SubListViewBuTexteFuellen()
        ' On any failure the handler builds a message with VB.Err.Erl, the last numeric line label
        ' reached (20, 300, 330 and so on). It shows the message, closes all files and ends the
        ' application with End.
        Try
20:         Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Columns and items are rebuilt from scratch on every call. The sorter is removed so
            ' items added in the loop are not re-sorted one at a time.
            ListViewBuTexte.Columns.Clear()
            ListViewBuTexte.Columns.Add("alte Buchungstexte übernehmen, Klick hier ▼", ListViewBuTexte.Width - H5PKonst.HW24 + H5PKonst.HW3, System.Windows.Forms.HorizontalAlignment.Left)
            ListViewBuTexte.Columns.Add(Nothing, 0)
            ListViewBuTexte.Items.Clear()
            ListViewBuTexte.ListViewItemSorter = Nothing

            'Buchungstexte
            'alle Zahlungen lesen
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The payment file is read as fixed 500-byte records, and Int drops a trailing partial
            ' record. For example, 2,750 bytes gives IndZalEnd = 5, so records 1 to 5 are read.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)

300:        For IndZalAnf = 1 To IndZalEnd
                ' Record numbers start at 1. SubZalOpen and SubZalGetH read the record named in
                ' HZalSatzNr, and the file is closed after each read, so each pass opens and
                ' closes it once.
                H5PKonst.HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                FileClose(DNr6Zal) ' Zahlung
330:            If H5PKonst.HZalSKZ = "ZAL61" Or H5PKonst.HZalSKZ = "ZAL62" Then
                    ' HBuTextSp is the "add this text" flag. Any check below that clears it sends
                    ' the record to NextIndZalG without adding it.
                    H5PKonst.HBuTextSp = True
                    ' The three text parts are joined with no separator, and the joined string is
                    ' the stored text. A text whose first character is below code 32 counts as no
                    ' text, and so does a text of exactly 45 blanks.
                    HZwString1 = H5PKonst.HZalText1 & H5PKonst.HZalText2 & H5PKonst.HZalText3
340:                If Asc(VB.Left(HZwString1, 1)) < 32 Then
                        H5PKonst.HBuTextSp = False
                    Else
350:                    If HZwString1 = Space(45) Then
                            H5PKonst.HBuTextSp = False
                        Else
360:                        For IndBuTexte = 0 To ListViewBuTexte.Items.Count - 1
                                ' Linear duplicate check against the texts already listed. The
                                ' comparison is exact, so texts that differ only in case are both
                                ' kept. Exit For stops at the first match. The flag is also
                                ' cleared when a listed item starts with a control character or is
                                ' 45 blanks, and the loop then continues.
                                LVItemBuTexte = ListViewBuTexte.Items(IndBuTexte)
                                HZwString2 = LVItemBuTexte.SubItems(0).Text
                                If Asc(VB.Left(HZwString2, 1)) < 32 Then
                                    H5PKonst.HBuTextSp = False
                                Else
370:                                If HZwString2 = Space(45) Then
                                        H5PKonst.HBuTextSp = False
                                    Else
                                        If HZwString1 = HZwString2 Then
                                            H5PKonst.HBuTextSp = False
                                            Exit For
                                        End If
                                    End If
                                End If

                            Next
                            If Not H5PKonst.HBuTextSp Then
                                GoTo NextIndZalG
                            End If
400:                        LVItemBuTexte = ListViewBuTexte.Items.Add(HZwString1)
410:                        H5PKonst.HSortAlphaFeldAbVorgabe = HZwString1
                            ' SubSortAlphaFeldAb works through shared fields: input in
                            ' HSortAlphaFeldAbVorgabe, result in HSortAlphaFeldAbAusgabe. That
                            ' result becomes the hidden second subitem.
                            SubSortAlphaFeldAb()
                            LVItemBuTexte.SubItems.Add(H5PKonst.HSortAlphaFeldAbAusgabe)
                        End If
                    End If
                End If

NextIndZalG:
            Next IndZalAnf
420:        HMarkierteSpalte = 0
            ' The list is sorted once, after all records are read, with HMarkierteSpalte set to 0
            ' just before the call.
            SubListViewBuTexteSORT()

            Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Name & ".SubListViewBuTexteFuellen !" & vbCrLf & "Fehlerzeile = " & VB.Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Resets the cursor in case a wait cursor was left, and closes every open file before closing
    ''' the form.
    ''' </summary>
    Public Sub MnuZahlEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuZahlEnde.Click
        Cursor = System.Windows.Forms.Cursors.Default
        FileClose()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The deletion itself is done by SubZahlAltLoe.
    ''' </summary>
    Public Sub MnuZahlLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuZahlLoe.Click
        SubZahlAltLoe()
    End Sub
	''' <summary>
	''' On leaving, the field gets the leave colour back and non-numeric input becomes 0. The value
	''' is then rewritten through FunNumDru72, so the box always shows a formatted number; for
	''' example "abc" turns into the formatted zero.
	''' </summary>
	Private Sub TxtZahlArbeit2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlArbeit2.Leave
        TxtZahlArbeit2.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtZahlArbeit2.Text) Then
            H5PKonst.HNumD = CDec(TxtZahlArbeit2.Text)
        Else
            H5PKonst.HNumD = 0
        End If
        TxtZahlArbeit2.Text = FunNumDru72(H5PKonst.HNumD)

    End Sub

	''' <summary>
	''' Same normalisation as TxtZahlArbeit2, and no totals are recalculated here.
	''' </summary>
	Private Sub TxtZahlArbeit3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlArbeit3.Leave
        TxtZahlArbeit3.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtZahlArbeit3.Text) Then
            H5PKonst.HNumD = CDec(TxtZahlArbeit3.Text)
        Else
            H5PKonst.HNumD = 0
        End If
        TxtZahlArbeit3.Text = FunNumDru72(H5PKonst.HNumD)

    End Sub

	Private Sub TxtZahlArbeit4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlArbeit4.Leave
        TxtZahlArbeit4.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtZahlArbeit4.Text) Then
            H5PKonst.HNumD = CDec(TxtZahlArbeit4.Text)
        Else
            H5PKonst.HNumD = 0
        End If
        TxtZahlArbeit4.Text = FunNumDru72(H5PKonst.HNumD)

    End Sub

    ''' <summary>
    ''' Normalises the gross expense amount, then derives the input-tax amount from it and the rate
    ''' in TxtZahlVStProz.
    ''' </summary>
    Private Sub TxtAusgabeBetr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlAusgabeBetr.Leave
        Try
120:        TxtZahlAusgabeBetr.BackColor = HausMStart.LblColorLeave.BackColor

122:        If IsNumeric(TxtZahlAusgabeBetr.Text) Then
125:            H5PKonst.HNumD = CDec(TxtZahlAusgabeBetr.Text)
            Else
                H5PKonst.HNumD = 0
            End If
            ' The allowed range is ±9,999,999.99. A value outside it, such as 12,000,000, is reset
            ' to 0 rather than capped.
            If H5PKonst.HNumD < -9999999.99D Or H5PKonst.HNumD > 9999999.99D Then H5PKonst.HNumD = 0
            TxtZahlAusgabeBetr.Text = FunNumDru72(H5PKonst.HNumD)

            ' A non-numeric rate gives a warning and leaves the input-tax amount as it was.
            If Not IsNumeric(TxtZahlVStProz.Text) Then
                MsgBox(LblZahlVStProz.Text & " prüfen !", MsgBoxStyle.Exclamation, H5PKonst.HProgBez)
                Exit Sub
            End If

140:        If CDec(TxtZahlAusgabeBetr.Text) = 0 Or CDec(TxtZahlVStProz.Text) = 0 Then
                ' A zero amount or a zero rate sets the input-tax amount to 0. A negative rate
                ' matches neither branch, so the input-tax amount is left unchanged.
                H5PKonst.HNumD = 0
                TxtZahlVStBetr.Text = FunNumDru72(H5PKonst.HNumD)
            End If
150:        If CDec(TxtZahlAusgabeBetr.Text) <> 0 And CDec(TxtZahlVStProz.Text) > 0 Then
                ' Computes the tax contained in a gross amount as amount / (100 + rate) * rate.
                ' For example, 119.00 at rate 19 gives 119 / 119 * 19 = 19.00.
                Hilf1 = CDec(TxtZahlAusgabeBetr.Text) / (100 + CDec(TxtZahlVStProz.Text)) * CDec(TxtZahlVStProz.Text)
                ' The sign is flipped, so 119.00 entered gives −19.00, opposite in sign to the
                ' amount.
                Hilf1 = Hilf1 * -1
                ' Math.Round to two digits rounds a midpoint to the even digit, so 0.125 becomes
                ' 0.12.
                Hilf1 = System.Math.Round(Hilf1, 2)
                H5PKonst.HNumD = Hilf1
                TxtZahlVStBetr.Text = FunNumDru72(H5PKonst.HNumD)
            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".TxtZahlAusgabeBetr.Leave !" & vbCrLf & "Fehlerzeile = " & VB.Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' The VAT amount is only normalised here and is not recalculated from other fields.
    ''' </summary>
    Private Sub TxtZahlMwStBetr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlMwStBetr.Leave
        TxtZahlMwStBetr.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtZahlMwStBetr.Text) Then
            H5PKonst.HNumD = CDec(TxtZahlMwStBetr.Text)
        Else
            H5PKonst.HNumD = 0
        End If
        TxtZahlMwStBetr.Text = FunNumDru72(H5PKonst.HNumD)

    End Sub

    ''' <summary>
    ''' After normalising, SubZahlSummeUndMwSt is called on every leave, even when the value did not
    ''' change.
    ''' </summary>
    Private Sub TxtZahlLNK_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlLNK.Leave
        Try
60:         TxtZahlLNK.BackColor = HausMStart.LblColorLeave.BackColor
            If IsNumeric(TxtZahlLNK.Text) Then
                H5PKonst.HNumD = CDec(TxtZahlLNK.Text)
            Else
                H5PKonst.HNumD = 0
            End If
            TxtZahlLNK.Text = FunNumDru72(H5PKonst.HNumD)
            SubZahlSummeUndMwSt()

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Name & ".TxtZahlLNK.Leave !" & vbCrLf & "Fehlerzeile = " & VB.Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

	''' <summary>
	''' The three text Enter handlers trim the padding so editing starts without surrounding blanks,
	''' and they switch to the enter colour.
	''' </summary>
	Private Sub TxtZahlText1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlText1.Enter
		TxtZahlText1.Text = Trim(TxtZahlText1.Text)
        TxtZahlText1.BackColor = HausMStart.LblColorEnter.BackColor
	End Sub

    Private Sub TxtZahlText2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlText2.Enter
        TxtZahlText2.Text = Trim(TxtZahlText2.Text)
        TxtZahlText2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlText3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlText3.Enter
        TxtZahlText3.Text = Trim(TxtZahlText3.Text)
        TxtZahlText3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' A typed input-tax amount is only normalised and is not checked against the rate or the gross
    ''' amount.
    ''' </summary>
    Private Sub TxtZahlVStBetr_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlVStBetr.Leave
        TxtZahlVStBetr.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtZahlVStBetr.Text) Then
            H5PKonst.HNumD = CDec(TxtZahlVStBetr.Text)
        Else
            H5PKonst.HNumD = 0
        End If
        TxtZahlVStBetr.Text = FunNumDru72(H5PKonst.HNumD)

    End Sub
    ''' <summary>
    ''' The rate is formatted with FunNumDru22, while the amount fields use FunNumDru72.
    ''' </summary>
    Private Sub TxtZahlVStProz_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtZahlVStProz.Leave
        Try
30:         TxtZahlVStProz.BackColor = HausMStart.LblColorLeave.BackColor
            If IsNumeric(TxtZahlVStProz.Text) Then
                H5PKonst.HNumD = CDec(TxtZahlVStProz.Text)
            Else
                H5PKonst.HNumD = 0
            End If
            TxtZahlVStProz.Text = FunNumDru22(H5PKonst.HNumD)
            ' The rate is kept only when HVKtoNr is between 1 and 99. Otherwise, for example with
            ' HVKtoNr = 0, the rate becomes 0 and the handler exits without recalculating, so any
            ' existing input-tax amount stays.
            If H5PKonst.HVKtoNr < 1 Or H5PKonst.HVKtoNr > 99 Then
                H5PKonst.HNumD = 0
                TxtZahlVStProz.Text = FunNumDru72(H5PKonst.HNumD)
                Exit Sub
            End If
            ' The gross amount is normalised again here so the CDec calls below read a formatted
            ' number. Unlike the amount's own Leave handler, there is no range check here.
            If IsNumeric(TxtZahlAusgabeBetr.Text) Then
                H5PKonst.HNumD = CDec(TxtZahlAusgabeBetr.Text)
            Else
                H5PKonst.HNumD = 0
            End If
            TxtZahlAusgabeBetr.Text = FunNumDru72(H5PKonst.HNumD)

            ' Unlike TxtAusgabeBetr_Leave, this branch exits, so the computation below runs only
            ' for a non-zero amount and a non-zero rate.
            If CDec(TxtZahlAusgabeBetr.Text) = 0 Or CDec(TxtZahlVStProz.Text) = 0 Then
                H5PKonst.HNumD = 0
                TxtZahlVStBetr.Text = FunNumDru72(H5PKonst.HNumD)
                Exit Sub
            End If
            ' Same formula and sign flip as in TxtAusgabeBetr_Leave: 238.00 at rate 19 gives 238 /
            ' 119 * 19 = 38.00, stored as −38.00.
            If CDec(TxtZahlAusgabeBetr.Text) <> 0 And CDec(TxtZahlVStProz.Text) > 0 Then
                Hilf1 = CDec(TxtZahlAusgabeBetr.Text) / (100 + CDec(TxtZahlVStProz.Text)) * CDec(TxtZahlVStProz.Text)
                Hilf1 = Hilf1 * -1
                Hilf1 = System.Math.Round(Hilf1, 2)
                H5PKonst.HNumD = Hilf1
                TxtZahlVStBetr.Text = FunNumDru72(H5PKonst.HNumD)
            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Name & ".TxtZahlVStProz !" & vbCrLf & "Fehlerzeile = " & VB.Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Navigation handlers close all files and this form before showing the target form, so files
    ''' opened here are not left open for it.
    ''' </summary>
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Me.Close()
        H5PObj1.Show()
    End Sub
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub
    ''' <summary>
    ''' Checks the house list on HausMStart, not this form's own list. When that list is empty, the
    ''' user stays on this form.
    ''' </summary>
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub
    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub
    ''' <summary>
    ''' The menu entry for this same program only shows a notice and does not navigate.
    ''' </summary>
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, H5PKonst.HProgBez)
        Exit Sub
    End Sub
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    ''' <summary>
    ''' When houses exist this handler does nothing. It only warns when the list is empty.
    ''' </summary>
    Public Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        Try
111:        If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler In der Routine " & Name & ".MnuAus" & vbCrLf & "Fehlerzeile = " & VB.Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    Public Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Me.Close()
        H5PEinz.Show()
    End Sub
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub
    ''' <summary>
    ''' Like MnuAus_Click, this handler only shows the empty-house warning and opens nothing.
    ''' </summary>
    Private Sub MnuAbr_Click(sender As Object, e As EventArgs) Handles MnuAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            Exit Sub
        End If
        Exit Sub
    End Sub

    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub
    ''' <summary>
    ''' The house check runs before FileClose, so a refused call leaves this form and its files
    ''' untouched.
    ''' </summary>
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    ''' <summary>
    ''' Builds the help text in the shared H5PKonst.Hilfe, with each line appended to the text so
    ''' far. The text is shown as a popup 100 pixels right of and 20 pixels below the label's
    ''' top-left corner, converted to screen coordinates.
    ''' </summary>
    Private Sub LblZahlDatumHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlDatumHilfe.Click
        H5PKonst.Hilfe = "Das Buchungsdatum ist das Zahlungsdatum."
        H5PKonst.Hilfe = Hilfe & vbCrLf & "Über das Buchungsdatum werden einige Auswertungen gesteuert."
        H5PKonst.Hilfe = Hilfe & vbCrLf & "Wir empfehlen die Eingabe über den Terminkalender."
        H5PKonst.Hilfe = Hilfe & vbCrLf & "Bei der Eingabe über die Tastatur beachten Sie bitte das Format TT.MM.JJJJ"
        System.Windows.Forms.Help.ShowPopup(Me, H5PKonst.Hilfe, LblZahlDatumHilfe.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
End Class
