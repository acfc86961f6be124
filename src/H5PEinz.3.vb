' Fills the unit list view from the EHT data file, one row for each record whose HEhtSKZ is
' "EHT61". The file is opened and closed around the length check and again around each
' single-record read. SubEhtGetH leaves the record in the H-prefixed fields that the loop copies
' into the row. Each row has five visible columns and seven zero-width ones holding sort keys, the
' two raw numbers and the record number. After filling, rows are sorted by column 1 through
' CompareByColumnA.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Friend Class H5PEinz
    Inherits System.Windows.Forms.Form

    Public WithEvents GroupEinzDatumAbMo As System.Windows.Forms.GroupBox
    Public WithEvents RadioEinzAbMo As System.Windows.Forms.RadioButton
    Public WithEvents RadioEinzDatum As System.Windows.Forms.RadioButton
    Public WithEvents LblEinzAbMoBis As System.Windows.Forms.Label
    Public WithEvents LblEinzDatumBis As System.Windows.Forms.Label

#Region "SubListViewEhtNrFuellen"
    Private Sub SubListViewEhtNrFuellen()
        'alle EHT-NUMMERN lesen

        Dim HIfdNr As Short

        Try

30:         ListViewEhtNr.Columns.Clear()

            ' Column 0 stays empty, so the visible data starts at column 1, which is the sort
            ' column set at the end.
            ListViewEhtNr.Columns.Add(vbNullString, HW18)
            ListViewEhtNr.Columns.Add("Woh.", HW75 - HW9, HorizontalAlignment.Right)
            ListViewEhtNr.Columns.Add("Alpha-Code", HW111, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Name", HW300 + HW6, HorizontalAlignment.Left)
            ListViewEhtNr.Columns.Add("Lage", HW111 + HW9, HorizontalAlignment.Left)

            ' These zero-width columns hold the hidden subitems added per row: the inverted
            ' number, three alpha keys, HEhtNr1, HEhtNr2 and the record number.
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)
            ListViewEhtNr.Columns.Add(vbNullString, 0)

            ListViewEhtNr.Items.Clear()
            ' The sorter is removed so rows are not re-sorted on every insert; it is reattached
            ' after the loop.
            ListViewEhtNr.ListViewItemSorter = Nothing

            Cursor = Cursors.WaitCursor


            SubEhtOpen()
            ' Records are 10000 bytes each, and Int drops any partial tail, so a 25000-byte file
            ' gives 2 records.
            HEhtSatzAnz = Int(FileLen(HausMDatenLw & HDatei36 & "EHT") / 10000) 'Number of Records in  File
            FileClose(DNr6Eht)

            If HEhtSatzAnz = 0 Then 'wenn keine EHT's vorhanden, dann verlassen
                Cursor = Cursors.Default
                Exit Sub
            End If

            HIfdNr = HEhtSatzAnz
            IndEhtAnf = 1
            While IndEhtAnf <= HIfdNr
                HEhtSatzNr = IndEhtAnf

130:            SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)

                ' Every record is still read, but only those keyed "EHT61" get a row.
                If HEhtSKZ <> "EHT61" Then GoTo LNächste_EhtNrRunde

170:            LVItemEhtNr = ListViewEhtNr.Items.Add(vbNullString)
                HFunAnz1 = HEhtNr1   'Alphabetisch im Fall HEhtNr1 = A1
                HFunAnz2 = HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtAlphaCode)) 'String
                LVItemEhtNr.SubItems.Add(Trim(HEhtName1) & Space(1) & Trim(HEhtName2))
                LVItemEhtNr.SubItems.Add(Trim(HEhtLage))

                ' Inverted numbers reverse the order, e.g. HEhtNr1 = 5 and HEhtNr2 = 3 give 995
                ' and 97.
                HFunAnz1 = 1000 - HEhtNr1
                HFunAnz2 = 100 - HEhtNr2
                LVItemEhtNr.SubItems.Add(FunAnzEhtNr12(HFunAnz1, HFunAnz2))

                HSortAlphaFeldAbVorgabe = Trim(HEhtAlphaCode) 'String
                SubSortAlphaFeldAb() 'die Routine wird ausgeführt
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtName1) & Space(1) & Trim(HEhtName2)
                SubSortAlphaFeldAb() 'die Routine wird ausgeführt
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                HSortAlphaFeldAbVorgabe = Trim(HEhtLage)
                SubSortAlphaFeldAb() 'die Routine wird ausgeführt
                LVItemEhtNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

                LVItemEhtNr.SubItems.Add(HEhtNr1.ToString)
                LVItemEhtNr.SubItems.Add(HEhtNr2.ToString)
                ' The record number is kept so a selected row can be traced back to its file
                ' record.
                LVItemEhtNr.SubItems.Add(HEhtSatzNr.ToString)

LNächste_EhtNrRunde:
                IndEhtAnf = IndEhtAnf + 1
            End While

            ' HSortSpalte must be set before the sorter is attached, because attaching it sorts
            ' immediately.
            HSortSpalte = 1
            ListViewEhtNr.ListViewItemSorter = New CompareByColumnA()

            ListViewEhtNr.Columns(1).Text = ListViewEhtNr.Columns(1).Text & "▲"

            Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl reports the last numeric line label passed (30, 130 or 170), or 0 if none
            ' was reached.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEhtNrFuellen !" &
                       vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            End
        End Try

    End Sub
#End Region

End Class
