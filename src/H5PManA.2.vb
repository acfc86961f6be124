' Builds and manages part of a form that lists accounts, applies shared fonts and hides input
' controls. SubListViewVKtoNrFuellen loads the account tables through H5PALLG2, then turns each
' matching table slot into a list row with visible columns and hidden sort-key columns.
' SubBsFelderAkt copies fonts from labels on HausMStart onto this form's controls.
' SubManAEingabefelderFalse hides the entry controls and resets ZKeyPress. Both error handlers
' report through shared fields, close all files and end the program.
Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds ListViewVKtoNr from slots 1 to 99 of the TVKto tables, keeping only slots whose
    ''' TVKtoVer value is 27.
    ''' </summary>
    Private Sub SubListViewVKtoNrFuellen()
110:    Try
120:        ListViewVKtoNr.Columns.Clear()
            ListViewVKtoNr.Items.Clear()
            ' Removing the sorter stops rows from being re-sorted while they are added, so they
            ' stay in ascending slot order, which matches the "Nr.▲" header.
            ListViewVKtoNr.ListViewItemSorter = Nothing
            ListViewVKtoNr.Columns.Add(Nothing, HW18, HorizontalAlignment.Center)
            ListViewVKtoNr.Columns.Add("Nr.▲", HW45, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Kurzbezeichnung", HW140, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("Verarbeitungsart", HW210 + HW18, HorizontalAlignment.Left)
            ListViewVKtoNr.Columns.Add("MwSt. %", HW75, HorizontalAlignment.Right)
            ListViewVKtoNr.Columns.Add("Bemerkung", HW90 + HW9, HorizontalAlignment.Left)
            HFunAnz1 = 100 - IndVKtoAnf
            ' Five zero-width columns hold sort keys: reversed number, prepared short name,
            ' prepared type text, reversed VAT rate and prepared remark.
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)
            ListViewVKtoNr.Columns.Add(Nothing, 0)

            ' Loading can change the tables, so the items are cleared again before they are
            ' filled.
            H5PALLG2.SubVKtoTLaden()
            ListViewVKtoNr.Items.Clear()

            IndVKtoAnf = 1
            Do
                HVKtoVer = TVKtoVer(IndVKtoAnf)
                If HVKtoVer = 27 Then
                    ' The first column has no header and stays blank in each row.
                    LVItemVKtoNr = ListViewVKtoNr.Items.Add("")
                    HFunAnz1 = IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(H5PALLG2.FunAnz3N(HFunAnz1))
                    LVItemVKtoNr.SubItems.Add(Trim(TVKtoKurz(IndVKtoAnf)))
                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(TVerText(HVKtoVer))
                    HNumD = TVKtoMwStProz(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))
                    LVItemVKtoNr.SubItems.Add(TVKtoBem(IndVKtoAnf))
                    ' This reversed number gives the opposite order when sorted ascending, for
                    ' example slot 5 becomes 95 and slot 12 becomes 88.
                    HFunAnz1 = 100 - IndVKtoAnf
                    LVItemVKtoNr.SubItems.Add(H5PALLG2.FunAnz3N(HFunAnz1))
                    HSortAlphaFeldAbVorgabe = Trim(TVKtoKurz(IndVKtoAnf))
                    ' SubSortAlphaFeldAb reads its input from HSortAlphaFeldAbVorgabe and writes
                    ' to HSortAlphaFeldAbAusgabe, so the input must be set before each call and
                    ' the output read right after it.
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HVKtoVer = TVKtoVer(IndVKtoAnf)
                    HSortAlphaFeldAbVorgabe = Trim(TVerText(HVKtoVer))
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    ' The VAT rate is reversed the same way, so a rate of 19 is stored as 80.
                    HNumD = 99 - TVKtoMwStProz(IndVKtoAnf)
                    LVItemVKtoNr.SubItems.Add(H5PALLG2.FunNumDru22(HNumD))
                    HSortAlphaFeldAbVorgabe = Trim(TVKtoBem(IndVKtoAnf))
                    H5PALLG2.SubSortAlphaFeldAb()
                    LVItemVKtoNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End If
                IndVKtoAnf = IndVKtoAnf + 1
            Loop While IndVKtoAnf <= 99
        Catch ex As Exception
            ' Err.Erl gives the last numbered label reached, so the message shows how far the
            ' routine got. FileClose closes every open file before End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".SubListViewVKtoNrFuellen" + vbNewLine _
                                 + "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' The menu strips take the menu font and every other control listed takes the field font. A
    ''' control not listed here keeps its own font.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        LblManAUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        ListViewVKtoNr.Font = HausMStart.LblBsFontFelder.Font
        LblManAVon.Font = HausMStart.LblBsFontFelder.Font
        DTPManAVon.Font = HausMStart.LblBsFontFelder.Font
        LblManABis.Font = HausMStart.LblBsFontFelder.Font
        DTPManABis.Font = HausMStart.LblBsFontFelder.Font
        ButtonManAAnzNeu.Font = HausMStart.LblBsFontFelder.Font
        LblManASu.Font = HausMStart.LblBsFontFelder.Font
        LblManABereits.Font = HausMStart.LblBsFontFelder.Font
        LblManARest.Font = HausMStart.LblBsFontFelder.Font
        LblManAAlphaCode.Font = HausMStart.LblBsFontFelder.Font
        LblManAAnteil.Font = HausMStart.LblBsFontFelder.Font
        LblManAVStBetr.Font = HausMStart.LblBsFontFelder.Font
        LblManAAlphaCodeAnzeige.Font = HausMStart.LblBsFontFelder.Font
        TxtManAEhtAnteil.Font = HausMStart.LblBsFontFelder.Font
        TxtManAEhtVStBetr.Font = HausMStart.LblBsFontFelder.Font
        LblManAUeb2.Font = HausMStart.LblBsFontFelder.Font
        ButtonManASp.Font = HausMStart.LblBsFontFelder.Font
        ListViewEhtNr.Font = HausMStart.LblBsFontFelder.Font
    End Sub

    ''' <summary>
    ''' Hides the entry labels, text boxes and save button, and sets ZKeyPress back to 0.
    ''' </summary>
    Private Sub SubManAEingabefelderFalse()
150:    Try
            LblManAAlphaCode.Visible = False
            LblManAAlphaCodeAnzeige.Visible = False
            LblManAAnteil.Visible = False
            LblManAVStBetr.Visible = False
            TxtManAEhtAnteil.Visible = False
            TxtManAEhtVStBetr.visible = false
            ButtonManASp.Visible = False
            LblManASpHilfe.Visible = False
            ZKeyPress = 0
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " + Name + ".SubManAEingabefelderFalse !" + vbNewLine _
                                   + "Fehlerzeile = " + CStr(Err.Erl)
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
