Option Strict Off
Option Explicit On

Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the 24 columns of the payment list and fills it for the checked option: all houses,
    ''' the marked house or the marked tenant. The fill routines add their subitems in this column
    ''' order; the last column holds the ZAL record number that SubBuLoeLoe reads.
    ''' </summary>
    Private Sub SubBuLoeListViewAufbauStart()

        Try

100:
            ListViewAnzeige.Items.Clear()
            ' The sorter is removed before the columns are rebuilt, so the comparer does not run
            ' while the rows and columns are being replaced.
            ListViewAnzeige.ListViewItemSorter = Nothing
            ListViewAnzeige.Columns.Clear()
            ' 0 Datum, 1/2 Tage seit 1900 / bis 2100
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ' Width 0 hides the sort-key columns. Inserting or removing any column shifts every
            ' later index, including the record number in column 23.
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 3 Abrechnungsmonat, 4/5 Monate seit 1900 / bis 2100
            ListViewAnzeige.Columns.Add("AbMo", HW75, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 6 Haus, 7 Sortierschlüssel
            ListViewAnzeige.Columns.Add("Haus", HW200, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 8 Buchungstext, 9 Text 1, 10 Sortierschlüssel
            ListViewAnzeige.Columns.Add("Buchungstext", HW300, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 11 Konto, 12/13 auf- und absteigend
            ListViewAnzeige.Columns.Add("Kto", HW45, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 14 Betrag, 15/16 auf- und absteigend
            ListViewAnzeige.Columns.Add("Betrag EUR", HW126, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 17 Mieter-Nr., 18/19 auf- und absteigend
            ListViewAnzeige.Columns.Add("Woh.", HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 20 Alpha-Code, 21/22 auf- und absteigend
            ListViewAnzeige.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ListViewAnzeige.Columns.Add(vbNullString, 0)
            ' 23 ZAL-Satz-Nr.
            ListViewAnzeige.Columns.Add(vbNullString, 0)

200:
            ' The count is cleared first, so a fill that finds nothing or runs for no option
            ' leaves no stale number.
            LblBuLoeAnzahl.Text = vbNullString

            ' If none of the three options is checked, the list keeps its columns and stays empty.
            If RadioBuLoeAlle.Checked = True Then
                SubBuLoeListViewAufbauAlle()
            ElseIf RadioBuLoeHaus.Checked = True Then
                SubBuLoeListViewAufbauHaus()
            ElseIf RadioBuLoeMieter.Checked = True Then
                SubBuLoeListViewAufbauMieter()
            End If

        Catch ex As Exception
            ' Any exception shows the routine name and Err.Erl, which is the last numeric label
            ' passed (100 or 200 here). It then closes every open file and ends the whole program
            ' with End, so no error is ever returned to the caller.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBuLoeListViewAufbauStart !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Lists the payments of all houses in the columns of SubBuLoeListViewAufbauStart. The house
    ''' name comes from the house list, the tenant's alpha code from the tenant file of that house.
    ''' </summary>
    Private Sub SubBuLoeListViewAufbauAlle()

        ' Alpha-Codes je Haus und Mieter, Schlüssel "Haus-Nr./Mieter-Nr."; jede Mieterdatei wird
        ' nur einmal gelesen.
        Dim HAlphaCodes As New Dictionary(Of String, String)
        ' These are the houses whose tenant file has already been scanned. It is checked before
        ' anything is read, so each EHT file is opened at most once per fill.
        Dim HObjGelesen As New List(Of Short)
        ' H6ObjNr is changed below while tenant files are read, so the selected house is kept here
        ' and restored after the loop.
        Dim HObjNrAktuell As Short = H6ObjNr

        Try

100:
            LblBuLoeAnzahl.Text = vbNullString
            ListViewAnzeige.Items.Clear()
            ListViewAnzeige.ListViewItemSorter = Nothing

            Me.Cursor = Cursors.WaitCursor

            ' The record count is the file length divided by 500 bytes per record, and Int drops a
            ' partial tail. For example, 250300 bytes gives 500 records.
            IndZalEnd = Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
            For IndZalAnf = 1 To IndZalEnd

                ' The record number is set before the file is opened and read. Each pass opens,
                ' reads and closes the payment file, so no handle stays open when the tenant file
                ' is read further down.
                HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                FileClose(DNr6Zal)

                ' Only record codes ZAL61 and ZAL62 produce a row; every other code is skipped.
                If HZalSKZ <> "ZAL61" And HZalSKZ <> "ZAL62" Then Continue For

200:
                ' Hausbezeichnung aus der Liste der Häuser
                HFunAnz1 = HZalObjNr
                ' The house number is formatted with FunAnz3N to match subitem 1 of the house
                ' list. If no house matches, HObjStr stays empty and the Haus column is blank.
                HText2 = FunAnz3N(HFunAnz1)
                HObjStr = vbNullString
                For Each LVItemObjNr In ListViewObjNr.Items
                    If LVItemObjNr.SubItems(1).Text = HText2 Then
                        HObjStr = LVItemObjNr.SubItems(2).Text
                        Exit For
                    End If
                Next

210:
                ' The item text is the date. The two day counts are sort keys running in opposite
                ' directions: a date one day later gets a count one higher in column 1 and one
                ' lower in column 2.
                LVItemAnzeige = ListViewAnzeige.Items.Add(HZalDat)
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = DateDiff(DateInterval.Day, CDate(HZalDat), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                LVItemAnzeige.SubItems.Add(HZalAbMo)
                ' HZalAbMo must convert with CDate. If it does not, the exception ends the program
                ' through the handler.
                HNumI = DateDiff(DateInterval.Month, HDate1900, CDate(HZalAbMo))
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))
                HNumI = DateDiff(DateInterval.Month, CDate(HZalAbMo), HDate2100)
                LVItemAnzeige.SubItems.Add(FunNumDru60(HNumI))

220:
                LVItemAnzeige.SubItems.Add(Trim(HObjStr))
                ' SubSortAlphaFeldAb takes its input from HSortAlphaFeldAbVorgabe and returns its
                ' result in HSortAlphaFeldAbAusgabe. The input is therefore set right before each
                ' call, and the result is read right after.
                HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                LVItemAnzeige.SubItems.Add(Trim(HZalText1) & Space(1) & Trim(HZalText2) & Space(1) & Trim(HZalText3))
                LVItemAnzeige.SubItems.Add(HZalText1)
                HSortAlphaFeldAbVorgabe = HZalText1
                SubSortAlphaFeldAb()
                LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HFunAnz1 = HZalVKtoNr
                ' The account number goes in twice, once as the shown value and once as the
                ' ascending key.
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                ' The descending key uses 100 minus the account number. For example, account 5
                ' gives 95 and account 12 gives 88, so the larger account sorts first.
                HFunAnz1 = 100 - HZalVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))

230:
                ' ZAL61 shows only HZalAus. ZAL62 adds six parts; for example, 500 + 0 + 150 + 80
                ' + 0 + 0 gives 730.
                If HZalSKZ = "ZAL61" Then
                    HNumD = HZalAus
                Else
                    HNumD = HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
                End If
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                ' Both amount sort routines write to the same HSortBetrAusgabeStr, so each result
                ' is added before the next call overwrites it.
                HSortBetrAuf = HNumD
                SubSortBetrAuf(HSortBetrAuf)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = HNumD
                SubSortBetrAb(HSortBetrAb)
                LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)

240:
                If HZalSKZ = "ZAL61" Then
                    ' Ausgaben haben keinen Mieter
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    ' Expense rows get HZwSortEndeString as their tenant and alpha-code sort keys,
                    ' while the shown text stays empty.
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(vbNullString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                    LVItemAnzeige.SubItems.Add(HZwSortEndeString)
                Else
                    HFunAnz1 = HZalEhtNr1
                    HFunAnz2 = HZalEhtNr2
                    HZwZalEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    ' The descending tenant key reverses both parts. For example, 12/1 becomes
                    ' 988/99.
                    HFunAnz1 = 1000 - HZalEhtNr1
                    HFunAnz2 = 100 - HZalEhtNr2
                    HZwZalEhtNr12SortAb = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
                    LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)

250:
                    ' Alpha-Codes des Hauses beim ersten Zahlungssatz dieses Hauses lesen
                    If Not HObjGelesen.Contains(HZalObjNr) Then
                        ' The house is marked before its file is checked, so a house without an
                        ' EHT file is not looked up again either.
                        HObjGelesen.Add(HZalObjNr)
                        ' H6ObjNr is switched to the payment's house so the file name and
                        ' SubEhtOpen refer to it. The line after the loop restores it.
                        H6ObjNr = HZalObjNr
                        HDatei1 = H6ObjNr
                        HDatei36 = FunDatei6Name(HDatei1)
                        If System.IO.File.Exists(HausMDatenLw & HDatei36 & "EHT") Then
                            ' Tenant records are 10000 bytes each, and a partial tail is dropped
                            ' by Int.
                            HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000)
                            For IndEhtAnf = 1 To HEhtSatzAnz
                                HEhtSatzNr = IndEhtAnf
                                SubEhtOpen()
                                SubEhtGetH()
                                FileClose(DNr6Eht)
                                ' Only EHT61 tenant records contribute an alpha code.
                                If HEhtSKZ <> "EHT61" Then Continue For
                                HFunAnz1 = HEhtNr1
                                HFunAnz2 = HEhtNr2
                                ' This key is built with the same FunAnzEhtNr12 formatting as the
                                ' lookup key further down. If either side changed its format,
                                ' every lookup would miss.
                                HText3 = H6ObjNr.ToString & "/" & FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                                ' When two records share a key, the first one read keeps its alpha
                                ' code.
                                If Not HAlphaCodes.ContainsKey(HText3) Then HAlphaCodes.Add(HText3, Trim(HEhtAlphaCode))
                            Next
                        End If
                    End If

260:
                    HText3 = HZalObjNr.ToString & "/" & HZwZalEhtNr12SortAuf
                    ' A tenant number that is not found in its house's file gets an empty alpha
                    ' code, and that empty text is also used for its sort key.
                    If HAlphaCodes.ContainsKey(HText3) Then
                        HZwAlphaCode = HAlphaCodes(HText3)
                    Else
                        HZwAlphaCode = vbNullString
                    End If
                    LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                    LVItemAnzeige.SubItems.Add(HZwAlphaCode)
                    HSortAlphaFeldAbVorgabe = Trim(HZwAlphaCode)
                    SubSortAlphaFeldAb()
                    LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
                End If

270:
                ' ZAL-Satz-Nr.
                LVItemAnzeige.SubItems.Add(HZalSatzNr.ToString)

            Next IndZalAnf

300:
            ' The house of the house list is the current one again for the tenant file and the menus.
            H6ObjNr = HObjNrAktuell
            ' The tenant file name is rebuilt only when the restored number lies in 1 to 999.
            HDatei1 = H6ObjNr
            If H6ObjNr >= 1 And H6ObjNr <= 999 Then HDatei36 = FunDatei6Name(HDatei1)

            Me.Cursor = Cursors.Default

500:
            ' HSortSpalte is set before the sorter is assigned, and the ▲ marker goes on column 0.
            ' This pairs sort code 1 with the date column.
            HSortSpalte = 1
            ' Assigning the comparer sorts all rows at once, after the fill, rather than on each
            ' Add.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ' Any arrow left on a header from an earlier sort is removed first, so only the date
            ' column shows one.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HText1 = ListViewAnzeige.Columns(Z1).Text
                If Strings.Right(HText1, 1) = "▲" Or Strings.Right(HText1, 1) = "▼" Then
                    ListViewAnzeige.Columns(Z1).Text = Strings.Left(HText1, Len(HText1) - 1)
                End If
            Next Z1
            ListViewAnzeige.Columns(0).Text = ListViewAnzeige.Columns(0).Text & "▲"

            ' An empty list is reported, and the count label below then shows 0.
            If ListViewAnzeige.Items.Count = 0 Then
                MsgBox("keine Zahlungen gefunden !", MsgBoxStyle.Information, HProgBez)
            End If

            LblBuLoeAnzahl.Text = " Anzahl der Zahlungen = " & ListViewAnzeige.Items.Count

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBuLoeListViewAufbauAlle !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontFelder.Click

        ' HComDia1 tells H5PComDia1 what to change. Here it is set to "FE", which goes with the
        ' field font; the two other menu handlers below set "ME" and "HF".
        HComDia1 = "FE"

        H5PComDia1.Show()

        ' The field and menu fonts are copied from HausMStart again after the dialog is shown.
        SubBsFelderAkt()

    End Sub

    Private Sub MnuAnsichtBsFontMenus_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsFontMenus.Click

        HComDia1 = "ME"

        H5PComDia1.Show()

        SubBsFelderAkt()

    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(sender As Object, e As EventArgs) Handles MnuAnsichtBsBackColor.Click

        HComDia1 = "HF"

        H5PComDia1.Show()

        ' The form's background is taken from HausMStart, the form the dialog's colour is read
        ' back from.
        BackColor = HausMStart.BackColor

    End Sub

End Class
