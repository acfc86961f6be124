' Gives a data-entry form its hover and focus colouring, amount formatting, help popups,
' navigation to other forms and column sorting for the account list. Every colour change copies
' the BackColor of one of two reference labels on HausMStart, LblColorEnter or LblColorLeave, so
' the palette is set in one place. Drop-down lists switch between a "Voll" height and a "Klein"
' height held in shared variables. Other forms are opened by first writing shared variables such
' as HUebergabeObjNr, HUebergabeVKtoNr and a caller marker like HAufrufObj1Anz; this form then
' disables itself. Trapped errors report the routine and the last numeric label through Err.Erl,
' close all files and end the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Declared WithEvents so that MnuAnzStObj_Click can attach to it through its Handles clause.
    ''' </summary>
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
#End Region

    ''' <summary>
    ''' Enter and leave handlers come in pairs: MouseEnter tints a control while the pointer is over
    ''' it and MouseLeave restores the shared leave colour, so a new field needs both handlers or it
    ''' stays tinted.
    ''' </summary>
    Private Sub TxtZahlText3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText3.MouseEnter
        TxtZahlText3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlVStBetr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVStBetr.MouseEnter
        TxtZahlVStBetr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlVStProz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVStProz.MouseEnter
        TxtZahlVStProz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtZahlArbeit2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit2.MouseLeave
        TxtZahlArbeit2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlArbeit3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit3.MouseLeave
        TxtZahlArbeit3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlArbeit4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlArbeit4.MouseLeave
        TxtZahlArbeit4.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlAusgabeBetr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlAusgabeBetr.MouseLeave
        TxtZahlAusgabeBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlMwStBetr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlMwStBetr.MouseLeave
        TxtZahlMwStBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlLNK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLNK.MouseLeave
        TxtZahlLNK.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlText1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText1.MouseLeave
        TxtZahlText1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlText2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText2.MouseLeave
        TxtZahlText2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlText3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlText3.MouseLeave
        TxtZahlText3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlVStBetr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVStBetr.MouseLeave
        TxtZahlVStBetr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlVStProz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlVStProz.MouseLeave
        TxtZahlVStProz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblZahlAbMoHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlAbMoHilfe.Click
34:
        ' The handler below reads Err.Erl, which reports the numeric label passed last, so a
        ' failure shows 34 for the general text or 70 for the house-specific part.
        On Error GoTo LblZahlAbMoHilfe_Click_Error


        ' Hilfe is a shared string; this first assignment replaces whatever text an earlier popup
        ' left in it.
        Hilfe = "Der Abrechnungsmonat wird aus dem Datum gebildet, Format MM.JJJJ"
        Hilfe = Hilfe & vbCrLf & "Über den Abrechnungsmonat werden die Abrechnungen gesteuert."
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Das Feld Abrechnungsmonat können Sie ändern."
        Hilfe = Hilfe & vbCrLf & "Beispiel:"
        Hilfe = Hilfe & vbCrLf & "  Ein Mieter zahlt die Miete für den Monat Januar 1995 am 28.12.1994."
        Hilfe = Hilfe & vbCrLf & "  Buchungsdatum 28.12.1994"
        Hilfe = Hilfe & vbCrLf & "  Abrechnungsmonat 01.1995 nach Ihrer Änderung, Format MM.JJJJ"
        Hilfe = Hilfe & vbCrLf & "Beispiel:"
        Hilfe = Hilfe & vbCrLf & "  Die Gebühren für die Heizkostenabrechnung des Kalenderjahres 1994 werden am 23.03.1995 bezahlt."
        Hilfe = Hilfe & vbCrLf & "  Buchungsdatum 23.03.1995"
        Hilfe = Hilfe & vbCrLf & "  Abrechnungsmonat 12.1994 nach Ihrer Änderung"

70:
        ' Arming On Error again does not change the jump target, but it follows label 70, so
        ' errors from Mid or MnuStObj.Text are reported as 70.
        On Error GoTo LblZahlAbMoHilfe_Click_Error

        Hilfe = Hilfe & vbCrLf
        ' Mid takes seven characters starting at position 4 of HObjlNKAbr, the length of an
        ' MM.JJJJ value; a shorter string just yields fewer characters.
        Hilfe = Hilfe & vbCrLf & "Der Abrechnungsmonat für dieses Haus muss nach dem Monat " & Mid(HObjlNKAbr, 4, 7) & " liegen."
        Hilfe = Hilfe & vbCrLf & "Beachten Sie dazu bitte das Feld >letzte " & Trim(HAnwBkNk) & "kostenabrechnung bis zum<"
        Hilfe = Hilfe & vbCrLf & "im Bildschirm >" & MnuStObj.Text & "<."

        ' PointToScreen turns the offset (100, 20) inside the label into screen coordinates, so
        ' the popup opens to the right of and below the label wherever the form is.
        Help.ShowPopup(Me, Hilfe, LblZahlAbMoHilfe.PointToScreen(New Point(100, 20)))
        Exit Sub

' Common error exit: HSubFehlerText1 is filled before SubFehlerMeldung runs, FileClose closes
' every file opened with FileOpen, and End stops the whole application instead of returning to the
' form.
LblZahlAbMoHilfe_Click_Error: 'Fehler wird abgefangen
        HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".LblZahlAbMoHilfe !" & vbCrLf & "Fehler-Zeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
        ' Files are closed before this form closes and the journal form opens; MnuJourAlle_Click
        ' keeps the same order.
        FileClose()
        Me.Close()
        H5PJourHaus.Show()
    End Sub
    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        FileClose()
        Me.Close()
        H5PJourAlle.Show()
    End Sub
    Private Sub TxtZahlLKMiete_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLKMiete.Leave
55:
        On Error GoTo TxtZahlLKMiete_Leave_Error


        TxtZahlLKMiete.BackColor = HausMStart.LblColorLeave.BackColor
        ' IsNumeric guards CDec, so text such as "abc" or an empty field becomes 0 and is shown as
        ' a formatted zero instead of raising an error.
        If IsNumeric(TxtZahlLKMiete.Text) Then
            ' A number beyond the Decimal range still fails in CDec; that error reaches the
            ' handler, which ends the program.
            HNumD = CDec(TxtZahlLKMiete.Text)
        Else
            HNumD = 0
        End If
        ' The field is overwritten with FunNumDru72's result, so the user's own typing is replaced
        ' on every leave.
        TxtZahlLKMiete.Text = FunNumDru72(HNumD)

        ' Runs after the field is rewritten, so it sees the formatted value rather than the raw
        ' input.
        SubZahlSummeUndMwSt()
        Exit Sub


TxtZahlLKMiete_Leave_Error: 'Fehler wird abgefangen
        HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".TxtZahlLKMiete.Leave !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub TxtZahlLGSMiete_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLGSMiete.Leave
45:
        On Error GoTo TxtZahlLGSMiete_Leave_Error


        ' Same sequence as TxtZahlLKMiete_Leave: restore the colour, parse or fall back to 0,
        ' reformat, then call SubZahlSummeUndMwSt.
        TxtZahlLGSMiete.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtZahlLGSMiete.Text) Then
            HNumD = CDec(TxtZahlLGSMiete.Text)
        Else
            HNumD = 0
        End If
        TxtZahlLGSMiete.Text = FunNumDru72(HNumD)

        SubZahlSummeUndMwSt()
        Exit Sub


TxtZahlLGSMiete_Leave_Error: 'Fehler wird abgefangen
        HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".TxtZahlLGSMiete.Leave !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub TxtZahlLGSMiete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLGSMiete.MouseEnter
        TxtZahlLGSMiete.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlLKMiete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLKMiete.MouseEnter
        TxtZahlLKMiete.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtZahlLKMiete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLKMiete.MouseLeave
        TxtZahlLKMiete.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtZahlLGSMiete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZahlLGSMiete.MouseLeave
        TxtZahlLGSMiete.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
10:
        On Error GoTo MnuAnzStObj_Click_Error


        ' With an empty house list the user gets a critical message instead of the display form.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        ' Object numbers outside 1 to 999 return silently; for example 0 or 1000 shows nothing and
        ' gives no message.
        If (H6ObjNr < 1) Or (H6ObjNr > 999) Then Exit Sub

        ' The object number is handed on in HUebergabeObjNr, which is set before the other form is
        ' shown.
        HUebergabeObjNr = H6ObjNr

133:
        On Error GoTo MnuAnzStObj_Click_Error

        ' "Zahl" marks this form as the caller; this form is then disabled, and nothing in this
        ' handler enables it again.
        HAufrufObj1Anz = "Zahl"
        Me.Enabled = False
        H5PObj1Anz.Show()

        Exit Sub

MnuAnzStObj_Click_Error: 'Fehler wird abgefangen
        HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuAnzStObj !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub MnuAnzObjAu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzObjAu.Click
111:
        On Error GoTo MnuAnzObjAu_Click_Error


        If ListViewVKto1.Items.Count = 0 Then
            MsgBox("Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        ' Account numbers outside 1 to 99 return silently, which also keeps the TVKtoVer index
        ' inside that range.
        If (HVKtoNr < 1) Or (HVKtoNr > 99) Then Exit Sub
        HVKtoVer = TVKtoVer(HVKtoNr)
        ' Only HVKtoVer values 1 to 28 and 40 to 63 continue; 28 and 40 pass, while 30 or 64 reach
        ' Case Else and return with no message. The empty first Case just lets the allowed ranges
        ' fall through.
        Select Case (HVKtoVer)
            Case 1 To 28, 40 To 63
            Case Else
                Exit Sub
        End Select

        On Error GoTo MnuAnzObjAu_Click_Error
        HUebergabeVKtoNr = HVKtoNr

173:
        HAufrufObjAuAnz = "Zahl"
        Me.Enabled = False
        H5PObjAuAnz.Show()

        Exit Sub

MnuAnzObjAu_Click_Error: 'Fehler wird abgefangen
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuZahlAnzObjAu !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub MnuAnzStEhtStamm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click

        ' This handler has no error trap; an empty unit list simply returns with no message.
        If ListViewEhtNr.Items.Count = 0 Then Exit Sub

        HAufrufEhtAnz = "Zahl"
        Me.Enabled = False

        H5PEhtAnz.Show()

    End Sub
    Private Sub ListViewBuTexte_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.Leave
        ' Leaving always collapses the list to the small height, whatever state the Click toggle
        ' left it in.
        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
        ListViewBuTexte.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewBuTexte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.Click
        ' Each click switches between the two heights; BringToFront runs only when expanding, so
        ' the full list is drawn over neighbouring controls.
        If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then
            ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
        Else
            ListViewBuTexte.Height = HListViewBuTexteHoeheVoll
            ListViewBuTexte.BringToFront()
        End If
    End Sub
    Private Sub ListViewBuTexte_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.MouseEnter
        With ListViewBuTexte
            .BackColor = HausMStart.LblColorEnter.BackColor
        End With
    End Sub

    ''' <summary>
    ''' The popup is anchored to the text box TxtZahlLKMiete, not to the label that was clicked.
    ''' </summary>
    Private Sub LblZahlLKMieteHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblZahlLKMieteHilfe.Click

        Hilfe = "Die Beträge aus den Stammdaten, Bildschirm >" & MnuStEht.Text & "<,  werden vorgegeben, evtl. ist eine Änderung erforderlich"
        Hilfe = Hilfe & VB.vbCrLf & "Beträge immer einschl. MwSt."
        Help.ShowPopup(Me, Hilfe, TxtZahlLKMiete.PointToScreen(New Point(100, 20)))
        Exit Sub

    End Sub
    ''' <summary>
    ''' The list expands on any header click, even for columns that are not sortable and later leave
    ''' through Case Else.
    ''' </summary>
    Private Sub ListViewVKto1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewVKto1.ColumnClick
        ListViewVKto1.Height = HListViewVKto1HoeheVoll
        ListViewVKto1.BringToFront()
        On Error GoTo ListViewVKto1_ColumnClick_Error


        ' The header text still carries any arrow set by an earlier click, which is how the
        ' current sort direction is read.
        HColTextGes = Me.ListViewVKto1.Columns(e.Column).Text


7:
        On Error GoTo ListViewVKto1_ColumnClick_Error

        ' Drops the last character, expecting an arrow; the result is used only in the branches
        ' where HColZeichenRechts really is ▲ or ▼.
        HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)


8:
        On Error GoTo ListViewVKto1_ColumnClick_Error
        HColZeichenRechts = Strings.Right(HColTextGes, 1)


10:
        On Error GoTo ListViewVKto1_ColumnClick_Error
        ' Each sortable column toggles between two keys in HSortSpalte. No arrow or ▼ sorts by the
        ' first key and shows ▲, while ▲ switches to the second key and shows ▼. Clicking column 1
        ' three times from a plain header gives keys 1, 7, 1 with arrows ▲, ▼, ▲. Column 0, column
        ' 5 and any column above 6 exit with no change.
        Select Case e.Column
            Case 1
                Select Case HColZeichenRechts
                    Case "▲"
                        HSortSpalte = 7
                        ' HSortSpalte is set before a new CompareByColumnA is assigned, because
                        ' assigning ListViewItemSorter sorts the items at once.
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▼"
                    Case "▼"
                        HSortSpalte = 1
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▲"
                    Case Else
                        HSortSpalte = 1
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & "▲"
                End Select
12:

            Case 2
                Select Case HColZeichenRechts
                    Case "▲"
                        HSortSpalte = 8
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▼"
                    Case "▼"
                        HSortSpalte = 2
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▲"
                    Case Else
                        HSortSpalte = 2
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & "▲"
                End Select
            Case 3
                Select Case HColZeichenRechts
                    Case "▲"
                        HSortSpalte = 9
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▼"
                    Case "▼"
                        HSortSpalte = 3
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▲"
                    Case Else
                        HSortSpalte = 3
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & "▲"
                End Select
            ' Column 4 does not use its own index as a key; it toggles between 10 and 11.
            Case 4
                Select Case HColZeichenRechts
                    Case "▲"
                        HSortSpalte = 11
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▼"
                    Case "▼"
                        HSortSpalte = 10
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▲"
                    Case Else
                        HSortSpalte = 10
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & "▲"
                End Select
            ' Column 6 likewise toggles between keys 14 and 15.
            Case 6
                Select Case HColZeichenRechts
                    Case "▲"
                        HSortSpalte = 15
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▼"
                    Case "▼"
                        HSortSpalte = 14
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & "▲"
                    Case Else
                        HSortSpalte = 14
                        Me.ListViewVKto1.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & "▲"
                End Select
            Case Else
                Exit Sub
        End Select


20:
        On Error GoTo ListViewVKto1_ColumnClick_Error

        ' Arrows are removed from every header, the clicked one included, so after the final
        ' assignment only the clicked column shows an arrow.
        For Z1 = 0 To ListViewVKto1.Columns.Count - 1
            HSortSpalte1 = ListViewVKto1.Columns(Z1).Text
            HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
            If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewVKto1.Columns(Z1).Text = HSortSpalte1
            End If
        Next Z1


110:
        On Error GoTo ListViewVKto1_ColumnClick_Error

        ' HColTextGes holds the clicked header with its new arrow; it is written last so the
        ' removal loop cannot clear it.
        ListViewVKto1.Columns(e.Column).Text = HColTextGes
        Exit Sub

ListViewVKto1_ColumnClick_Error: 'Fehler wird abgefangen
        HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewVKto1.ColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub ListViewVKto1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKto1.Click
        ' Same height toggle as ButtonZahlVKtoNr, followed by SubZahlVKto; a click that changes
        ' the selection also raises SelectedIndexChanged, so SubZahlVKto can run more than once
        ' for a single click.
        If ListViewVKto1.Height = HListViewVKto1HoeheVoll Then
            ListViewVKto1.Height = HListViewVKto1HoeheKlein
        Else
            ListViewVKto1.Height = HListViewVKto1HoeheVoll
            ListViewVKto1.BringToFront()
        End If
        SubZahlVKto()
    End Sub
    Private Sub ListViewVKto1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKto1.Leave
        ListViewVKto1.Height = HListViewVKto1HoeheKlein
        ListViewVKto1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewVKto1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKto1.MouseEnter
        With ListViewVKto1
            .BackColor = HausMStart.LblColorEnter.BackColor
        End With
    End Sub
    Private Sub ListViewVKto1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKto1.MouseLeave
        ListViewVKto1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewVKto1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKto1.SelectedIndexChanged
        ' Runs on every selection change, including changes made with the keyboard, not only on
        ' mouse clicks.
        SubZahlVKto()
    End Sub
    Private Sub ButtonZahlVKtoNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZahlVKtoNr.Click
        If ListViewVKto1.Height = HListViewVKto1HoeheVoll Then
            ListViewVKto1.Height = HListViewVKto1HoeheKlein
        Else
            ListViewVKto1.Height = HListViewVKto1HoeheVoll
            ListViewVKto1.BringToFront()
        End If
    End Sub
    Private Sub ButtonZahlObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonZahlObjNr.Click
        ' The house list uses the same toggle between its own small and full heights.
        If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
        Else
            ListViewObjNr.Height = HListViewObjNrHoeheVoll
            ListViewObjNr.BringToFront()
        End If
    End Sub
    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        With ListViewEhtNr
            .BackColor = HausMStart.LblColorEnter.BackColor
        End With
    End Sub
    Private Sub ListViewVKto1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewVKto1.Enter
        ListViewVKto1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Both focus and pointer give the enter colour; either Leave or MouseLeave restores the leave
    ''' colour, so moving the mouse away removes the tint even while the list has focus.
    ''' </summary>
    Private Sub ListViewZahlAlt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewZahlAlt.Enter
        ListViewZahlAlt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewZahlAlt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewZahlAlt.MouseEnter
        ListViewZahlAlt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewBuTexte_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.Enter
        ListViewBuTexte.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEhtNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
        ' Leaving resets both the height and the Top to the compact values, so the unit list
        ' returns to its small layout.
        ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
        ListViewEhtNr.Top = HListViewEhtNrTopKlein
        ' The first selected index is stored in HListViewEhtNrIndex and scrolled into view, so the
        ' chosen unit stays visible in the small list; with no selection both stay as they were.
        If ListViewEhtNr.SelectedIndices.Count > 0 Then
            HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
            If HListViewEhtNrIndex >= 0 Then
                ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
            End If
        End If
    End Sub
    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewZahlAlt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewZahlAlt.Leave
        ListViewZahlAlt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewZahlAlt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewZahlAlt.MouseLeave
        ListViewZahlAlt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewBuTexte_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBuTexte.MouseLeave
        ListViewBuTexte.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
End Class
