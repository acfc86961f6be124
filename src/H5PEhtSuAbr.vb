Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' Read-only list of the distribution keys of one house: each tenant's values, the tenants'
''' totals (a unit counted once, as SubEhtPruefenSummen counts it) and the house's values. The
''' caller sets HUebergabeObjNr and HAufrufEhtSuAbr and disables itself before Show.
''' </summary>
Partial Friend Class H5PEhtSuAbr
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row being filled at the moment; SubEhtSuAbrListeAufbau reuses it for each tenant row,
    ''' then for the "Summe" row and the "Haus" row.
    ''' </summary>
    Private LVItemEhtSuAbr As ListViewItem

    ''' <summary>
    ''' Copies colours, icon and fonts from HausMStart, stacks the two headings and the list below
    ''' the menu, and only then builds the list; any exception shows the message and ends the whole
    ''' program.
    ''' </summary>
    Private Sub H5PEhtSuAbr_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.SetBounds(HW24, HH60, HausMStart.Width - HW24, HausMStart.Height - HH120)
            Me.Icon = HausMStart.Icon
            ' HProgBez is set first, and the title is then taken from HMeTextProgBezAnw after
            ' SubMeTextProgBezAnw runs.
            HProgBez = HProgVer & HausMStart.MnuAnzEhtSuAbr.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

            MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
            MenuStrip1.BackColor = HausMStart.MenuStrip1.BackColor
            LblEhtSuAbrUeb1.Font = HausMStart.LblBsFontFelder.Font
            LblEhtSuAbrUeb2.Font = HausMStart.LblBsFontFelder.Font
            ListViewEhtSuAbr.Font = HausMStart.LblBsFontFelder.Font

            LblEhtSuAbrUeb1.SetBounds(0, MenuStrip1.Top + MenuStrip1.Height + HH6, Me.ClientSize.Width, HH24)
            LblEhtSuAbrUeb1.BackColor = HausMStart.LblUeb1.BackColor
            LblEhtSuAbrUeb1.ForeColor = HausMStart.LblUeb1.ForeColor
            LblEhtSuAbrUeb2.SetBounds(0, LblEhtSuAbrUeb1.Top + LblEhtSuAbrUeb1.Height, Me.ClientSize.Width, HH24)
            LblEhtSuAbrUeb2.BackColor = HausMStart.LblUeb1.BackColor
            LblEhtSuAbrUeb2.ForeColor = HausMStart.LblUeb1.ForeColor
            LblEhtSuAbrUeb2.Text = "Die Summe der Mieter zählt jede Wohnung einmal (Mieter-Nr. 1); die Zeile Haus zeigt die Haus-Summen aus >" _
                & HausMStart.MnuSt.Text & " / " & HausMStart.MnuStObj.Text & "<"
            ' The list fills the client area below the second heading: with that heading's bottom
            ' at 90 and a client height of 600, the list gets 510.
            ListViewEhtSuAbr.SetBounds(0, LblEhtSuAbrUeb2.Top + LblEhtSuAbrUeb2.Height, Me.ClientSize.Width, Me.ClientSize.Height - LblEhtSuAbrUeb2.Top - LblEhtSuAbrUeb2.Height)
20:
            SubEhtSuAbrListeAufbau()
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed (10 or 20), which places the error
            ' within Load.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Reads the house record, builds 24 columns, adds one row per EHT61 record of the house's
    ''' tenant file, then a "Summe" row with the tenants' totals and a "Haus" row with the house's
    ''' own values.
    ''' </summary>
    Private Sub SubEhtSuAbrListeAufbau()
10:
        Try
            ' A number outside 1–999 stops here with a message, before any column or row is
            ' cleared or added.
            If HUebergabeObjNr < 1 Or HUebergabeObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            ' H6ObjNr is set before the house file is opened and read; the file is closed at once,
            ' and the HObj fields are used afterwards for the heading, the column names and the
            ' Haus row.
            H6ObjNr = HUebergabeObjNr
            SubObjOpen()
            SubObjGetH()
            FileClose(DNr6Obj)
            LblEhtSuAbrUeb1.Text = "Summen der Verteilerschlüssel für das Haus Nr. " & H6ObjNr & Space(2) & VB.Trim(HObjStr)
20:
            With ListViewEhtSuAbr
                .Columns.Clear()
                .Items.Clear()
                .Columns.Add("Mieter-Nr.", HW90, HorizontalAlignment.Left)
                .Columns.Add("Name", HW165, HorizontalAlignment.Left)
                ' The value columns 0–21 in this order match the indexes of Werte and Summe: 0–9
                ' fixed keys, 10–16 the seven extra keys, 17–21 the five meters, the last twelve
                ' named from the house record.
                For Each HSpalte As String In New String() {"Wohn.", "QM", "Nutzfl.", "Garagen", "Stellpl.", "Pers.1", "Pers.2", "Pers.3", "Proz.1", "Proz.2",
                                                  HObjKBezZus1, HObjKBezZus2, HObjKBezZus3, HObjKBezZus4, HObjKBezZus5, HObjKBezZus6, HObjKBezZus7,
                                                  HObjKBezZ1, HObjKBezZ2, HObjKBezZ3, HObjKBezZ4, HObjKBezZ5}
                    .Columns.Add(VB.Trim(HSpalte), HW75, HorizontalAlignment.Right)
                Next
            End With
30:
            'Summen: 0-16 je Wohnung einmal (erster Satz der Mieter-Nr. 1), 17-24 über alle Mieter
            Dim Summe(21) As Decimal
            ' One flag per HEhtNr1 (0–999), set once the unit's once-only values are in the
            ' totals.
            Dim WohnungGezaehlt(999) As Boolean
            ' Without this file no tenant rows are added, but the "Summe" row, all zero, and the
            ' "Haus" row are still shown.
            Dim HEhtDatei1 As New System.IO.FileInfo(HausMDatenLw & FunDatei6Name(H6ObjNr) & "EHT")
            If HEhtDatei1.Exists Then
                ' Records are 10000 bytes long and numbered from 1; Int drops a trailing partial
                ' record, so 35000 bytes give 3 records.
                HEhtSatzAnz = Int(HEhtDatei1.Length / 10000)
                For IndEhtAnf = 1 To HEhtSatzAnz
                    ' Each record is opened, read and closed at once, so Continue For never leaves
                    ' the file open.
                    SubEhtOpen()
                    HEhtSatzNr = IndEhtAnf
                    SubEhtGetH()
                    FileClose(DNr6Eht)
                    ' Records of any other kind are skipped for rows and totals alike.
                    If HEhtSKZ <> "EHT61" Then Continue For
40:
                    ' A meter column holds End minus Anf, but 0 while End is 0: Anf 120 and End
                    ' 150 give 30, Anf 120 and End 0 give 0.
                    Dim Werte() As Decimal = {HEhtEhtAnz, HEhtQM, HEhtNFl, HEhtGarAnz, HEhtStpAnz,
                                              HEhtPers1aAnz, HEhtPers2aAnz, HEhtPers3aAnz, HEhtProz1, HEhtProz2,
                                              HEhtZus1, HEhtZus2, HEhtZus3, HEhtZus4, HEhtZus5, HEhtZus6, HEhtZus7,
                                              If(HEhtZ1End > 0, HEhtZ1End - HEhtZ1Anf, 0), If(HEhtZ2End > 0, HEhtZ2End - HEhtZ2Anf, 0), If(HEhtZ3End > 0, HEhtZ3End - HEhtZ3Anf, 0),
                                              If(HEhtZ4End > 0, HEhtZ4End - HEhtZ4Anf, 0), If(HEhtZ5End > 0, HEhtZ5End - HEhtZ5Anf, 0)}
                    ' Every tenant row shows its own values, whether or not its unit was already
                    ' counted in the totals.
                    LVItemEhtSuAbr = ListViewEhtSuAbr.Items.Add(FunAnzEhtNr12(HEhtNr1, HEhtNr2))
                    LVItemEhtSuAbr.SubItems.Add(VB.Trim(HEhtName1))
                    For Z1 = 0 To 21
                        LVItemEhtSuAbr.SubItems.Add(FunNumDru73(Werte(Z1)))
                        ' Columns 0–4 and 8–16 add only from the first EHT61 record of a HEhtNr1,
                        ' columns 5–7 and 17–21 from every record: two records of unit 4 with QM
                        ' 80 each and Pers.1 of 1 and 2 give QM 80 and Pers.1 3.
                        Select Case Z1
                            Case 0 To 4, 8 To 16
                                If Not WohnungGezaehlt(HEhtNr1) Then Summe(Z1) = Summe(Z1) + Werte(Z1)
                            Case Else
                                Summe(Z1) = Summe(Z1) + Werte(Z1)
                        End Select
                    Next
                    ' The flag is set after all 22 columns, so the first record of a unit adds
                    ' every column before later ones are held back.
                    WohnungGezaehlt(HEhtNr1) = True
                Next
            End If
50:
            LVItemEhtSuAbr = ListViewEhtSuAbr.Items.Add("Summe")
            LVItemEhtSuAbr.SubItems.Add("Mieter")
            LVItemEhtSuAbr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            For Z1 = 0 To 21
                LVItemEhtSuAbr.SubItems.Add(FunNumDru73(Summe(Z1)))
            Next
            ' Positions 5–7 only fill the person columns, which the "Haus" row leaves empty; both
            ' percentage columns show 100.
            Dim HausWerte() As Decimal = {HObjEhtAnz, HObjQM, HObjNFl, HObjGarAnz, HObjStpAnz, 0, 0, 0, 100, 100,
                                          HObjZus1, HObjZus2, HObjZus3, HObjZus4, HObjZus5, HObjZus6, HObjZus7}
            LVItemEhtSuAbr = ListViewEhtSuAbr.Items.Add("Haus")
            LVItemEhtSuAbr.SubItems.Add(VB.Trim(HObjStr))
            LVItemEhtSuAbr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Only columns 0–16 get a cell, so the meter columns stay empty in this row.
            For Z1 = 0 To 16
                If Z1 >= 5 And Z1 <= 7 Then
                    LVItemEhtSuAbr.SubItems.Add(vbNullString)
                Else
                    LVItemEhtSuAbr.SubItems.Add(FunNumDru73(HausWerte(Z1)))
                End If
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEhtSuAbrListeAufbau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Closing raises FormClosing, which enables the calling form again.
    ''' </summary>
    Private Sub MnuEhtSuAbrEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuEhtSuAbrEnde.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables the form that opened this one again (HAufrufEhtSuAbr).
    ''' </summary>
    Private Sub H5PEhtSuAbr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An unknown caller code gives only the message and enables no form; the form still
        ' closes.
        Select Case HAufrufEhtSuAbr
            Case "Start"
                HausMStart.Enabled = True
            Case "Obj1"
                H5PObj1.Enabled = True
            Case "AnzSt"
                H5PAnzSt.Enabled = True
            Case "Eht1"
                H5PEht1.Enabled = True
            Case Else
                MsgBox("Fehler:falsche Vorgabe für H5PEhtSuAbr, Vorgabe = " & HAufrufEhtSuAbr, MsgBoxStyle.Critical, HProgBez)
        End Select
    End Sub

End Class
