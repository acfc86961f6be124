' Lists the payment records of one selected tenant unit from a file of fixed-length records, lets
' the user delete chosen payments, and sends menu choices on to the program's other forms.
' SubBuLoeListViewAufbauMieter reads every 500-byte record and keeps those coded ZAL62 whose house
' number and combined unit number match the selections in ListViewObjNr and ListViewEhtNr. For
' each kept record it fills a ListViewAnzeige row with display columns and paired ascending and
' descending sort keys. The record number goes into a last hidden column, which SubBuLoeLoe reads
' back to delete each selected row. Navigation handlers close all open files and this form before
' showing the target form, and several of them first require at least one house in
' HausMStart.ListViewObjNr. The three radio buttons rebuild the list through
' SubBuLoeListViewAufbauStart.
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form
    '##################################################################################################################################################
    '
    Private Sub SubBuLoeListViewAufbauMieter()
        '
        Try
            '
            'Suche in HZAL nach gefundener Ehtnr
            '
45:         ListViewAnzeige.Items.Clear()
140:        If ListViewObjNr.Items.Count = 0 Then
                ' With no houses or no units listed there is nothing to match against, so the
                ' method returns without a message; only a missing unit selection is reported to
                ' the user.
                Exit Sub
            End If
            '
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If

            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("kein Mieter markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' The count label and the sorter are cleared before refilling. While a sorter is
            ' attached, a ListView re-sorts on each insertion, so detaching it avoids a re-sort
            ' for every row added below; a new sorter is attached once all rows are in.
            LblBuLoeAnzahl.Text = Nothing
            ListViewAnzeige.ListViewItemSorter = Nothing
            '
            'Objekte markiert ?
150:        For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Column 2 holds the object text shown in the list and column 1 the house number,
                ' which must be numeric and within 1 to 999 before it filters records. With
                ' several houses selected, HObjStr and H6ObjNr keep the values of the last one.
                HObjStr = LVItemObjNr.SubItems(2).Text
                HText1 = LVItemObjNr.SubItems(1).Text
                If IsNumeric(HText1) = False Then
                    MsgBox("Fehler in ListViewObjNr, SubBuLoeListViewAufbauMieter", 0)
                    Exit For
                End If
                H6ObjNr = HText1
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
            Next
            'suche alle markierten Ehten
            HText4 = Nothing
            ' HText4 ends up holding column 1 of the last selected unit; it is compared below with
            ' the text FunAnzEhtNr12 builds from each record, so both must use the same form.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                HText4 = LVItemEhtNr.SubItems(1).Text
            Next
            Me.Cursor = Cursors.WaitCursor
            ' The file is read as fixed 500-byte records numbered from 1; a file of 250,000 bytes
            ' gives IndZalEnd = 500, and Int drops any trailing partial record.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
            For IndZalAnf = 1 To IndZalEnd
                ' HZalSatzNr selects the record that SubZalOpen and SubZalGetH read, and the file
                ' is opened and closed again for every record; the HZal fields tested below are
                ' taken as this record's values.
                HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                FileClose(DNr6Zal)
                ' Only records coded ZAL62 for the selected house and unit get a row; these three
                ' tests skip every other record before anything is added.
                If HZalSKZ <> "ZAL62" Then
                    Continue For
                End If
                If HZalObjNr <> H6ObjNr Then
                    Continue For
                End If
                HFunAnz1 = HZalEhtNr1
                HFunAnz2 = HZalEhtNr2
                HText5 = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                If HText5 <> HText4 Then
                    Continue For
                End If
                'Objekt gefunden: in Tabelle aufnehmen
                '
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZalDat)
                ' Each date yields two numeric keys, both formatted by FunNumDru60: the days since
                ' HDate1900 for ascending order and the days left until HDate2100 for descending
                ' order. A payment 10 days after HDate1900 gets 10 as its first key, and a later
                ' payment gets a larger first key and a smaller second key.
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add(HZalAbMo)
                ' HZalAbMo is keyed the same way, but counted in months instead of days.
                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

                ' The object text is stored as it is and again as the key SubSortAlphaFeldAb
                ' derives from HSortAlphaFeldAbVorgabe into HSortAlphaFeldAbAusgabe; the input
                ' must be set before each call and the output read right after it.
                LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                LVItemAnzeige.SubItems.Add(Trim(HZalText1) & Space(1) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                LVItemAnzeige.SubItems.Add(HZalText1)
                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                ' HZalVKtoNr fills two columns unchanged and a third as 100 minus the number, so 7
                ' becomes 93 and larger numbers give smaller values for reverse order.
                HFunAnz1 = HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                HFunAnz1 = HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                HFunAnz1 = 100 - HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                ' The amount column is the sum of six amount fields of the record. SubSortBetrAuf
                ' and SubSortBetrAb each leave their key text in the shared HSortBetrAusgabeStr,
                ' so that variable has to be read right after each call.
                HNumD = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut

                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                HSortBetrAuf = HNumD
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HNumD
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                ' The unit key is built twice: once from the record's two unit numbers and once
                ' from their complements to 1000 and 100. Unit 5 / 2 also passes 995 and 98, so
                ' higher unit numbers give lower reverse keys.
                HFunAnz1 = HZalEhtNr1
                HFunAnz2 = HZalEhtNr2
                HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                HFunAnz1 = 1000 - HZalEhtNr1
                HFunAnz2 = 100 - HZalEhtNr2
                HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
                'suche Alphacode
                For Z5 = 0 To ListViewEhtNr.Items.Count - 1
370:                LVItemEhtNr = ListViewEhtNr.Items.Item(Z5)
380:                If HZwZalEhtNr12SortAuf = LVItemEhtNr.SubItems(1).Text Then
                        ' The alpha code comes from column 2 of the first ListViewEhtNr row whose
                        ' column 1 equals this record's unit key; if no row matches, HZwAlphaCode
                        ' keeps the value it had before.
                        HZwAlphaCode = LVItemEhtNr.SubItems(2).Text
                        Exit For
                    End If
                Next
400:            LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                ' The alpha code is written twice and then once more as a SubSortAlphaFeldAb key,
                ' in the same layout used for the object text.
                LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                HSortAlphaFeldAbVorgabe = Trim(HZwAlphaCode)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                ' The record number must stay the last subitem, because SubBuLoeLoe reads it at
                ' index Columns.Count - 1; the number of subitems added per row therefore has to
                ' equal the number of columns.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString) 'hidden 
                '
            Next
            Me.Cursor = Cursors.Default
500:        LblBuLoeAnzahl.Text = " Anzahl der Buchungen = " & ListViewAnzeige.Items.Count 'APR_FONT: Angepasst, weil verschiedene Schriftgrößen
            ' An empty result is reported only after the count label is set, so the label also
            ' shows zero.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Zahlungen gefunden !", MsgBoxStyle.Information, HProgBez)
            End If
            Me.Cursor = Cursors.Default
            HSortSpalte = 1
            ' HSortSpalte is set before the new CompareByColumnA is attached, once all rows exist.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
520:        For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
530:            HText1 = ListViewAnzeige.Columns(Z1).Text
540:            If Microsoft.VisualBasic.Strings.Right(HText1, 1) = ChrW(9650) Then
                    ' ChrW(9650) is the up-pointing triangle used as a sort marker. It is stripped
                    ' from every header that ends with it and then added to the first header
                    ' alone, so only one column shows it.
                    HText1 = Microsoft.VisualBasic.Strings.Left(HText1, Len(HText1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HText1
                End If
            Next Z1
            ListViewAnzeige.Columns(0).Text = ListViewAnzeige.Columns(0).Text & ChrW(9650)
        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed before the exception, which
            ' places the failure within the method. All files are then closed, and End stops the
            ' whole application instead of returning to the caller.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBuLoeListViewAufbauMieter !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '########################################################################################################################################################
    '
    Public Sub MnuBuLoeEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuLoeEnde.Click
        '
        FileClose()
        ' All files are closed before the form closes so that none stay open after leaving this
        ' screen.
        Me.Close()
    End Sub
    '########################################################################################################################################################
    '
    Private Sub SubBuLoeLoe()
        '
        Try
            'ZAL: Gegevchk löschen
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf & "Sie können auch mehrere Zahlungen markieren!", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            ' Z2 fixes the number of deletions before any row is removed, because each removal
            ' changes SelectedItems.
            Z2 = ListViewAnzeige.SelectedItems.Count
            If MsgBox(Z2 & " Zahlungen löschen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                Exit Sub
            End If
102:        For Z3 = 1 To Z2
                ' Each outer pass scans from the top for the first row still selected, deletes its
                ' record, removes the row and starts over. Starting over is needed because Remove
                ' shifts the indices of the later rows. With rows 2 and 5 selected, the first pass
                ' removes row 2, and the second finds the old row 5 at index 4.
                For Z1 = 0 To ListViewAnzeige.Items.Count - 1
                    If ListViewAnzeige.Items.Item(Z1).Selected = True Then
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)
107:                    HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text 'die letzte Spalte ist hidden und enthält die ZALSatzNr
                        ' A non-numeric hidden value leaves that row in place for this pass. A
                        ' number below 1 stops the whole deletion, and rows already deleted stay
                        ' removed.
                        If IsNumeric(HText1) Then
                            HZalSatzNr = HText1
                            If HZalSatzNr < 1 Then
                                MsgBox("interner Fehler, falsche ZAL-SatzNr = " & HZalSatzNr & vbCrLf & "keine Löschung möglich !", MsgBoxStyle.Information, HProgBez)
                                Exit Sub
                            End If
                            ' SubZAL61626364Loeschen works on the record chosen by HZalSatzNr, so
                            ' that number must be set first. The row is removed only after the
                            ' call returns, and HZalGeloescht adds one per deletion without being
                            ' reset here.
                            SubZAL61626364Loeschen()
137:                        ListViewAnzeige.Items.Item(Z1).Remove()
                            HZalGeloescht = HZalGeloescht + 1
                            Exit For
                        End If
                    End If
                Next Z1
            Next Z3
140:        LblBuLoeAnzahl.Text = "Anzahl der Zahlungen = " & ListViewAnzeige.Items.Count

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Same handling as in the list build: a message with the last label, then all files
            ' closed and the program ended.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBuLoeLoe !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Public Sub MnuBuLoeLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuLoeLoe.Click
        '
        SubBuLoeLoe()
    End Sub
    '##################################################################################################################################################
    '
    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set. Testing
    ''' Checked makes the list rebuild only once per switch.
    ''' </summary>
    Private Sub RadioBuLoeAlle_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioBuLoeAlle.CheckedChanged
        '
        If RadioBuLoeAlle.Checked = True Then SubBuLoeListViewAufbauStart()
    End Sub
    '##################################################################################################################################################
    '
    Private Sub RadioBuLoeMieter_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioBuLoeMieter.CheckedChanged
        '
        If RadioBuLoeMieter.Checked = True Then SubBuLoeListViewAufbauStart()
    End Sub
    '##################################################################################################################################################
    '
    ' Höchste Ebene
    '
    '##################################################################################################################################################
    '
    Public Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        '
        FileClose()
        ' Each navigation handler keeps the same order: close all files, close this form, then
        ' show the target form.
        Me.Close()
        H5PObj1.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        '
        FileClose()
        Me.Close()
        H5PVKto1.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        '
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            ' A screen that needs at least one house is refused while HausMStart.ListViewObjNr is
            ' empty; the other handlers with this check behave the same way.
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PEht1.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        '
        FileClose()
        Me.Close()
        H5PAnw.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        '
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If

        FileClose()
        Me.Close()
        H5PAnzSt.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        '
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PTermigO.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        '
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Me.Close()
        H5PWordgO.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        '
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        '
        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
        Exit Sub
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
        '
        FileClose()
        Me.Close()
        H5PEinz.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        '
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        '
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        '
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        '
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        '
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub
    '##################################################################################################################################################
    '
    Public Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        '
        FileClose()
        Me.Close()
        H5PAbr1.Show()
    End Sub
    '##################################################################################################################################################
    '
    Private Sub MnuSich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub
    Public Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        '
        FileClose()
        Me.Close()
        H5PSich1.Show()
    End Sub
    Public Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        '
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub
    '##################################################################################################################################################
    '
    Private Sub RadioBuLoeHaus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioBuLoeHaus.CheckedChanged
        '
        If RadioBuLoeHaus.Checked = True Then SubBuLoeListViewAufbauStart()
    End Sub
    '
    ' H5PBuLoe.vb
    '##################################################################################################################################################
End Class
