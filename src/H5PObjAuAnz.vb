' Lists the payment records of one HausM account for one house, limited to the months since the
' last settlement, with a total for each amount column. On load the form is sized against
' HausMStart. SubListViewObjNrStart then checks the account and house numbers, derives the month
' range and scans the payment file record by record, storing the record numbers of matches in
' TVKtoZALSatzNr. SubListViewAufbauStart re-reads exactly those records into the list, adds a grey
' sum row and sorts by a hidden key column; the two steps share only that array and module-level
' variables, so they must run in that order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class H5PObjAuAnz
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The row currently being filled; after SubListViewAufbauStart it ends up pointing at the sum
    ''' row.
    ''' </summary>
    Private LVItemAnzeige As System.Windows.Forms.ListViewItem
    Dim HSuVKtoBetr As Decimal ' Konten Summen Felder Konto
    ''' <summary>
    ''' Like HSuVKtoBetr, these running totals are reset at the start of SubListViewAufbauStart and
    ''' feed the sum row.
    ''' </summary>
    Dim HSuVKtoVSt As Decimal
    Dim HSuArbeit2 As Decimal
    Dim HSuArbeit3 As Decimal
    Dim HSuArbeit4 As Decimal
    ''' <summary>
    ''' Record numbers of matching payments, filled from index 1 upward; 0 marks a free slot and
    ''' index 0 is never used.
    ''' </summary>
    Dim TVKtoZALSatzNr(1000) As Integer
    Dim HEingabeAbMoVonString As String
    Dim HEingabeAbMoBisString As String

    Public Sub SubListViewObjNrStart()

        Try
100:
            ' ***** Plausitest Eingaben ****
130:
            ' The account number also indexes TVKtoKurz later, so anything outside 1 to 99 stops
            ' here before any file is read.
            If (HUebergabeVKtoNr < 1 Or H5PKonst.HUebergabeVKtoNr > 99) Then
                MsgBox("HausM-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, "HausM.3.0 ")
                Exit Sub
            End If
140:
            If (H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999) Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, "HausM.3.0 ")
                Exit Sub
            End If

            ' The object record is read and its file closed before the month range is built from
            ' HObjlNKAbr.
            SubObjOpen()
            SubObjGetH()
            FileClose(DNr6Obj)
200:
            ListViewAnzeige.Items.Clear()
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' ***** Zeiträume Mo-Von-Bis aufbereiten (EingabeAbMo) *****
220:
            ' The range starts with the first day of the month after the last settlement; a
            ' settlement on 30.06. makes 01.07. the start, so July's bookings are shown.
            HEingabeAbMoVonDate = DateAdd(DateInterval.Month, 1, DateSerial(Year(CDate(HObjlNKAbr)), Month(CDate(HObjlNKAbr)), 1))
            ' Mid keeps seven characters from the fourth, which for a day-first date text drops
            ' the leading day and any time part.
            HEingabeAbMoVonString = HEingabeAbMoVonDate.ToString ' Format wird im Formatzahl-Monat angepasst
            HEingabeAbMoVonString = Mid(HEingabeAbMoVonString, 4, 7)
230:
            ' Seven characters from the fourth position of the day-month-year string give month
            ' and year, which are converted implicitly to a Date.
            HEingabeAbMoBisDate = Mid(HTagesDatumTTMMJJJJ, 4, 7)
            HEingabeAbMoBisString = HEingabeAbMoBisDate.ToString ' Format wird im Formatzahl-Monat angepasst
            HEingabeAbMoBisString = Mid(HEingabeAbMoBisString, 4, 7)

            ' Example: after a settlement on 30.06., a run while today is still in June gives a
            ' start of 01.07., which lies after June, so nothing is listed.
            If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then ' Date Variables, zeigt die Reihenfolge der gecheckten Dates
                MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

240:
            HText3 = " Zahlungen anzeigen für das Konto Nr. " & CStr(HUebergabeVKtoNr) & Space(1) & Trim(H5PKonst.TVKtoKurz(H5PKonst.HUebergabeVKtoNr))
            HText3 = HText3 & ", Abrechnungs-Monate " & HEingabeAbMoVonString & " bis " & HEingabeAbMoBisString
            LblObjAuAnzUeb1.Text = HText3
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ListViewAnzeige.Items.Clear()
            ' Clearing every slot to 0 keeps record numbers from an earlier run from being listed
            ' again.
            ReDim TVKtoZALSatzNr(1000)
250:
            ' File length divided by 500 and truncated is the count of records, which are
            ' addressed by number 1 to IndZalEnd; for example, 25,000 bytes give records 1 to 50.
            IndZalEnd = VB.Int(FileLen(HausMDatenLw & "H6DZALM") / 500)
260:
            ' Each record is opened, read and closed on its own, with HZalSatzNr set beforehand;
            ' that number is what gets stored on a match.
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf
                SubZalOpen()
                SubZalGetH()
                FileClose(DNr6Zal)
                ' A record is kept only if it has kind ZAL61, the chosen house and account, and a
                ' settlement month within the range on both ends.
                If HZalSKZ <> "ZAL61" Then GoTo NAechsterSatz
                If HZalObjNr <> H6ObjNr Then GoTo NAechsterSatz
                If HZalVKtoNr <> HUebergabeVKtoNr Then GoTo NAechsterSatz
                HZalAbMoDate = HZalAbMo
                If HZalAbMoDate < HEingabeAbMoVonDate Then GoTo NAechsterSatz
                If HZalAbMoDate > HEingabeAbMoBisDate Then GoTo NAechsterSatz
                ' ***** Satznummer in Array TVKtoZALSatzNr speichern ********
600:
                ' The first free slot takes the number; once all 1000 slots are filled, further
                ' matches are not stored and will not appear in the list.
                For Z1 = 1 To 1000
                    If TVKtoZALSatzNr(Z1) = 0 Then
                        TVKtoZALSatzNr(Z1) = HZalSatzNr
                        Exit For
                    End If
                Next Z1
NAechsterSatz:
            Next IndZalAnf
            Me.Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            ' Err.Erl reports the last numeric label passed, such as 220 or 600, which is what the
            ' labels in this routine exist for; afterwards all files are closed and End stops the
            ' whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub SubBsFelderAkt()
        ' Fonts are taken from labels on HausMStart, so the look follows the settings held there.
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        ' ****************************
        ' ***** Übeschriften Haus ******
        LblObjAuAnzUeb1.Font = HausMStart.LblBsFontFelder.Font
        LblObjAuAnzUeb2.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
    End Sub
    Private Sub H5PObjAuAnz_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

    End Sub
    Private Sub H5PObjAuAnz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
100:
        Try
            '***************************************
            '***** Formularfestlegungen          ***
            '***************************************
            Me.ForeColor = H30Test.HausMStart.ForeColor
            Me.BackColor = H30Test.HausMStart.BackColor
            ' Option Strict Off lets the Double quotient round into the integer width; a start
            ' form 1100 wide gives 1000.
            Me.Width = H30Test.HausMStart.Width / 1.1
            Me.Height = H30Test.HausMStart.Height - H5PKonst.HH120
            Me.SetBounds(H5PKonst.HW57, H5PKonst.HH60, Me.Width, Me.Height) 'horizontal, vertikal, Breite, Höhe
            Me.KeyPreview = True
            '***************************************
            '***** Titel, Icon und Menueinträge  ***
            '***************************************
            SubBsFelderAkt()
            H5PKonst.HProgBez = "HausM.3.0 "
            SubMeTextProgBezAnw()
            Me.Text = H5PKonst.HMeTextProgBezAnw
            Me.Icon = H30Test.HausMStart.Icon
            MenuStrip2.Left = HausMStart.MenuStrip1.Left
            MenuStrip2.Top = HausMStart.MenuStrip1.Top
            MenuStrip2.Height = HausMStart.MenuStrip1.Height
            MenuStrip2.Width = Me.Width - H5PKonst.HW24
            '***************************************
            '***** Überschrift                   ***
            '***************************************
            LblObjAuAnzUeb1.Left = 0
            LblObjAuAnzUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblObjAuAnzUeb1.Height = H5PKonst.HH24
            LblObjAuAnzUeb1.Width = MenuStrip2.Width
            LblObjAuAnzUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblObjAuAnzUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            ' Only a provisional heading; SubListViewObjNrStart replaces it with account name and
            ' month range once its checks pass.
            LblObjAuAnzUeb1.Text = " Zahlungen anzeigen für das Konto Nr. " & H5PKonst.HUebergabeVKtoNr.ToString

            LblObjAuAnzUeb2.Left = 0
            LblObjAuAnzUeb2.Top = LblObjAuAnzUeb1.Top + LblObjAuAnzUeb1.Height
            LblObjAuAnzUeb2.Height = LblObjAuAnzUeb1.Height
            LblObjAuAnzUeb2.Width = LblObjAuAnzUeb1.Width
            LblObjAuAnzUeb2.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblObjAuAnzUeb2.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblObjAuAnzUeb2.Text = "Den vollständigen Bildschirm finden Sie im Programm >" & HausMStart.MnuAus.Text & "/ " & HausMStart.MnuAusObjAu.Text & "<"

            ListViewAnzeige.Left = 0
            ListViewAnzeige.Top = LblObjAuAnzUeb2.Top + LblObjAuAnzUeb2.Height + H5PKonst.HH3
            ListViewAnzeige.Height = H5PKonst.HH510
            ListViewAnzeige.Width = LblObjAuAnzUeb1.Width

270:
            ' The record numbers are collected first and the list is built from them afterwards;
            ' the list is still built after an early exit from the checks.
            SubListViewObjNrStart()

            Me.Cursor = System.Windows.Forms.Cursors.Default
            SubListViewAufbauStart()

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub SubListViewAufbauStart()

        Try
100:
            With ListViewAnzeige
                .Columns.Clear()
                ' A zero-width first column holds the sort key so it stays hidden.
                .Columns.Add(Nothing, 0)
                .Columns.Add("Nr.", H5PKonst.HW57, HorizontalAlignment.Right)
                .Columns.Add("Bezeichnung", H5PKonst.HW126, HorizontalAlignment.Left)

                .Columns.Add("Datum", H5PKonst.HW90, HorizontalAlignment.Left)
                .Columns.Add("AbMo", H5PKonst.HW90, HorizontalAlignment.Left)
                .Columns.Add("Text", H5PKonst.HW200, HorizontalAlignment.Left)

                .Columns.Add("Betrag EUR", H5PKonst.HW105, HorizontalAlignment.Right)
                .Columns.Add("Vorst. EUR", H5PKonst.HW105, HorizontalAlignment.Right)
                .Columns.Add("Anstellung ", H5PKonst.HW105, HorizontalAlignment.Right)
                .Columns.Add("Dienstleistg.", H5PKonst.HW105, HorizontalAlignment.Right)
                .Columns.Add("Handwerker", H5PKonst.HW105, HorizontalAlignment.Right)

                .Items.Clear()
                ' With no sorter, rows keep their insertion order until the sorter is set at the
                ' end.
                .ListViewItemSorter = Nothing
            End With
150:
            HSuVKtoBetr = 0
            HSuVKtoVSt = 0
            HSuArbeit2 = 0
            HSuArbeit3 = 0
            HSuArbeit4 = 0

160:
            ' All 1000 slots are walked and zeros are skipped, so gaps in the array do no harm.
            For IndZal = 1 To 1000
200:
                If TVKtoZALSatzNr(IndZal) = 0 Then
                Else
                    HZalSatzNr = TVKtoZALSatzNr(IndZal)
                    SubZalOpen()
                    SubZalGetH()
                    FileClose(DNr6Zal)
                    ' The payment date as a count of days since HDate1900 becomes the hidden key;
                    ' ordering by date relies on FunNumDru60 producing text that sorts like the
                    ' number.
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat))
                    LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI))
                    HFunAnz1 = HUebergabeVKtoNr
                    LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
                    ' The name comes from the account being shown, not from the payment record.
                    LVItemAnzeige.SubItems.Add(H5PKonst.TVKtoKurz(H5PKonst.HUebergabeVKtoNr)) 'Bezeichnung

40:
                    LVItemAnzeige.SubItems.Add(HZalDat)
                    LVItemAnzeige.SubItems.Add(HZalAbMo)
                    LVItemAnzeige.SubItems.Add(HZalText1 & Space(2) & HZalText2 & Space(2) & HZalText3)

                    ' Each amount is shown formatted and added unformatted to its Decimal total,
                    ' so the sum row is not affected by display rounding.
                    HNumD = HZalAus
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HSuVKtoBetr = HSuVKtoBetr + HNumD

                    HNumD = HZalAusVSt
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HSuVKtoVSt = HSuVKtoVSt + HNumD

                    HNumD = HZalArbeit2
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HSuArbeit2 = HSuArbeit2 + HNumD

                    HNumD = HZalArbeit3
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HSuArbeit3 = HSuArbeit3 + HNumD

                    HNumD = HZalArbeit4
                    LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))
                    HSuArbeit4 = HSuArbeit4 + HNumD
                End If
            Next IndZal
            ' *** Summen Konto *************************
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString)

            LVItemAnzeige.BackColor = Color.LightGray
            LVItemAnzeige.ForeColor = Color.Black

            HFunAnz1 = HUebergabeVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemAnzeige.SubItems.Add(H5PKonst.TVKtoKurz(H5PKonst.HUebergabeVKtoNr)) 'Bezeichnung
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("")
            LVItemAnzeige.SubItems.Add("Summe EUR")

            HNumD = HSuVKtoBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            HNumD = HSuVKtoVSt
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            HNumD = HSuArbeit2
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            HNumD = HSuArbeit3
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            HNumD = HSuArbeit4
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD))

            HSortSpalte = 0
            ' Setting the sorter sorts the list at once; CompareByColumnA reads HSortSpalte, which
            ' is therefore set to the key column just before.
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA()

            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAufbauStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Public Sub MnuObjAuAnzEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObjAuAnzEnde.Click
        ' All open files are closed before the form closes; FormClosing then re-enables the
        ' caller.
        FileClose()
        Me.Close()
    End Sub
    Private Sub H5PObjAuAnz_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
120:
        Try
            '************************************************
            '***** Prüfung, ob bereits geladen           ****
            '***** Menueintrag ObjAu aktivieren          ****
            '************************************************
133:
            ' HAufrufObjAuAnz names the calling form, which is enabled again and has its menu
            ' entry hidden and shown once more.
            Select Case HAufrufObjAuAnz
                Case "Zahl" ' ------------ Zahlung --------------------------------
                    H5PZahl.Enabled = True
                    H5PZahl.MnuAnzObjAu.Visible = False
                    H5PZahl.MnuAnzObjAu.Visible = True
                Case "ManA" ' ------------ Manuelle Abrechnung manuelle Buchungen --
                    H5PManA.Enabled = True
                    H5PManA.MnuAnzObjAu.Visible = False
                    H5PManA.MnuAnzObjAu.Visible = True
                Case Else
                    ' An unknown caller only produces this message; the closing itself is not
                    ' cancelled.
                    MsgBox("Fehler:falsche Vorgabe für H5PObjAuAnz, Vorgabe = " & H5PKonst.HAufrufObjAuAnz, MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
            End Select

        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Orders list rows by the text of the column in HSortSpalte, read at each comparison, so
    ''' changing it changes the next sort.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' String.Compare works on text, so numbers sort by character, not by value.
            Return String.Compare(CType(x, ListViewItem).SubItems(HSortSpalte).Text, CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class

End Class
